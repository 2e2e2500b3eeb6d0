''' <summary>
''' The figures a load run keeps; SoapLoadRunStatisticsCollection.Collect reads one of them.
''' </summary>
Public Enum SoapLoadRunStatisticsEnum
    Requests_Second
    Request_Bytes_Second
    Response_Bytes_Second
    Total_Transfers
    Total_Transfer_Errors
    Total_HTTP_Errors
    Total_Network_Errors
    Total_Network_Errors_Percent
    Total_Test_Cases_Complete
    Percent_Complete
End Enum

''' <summary>
''' What a test case's load run measures; SoapLoad and Vulnerability runs show live figures.
''' </summary>
Public Enum TestMode
    Functional
    SoapLoad
    Vulnerability
    Baseline
End Enum

Imports FentaVan.AVD

#Region "Enumerations"
''' <summary>
''' Numbers the three kinds of run a log can record; values start at 1, so an unset value (0)
''' matches none.
''' </summary>
Public Enum LogTypeEnum
    Performance = 1
    Analysis = 2
    Endurance = 3
End Enum
#End Region

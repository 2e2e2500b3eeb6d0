Imports System.Xml
Imports ActiproSoftware.UIStudio.TabStrip
Imports RenbeTor
Imports RenbeTor.WSDL
Imports MeltaNex

''' <summary>
''' Holds private header state and a success-criteria flag for the rule editor laid out in the
''' designer partial. It offers TestCase-driven update entry points and names the request and
''' response tab positions through enums.
''' </summary>
Public Class SOAPSimulatorRuleViewer
    Inherits System.Windows.Forms.UserControl


#Region " Private Members"

    ''' <summary>
    ''' Both header collections start as Nothing until assigned, keeping incoming headers apart from
    ''' headers sent.
    ''' </summary>
    Private m_InputHeaders As HTTPHeaderCollection
    Private m_RequestHeadersSent As HTTPHeaderCollection

    ''' <summary>
    ''' Defaults to False, as Visual Basic Boolean fields do.
    ''' </summary>
    Private m_SuccessCriteriaPopulated As Boolean

#End Region

#Region "Interface"

    Public Sub UpdateSource(ByVal TC As TestCase)


    End Sub

    ''' <summary>
    ''' Sync controls with common elements found in different TestCase types
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopulateCommonTestCaseSettings(ByRef cTestCase As TestCase)


    End Sub

    Private Sub UpdateTabLabels(ByRef cTestCase As TestCase)

    End Sub

    Private Sub SetTestCaseContainerControls(ByRef TC As TestCase)


    End Sub

    ''' <summary>
    ''' Populate the Xpath selector dropdown with the available schema members
    ''' </summary>
    ''' <param name="TC"></param>
    ''' <remarks></remarks>
    Private Sub UpdateXPathSelector(ByRef TC As TestCase)


    End Sub

    Public Sub UpdateInputVariables()

    End Sub


    Public Sub UpdateResponseVariables()


    End Sub

#End Region

    ''' <summary>
    ''' Request and response tabs are ordered differently: XML is index 0 here but 1 in
    ''' TabResponseIndex, where Fields comes first.
    ''' </summary>
    Public Enum TabRequestIndex As Integer
        XML = 0
        Tasks = 1
        RuntimeVariables = 2
        SuccessCriteria = 3
    End Enum

    Private Enum TabResponseIndex As Integer
        Fields = 0
        XML = 1
        Tasks = 2
        RuntimeVariables = 3
    End Enum

End Class

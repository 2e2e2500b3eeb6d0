Imports GalreVo.AAF
Imports WelsaNo.AVD

''' <summary>
''' One recorded request and response: its indexes back into the group and test case, hashes and
''' sizes of the traffic, timing, endpoints, and the matches found.
''' </summary>
<Serializable()> Public Class TestResult

    'Summary information
    Public Index As Long
    ''' <summary>
    ''' GroupIndex and TCIndex are Integer while Index is Long, so Index can count past the Integer
    ''' range.
    ''' </summary>
    Public GroupIndex As Integer
    Public TCIndex As Integer
    ''' <summary>
    ''' Disabled results are skipped when StatusPanelSuccessCharts counts alerts.
    ''' </summary>
    Public Enabled As Boolean

    Public ResponseHeaderHash As String
    Public ResponseHash As String

    Public RequestHeaderHash As String
    Public RequestHash As String

    'Used to index into Hashes collection
    Public AAFIndex As Integer

    'Bytes sent/recieved
    Public ResponseSize As Long
    Public RequestSize As Long

    Public ResponseCode As String

    'Time stats
    Public ThreadTime As Single
    Public RequestTime As DateTime

    'Success/ NoSuccess
    Public SuccessCriteria As Boolean

    'Automation specific
    Public AutomationID As String 'Identifies Grouping data Automation ID
    Public AutomationIndex As Integer 'Identifies current Grouping data Index

    'Additional info
    Public AAFFunction As String
    Public AdditionalInfo As String
    Public DependentTestInfo As String

    'TCP/IP Information
    Public SourceIP As String
    Public SourcePort As Integer
    Public DestIP As String
    Public DestPort As Integer

    'Trigger XPath
    Public TriggeredXPath As String

    'AVD's that match
    Public FunctionalAlerts As MatchResultCollection
    ''' <summary>
    ''' Alerts may be Nothing; the alert count in StatusPanelSuccessCharts checks for that before
    ''' reading Count.
    ''' </summary>
    Public Alerts As MatchResultCollection
    Public FoundAAFItems As AAFFoundItemCollection

End Class

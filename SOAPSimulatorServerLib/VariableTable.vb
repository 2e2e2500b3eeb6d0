Imports System.Text.RegularExpressions

''' <summary>
''' The $fn:name$ variables a response may hold, with their values for one listener and one
''' request: $fn:guid$, $fn:datetime$, $fn:date$, $fn:time$,
''' $fn:timestamp$, $fn:name$, $fn:ip$, $fn:port$, $fn:url$ and $fn:uri$ ($fn:request$ is SoapLoad's).
''' </summary>
<Serializable()> Public Class VariableTable
    Inherits Hashtable

    Private Shared ReadOnly FunctionRegex As New Regex("\$fn:([A-Za-z_]+)\$", RegexOptions.IgnoreCase)

    Public Sub New()
    End Sub

    Public Sub New(ByVal Settings As RenbeTor.ServerListenerSettings)
        MyBase.New(StringComparer.OrdinalIgnoreCase)
        If Settings IsNot Nothing Then
            Me("name") = Settings.Name
            Me("ip") = Settings.IP
            Me("port") = Settings.Port
            Me("url") = Settings.URL
            Me("uri") = Settings.SimulatorURI
        End If
    End Sub

    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Replaces every known $fn:…$ variable of Text; unknown ones stay as they are.
    ''' </summary>
    Public Function Replace(ByVal Text As String) As String
        If String.IsNullOrEmpty(Text) Then Return Text
        Dim Now As DateTime = DateTime.Now
        Return FunctionRegex.Replace(Text, Function(m As Match) As String
                                               Dim Name As String = m.Groups(1).Value.ToLowerInvariant
                                               Select Case Name
                                                   Case "guid" : Return System.Guid.NewGuid.ToString
                                                   Case "datetime" : Return Now.ToString("s")
                                                   Case "date" : Return Now.ToString("yyyy-MM-dd")
                                                   Case "time" : Return Now.ToString("HH:mm:ss")
                                                   Case "timestamp" : Return CStr(CLng((Now.ToUniversalTime - New DateTime(1970, 1, 1)).TotalSeconds))
                                               End Select
                                               If Me.ContainsKey(Name) Then Return CStr(Me(Name))
                                               Return m.Value
                                           End Function)
    End Function
End Class

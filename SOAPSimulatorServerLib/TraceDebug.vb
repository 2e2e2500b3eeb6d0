Imports MeltaNex
Imports System.DBNull

''' <summary>
''' Collects trace data and logs test errors to the event log through Trace.
''' </summary>
<Serializable()> Public Class TraceDebug

    Private Null As System.DBNull

    Private Const MAX_TRACE_LOG As Integer = 10240000

    'Trace properties
    Public XHash As Hashtable
    Public XHashSync As Hashtable
    Public XHeaderHash As Hashtable
    Public XHeaderHashSync As Hashtable
    Private m_MemorySize As Integer
    Private m_SHash As Hash
    Public Enabled As Boolean

    'Details container                 
    Public Details As TestResultCollection

    Private m_interval As TimeSpan
    Private m_Start As Date

#Region " Timer Methods "

    ''' <summary>
    ''' Records local wall-clock time, not the performance counter that StopWatch uses.
    ''' </summary>
    Public Sub ResetTimer()

        m_Start = Date.Now

    End Sub

#End Region

#Region " Diagnostics "

    Private Sub ParseException(ByRef Exception As Object)

        Dim ActualStartPos As Integer

        ' InStr is 1-based and returns 0 when the text is absent, hence the greater-than-zero
        ' test.
        ActualStartPos = InStr(Exception.ToString, "at System")

        If ActualStartPos > 0 And ActualStartPos < Exception.ToString.Length Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Values are explicit because Trace matches them by number, not by name; renumbering a member
    ''' changes which case it hits.
    ''' </summary>
    Enum ErrorType As Long

        Timeout = 0
        Connection = 1
        HTTP = 2
        HTTPException = 3
        Unknown = 4
        TaskError = 5

    End Enum

    ''' <summary>
    ''' obj must not be Nothing, since its ToString is written to the log.
    ''' </summary>
    Public Sub Trace(ByVal Type As ErrorType, ByVal obj As Object, ByRef RequestHeader As String, ByRef RequestText As String, ByVal Iteration As Long, ByVal ID As Integer)

        ' Every case is empty, so the type does not change what is logged; each call writes one
        ' Error entry of short time of day, iteration list and obj text, separated by tabs.
        Select Case Type
            Case 0 : 'Time out

            Case 1 : 'Connection error

            Case 2 : 'HTTP Error

            Case 3 : 'HTTP Exception

            Case 4 : 'No Input Data found

            Case 5 : 'Variable failed to resolve

        End Select

        'Write error to event logx
        EventLogger.LogEvent(TimeOfDay.ToShortTimeString & vbTab & GetIterationList(Iteration) & vbTab & vbTab & obj.ToString(), EventLogger.EventLogEntryType.Error, 1)

    End Sub

#End Region

End Class

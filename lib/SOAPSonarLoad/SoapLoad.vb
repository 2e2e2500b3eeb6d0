' Drives a load run from a LoadProfile. met_StartTest resets the counters, raises the initial
' figures and starts Run on a background thread, which starts one thread per concurrent user and
' raises updated figures every 250 ms until all have ended. Each user thread sends every test case
' for every iteration in order unless stopped, and Send records a result line and counters under a
' lock on m_Results. Raise snapshots the counters and posts its event through the synchronization
' context captured at start. When all users finish, percent becomes 100 and WriteLog saves the
' results.
Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' Runs a load profile: every concurrent user sends each test case's SOAP message to its endpoint for the
''' given iterations, while the run's statistics are raised to the host (on the thread that started it).
''' </summary>
Public Class SoapLoad

    Public Enum LoadType
        Functional
        Performance
        Penetration
        Baseline
    End Enum

    ''' <summary>
    ''' One snapshot of a run's figures, read by statistic.
    ''' </summary>
    Public Class SoapLoadRunStatisticsCollection
        ''' <summary>
        ''' VB array bounds are upper indices, hence the minus one: the enum's 10 members give 10
        ''' slots indexed by their values 0 to 9.
        ''' </summary>
        Private ReadOnly m_Values([Enum].GetValues(GetType(SoapLoadRunStatisticsEnum)).Length - 1) As Double
        Public Function Collect(ByVal Statistic As SoapLoadRunStatisticsEnum) As Double
            Return m_Values(Statistic)
        End Function
        Friend Sub SetValue(ByVal Statistic As SoapLoadRunStatisticsEnum, ByVal Value As Double)
            m_Values(Statistic) = Value
        End Sub
    End Class

    Public Event InitializeProgressMeter(ByVal Stats As SoapLoadRunStatisticsCollection)
    Public Event StatisticsUpdate(ByVal Stats As SoapLoadRunStatisticsCollection)

    Public m_RunParam As LoadProfile
    Public m_Stats As New SoapLoadRunStatisticsCollection
    Public m_percentComplete As Integer
    Public m_TestGroup As String
    Public m_Results As New List(Of String)

    Private m_Context As SynchronizationContext
    Private m_Stop As Boolean
    Private m_Started As DateTime
    Private m_Total, m_Done, m_Transfers, m_TransferErrors, m_HTTPErrors, m_NetworkErrors As Integer
    Private m_RequestBytes, m_ResponseBytes As Long

    Public Sub New(ByVal RunParam As LoadProfile)
        m_RunParam = RunParam
        ' Suite is late bound, so its Name is read at run time; with no suite the group, and so
        ' the log file name, is SoapLoad.
        m_TestGroup = If(RunParam.Suite Is Nothing, "SoapLoad", CStr(RunParam.Suite.Name))
    End Sub

    Public Sub met_StartTest()
        ' Captured on the calling thread; where that thread has no context it is Nothing and Raise
        ' calls handlers directly on the worker thread.
        m_Context = SynchronizationContext.Current
        m_Stop = False
        ' Planned sends are users times iterations times tests, at least 1 so the percent math
        ' never divides by zero; 2 users, 5 iterations and 3 tests give 30.
        m_Total = Math.Max(1, m_RunParam.ConcurrentUsers * m_RunParam.Iterations * m_RunParam.TestNames.Count)
        m_Done = 0 : m_Transfers = 0 : m_TransferErrors = 0 : m_HTTPErrors = 0 : m_NetworkErrors = 0
        m_RequestBytes = 0 : m_ResponseBytes = 0 : m_percentComplete = 0
        m_Results.Clear()
        m_Started = DateTime.Now
        Raise(True)
        Dim runner As New Thread(AddressOf Run)
        runner.IsBackground = True
        runner.Start()
    End Sub

    Public Sub met_StopTest()
        m_Stop = True
    End Sub

    Private Sub Run()
        Dim users As New List(Of Thread)
        For u As Integer = 1 To m_RunParam.ConcurrentUsers
            Dim user As New Thread(AddressOf RunUser)
            user.IsBackground = True
            users.Add(user)
            user.Start(u)
        Next
        ' Polls four times a second, raising StatisticsUpdate each pass, so handlers see figures
        ' at most about 250 ms old while users run.
        While users.Exists(Function(t) t.IsAlive)
            Thread.Sleep(250)
            Raise(False)
        End While
        SyncLock m_Results
            ' Set here because Send caps percent at 99, so 100 appears only after every user
            ' thread has ended.
            m_percentComplete = 100
        End SyncLock
        WriteLog()
        Raise(False)
    End Sub

    Private Sub RunUser(ByVal User As Object)
        For iteration As Integer = 1 To m_RunParam.Iterations
            For i As Integer = 0 To m_RunParam.TestNames.Count - 1
                ' Stop is checked before each send, so requests already in flight still finish and
                ' are counted.
                If m_Stop Then Return
                Send(CInt(User), iteration, m_RunParam.TestNames(i), m_RunParam.TestData(i))
            Next
        Next
    End Sub

    Private Shared Function Member(ByVal Data As Object, ByVal Name As String) As Object
        If TypeOf Data Is IDictionary Then Return CType(Data, IDictionary)(Name)
        ' Test data is either a dictionary keyed by member name or an object whose GetMember
        ' method is called late bound with that name.
        Return CallByName(Data, "GetMember", CallType.Method, Name)
    End Function

    ' Posts the test case's SOAP message to its endpoint (its WSDL address without the query).
    Private Sub Send(ByVal User As Integer, ByVal Iteration As Integer, ByVal Name As String, ByVal Data As Object)
        Dim status As String, watch As Stopwatch = Stopwatch.StartNew()
        Dim sent, received As Long
        Try
            ' Drops the query, so an address ending in ?wsdl posts to the part before the question
            ' mark.
            Dim endpoint As String = CStr(Member(Data, "Wsdladdress")).Split("?"c)(0)
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(If(CStr(Member(Data, "SOAPMessage")), ""))
            Dim request As HttpWebRequest = CType(WebRequest.Create(endpoint), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "text/xml; charset=utf-8"
            request.Headers.Add("SOAPAction", """""")
            request.Timeout = 30000
            Using s As Stream = request.GetRequestStream()
                s.Write(body, 0, body.Length)
            End Using
            sent = body.Length
            Try
                Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                    received = ReadAll(response)
                    status = CInt(response.StatusCode).ToString()
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                Using response As HttpWebResponse = CType(ex.Response, HttpWebResponse)
                    received = ReadAll(response)
                    status = CInt(response.StatusCode).ToString()
                End Using
                Interlocked.Increment(m_HTTPErrors)
            End Try
            Interlocked.Increment(m_Transfers)
        Catch ex As WebException
            status = ex.Status.ToString()
            Interlocked.Increment(m_NetworkErrors)
            Interlocked.Increment(m_TransferErrors)
        Catch ex As Exception
            status = ex.Message
            Interlocked.Increment(m_TransferErrors)
        End Try
        SyncLock m_Results
            m_RequestBytes += sent
            m_ResponseBytes += received
            m_Done += 1
            ' Capped at 99 so that only Run reports 100; integer division makes 7 of 30 done give
            ' 23.
            m_percentComplete = Math.Min(99, CInt(m_Done * 100 \ m_Total))
            m_Results.Add(String.Format("<Result TestCase=""{0}"" User=""{1}"" Iteration=""{2}"" Status=""{3}"" Milliseconds=""{4}"" RequestBytes=""{5}"" ResponseBytes=""{6}"" />",
                                        System.Security.SecurityElement.Escape(Name), User, Iteration, System.Security.SecurityElement.Escape(status), watch.ElapsedMilliseconds, sent, received))
        End SyncLock
    End Sub

    Private Shared Function ReadAll(ByVal response As WebResponse) As Long
        Using s As Stream = response.GetResponseStream(), m As New MemoryStream()
            s.CopyTo(m)
            Return m.Length
        End Using
    End Function

    ' Computes the figures and raises them on the thread that started the run.
    Private Sub Raise(ByVal Initialize As Boolean)
        Dim stats As New SoapLoadRunStatisticsCollection
        SyncLock m_Results
            ' At least a millisecond, so the first rates, taken right at start, never divide by
            ' zero.
            Dim seconds As Double = Math.Max(0.001, (DateTime.Now - m_Started).TotalSeconds)
            stats.SetValue(SoapLoadRunStatisticsEnum.Requests_Second, Math.Round(m_Done / seconds, 2))
            stats.SetValue(SoapLoadRunStatisticsEnum.Request_Bytes_Second, Math.Round(m_RequestBytes / seconds))
            stats.SetValue(SoapLoadRunStatisticsEnum.Response_Bytes_Second, Math.Round(m_ResponseBytes / seconds))
            stats.SetValue(SoapLoadRunStatisticsEnum.Total_Transfers, m_Transfers)
            stats.SetValue(SoapLoadRunStatisticsEnum.Total_Transfer_Errors, m_TransferErrors)
            stats.SetValue(SoapLoadRunStatisticsEnum.Total_HTTP_Errors, m_HTTPErrors)
            stats.SetValue(SoapLoadRunStatisticsEnum.Total_Network_Errors, m_NetworkErrors)
            ' Network error share of completed sends, to one decimal: 3 of 40 gives 7.5.
            stats.SetValue(SoapLoadRunStatisticsEnum.Total_Network_Errors_Percent, If(m_Done = 0, 0, Math.Round(m_NetworkErrors * 100.0 / m_Done, 1)))
            stats.SetValue(SoapLoadRunStatisticsEnum.Total_Test_Cases_Complete, m_Done)
            stats.SetValue(SoapLoadRunStatisticsEnum.Percent_Complete, m_percentComplete)
        End SyncLock
        ' Each raise hands out a fresh object, so a handler can keep the one it got while later
        ' raises replace m_Stats.
        m_Stats = stats
        Dim raiseIt As SendOrPostCallback = Sub(o)
                                                If Initialize Then RaiseEvent InitializeProgressMeter(stats) Else RaiseEvent StatisticsUpdate(stats)
                                            End Sub
        ' Post queues the event on the starting thread without waiting, so slow handlers do not
        ' hold up the run.
        If m_Context Is Nothing Then raiseIt(Nothing) Else m_Context.Post(raiseIt, Nothing)
    End Sub

    ' Writes every request's result to <LogFilePath>\<test group>.xml.
    Private Sub WriteLog()
        ' No log folder means no file; the folder is created when missing, and a file with the
        ' same group name is overwritten.
        If String.IsNullOrEmpty(m_RunParam.LogFilePath) Then Return
        Directory.CreateDirectory(m_RunParam.LogFilePath)
        File.WriteAllText(Path.Combine(m_RunParam.LogFilePath, m_TestGroup & ".xml"),
                          "<SoapLoadResults TestGroup=""" & System.Security.SecurityElement.Escape(m_TestGroup) & """>" & vbCrLf & String.Join(vbCrLf, m_Results) & vbCrLf & "</SoapLoadResults>")
    End Sub
End Class

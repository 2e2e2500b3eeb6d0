' Runs a simulation project in a window. OnLoad asks for a project unless ProjectFile is already
' set. LoadProject deserializes the project, and BuildServers makes one RuntimeServer per listener
' of its WSDLs and custom XMLs. StartSimulation hands that collection to a SoapLoad and adds one
' RuntimeServerPanel per server. While a run lasts, RequestProcessed fills two hashtables under a
' lock, and a one-second timer copies them and the servers' statistics into the tab pages.
' StopSimulation aborts the run, writes its TestResults as XML and rebuilds the servers, and the
' Stop, Open, listener-commit and closing paths all go through it.
Imports System.Xml.Serialization
Imports SOAPSimulatorServerLib
Imports SOAPSimulatorProjectClass

''' <summary>
''' The server's main window: picks a simulation (SelectSimulationDialog), loads its project, builds
''' one RuntimeServer per listener of its service descriptions, runs them through SoapLoad and
''' shows a RuntimeServerPanel per server with the success charts and the address, alert and
''' policy tables; the port dialog and the report control open from the tool bar. Closing stops
''' the simulation. Set ProjectFile before showing it to skip the
''' selection dialog.
''' </summary>
Public Class SimulationControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empty means no project chosen yet; OnLoad tests exactly "" to decide whether to show the
    ''' selection dialog.
    ''' </summary>
    Public ProjectFile As String = ""
    Public Project As SOAPSimulatorProject
    Public Servers As New RuntimeServerCollection
    ''' <summary>
    ''' Nothing whenever no run is active; StopSimulation and ListenerSettings_SettingsCommitted use
    ''' that to tell whether a run is going.
    ''' </summary>
    Public WithEvents Simulation As SoapLoad
    ''' <summary>
    ''' Kept apart from Simulation so the last run's results stay available to SaveResults and the
    ''' report after Simulation is cleared.
    ''' </summary>
    Public Results As TestResults
    ''' <summary>
    ''' Maps a test index to its success flag; written by Simulation_RequestProcessed and read by
    ''' UpdateStatistics, both under the lock on this table.
    ''' </summary>
    Private m_Success As New Hashtable
    ''' <summary>
    ''' Maps "simulator#index" to whether the response status was below 500; guarded by the lock on
    ''' m_Success, not on itself.
    ''' </summary>
    Private m_Policy As New Hashtable

    Private WithEvents ToolStrip1 As New ToolStrip
    Private WithEvents btnOpen As New ToolStripButton("Open simulation...")
    Private WithEvents btnStart As New ToolStripButton("Start")
    Private WithEvents btnStop As New ToolStripButton("Stop")
    Private WithEvents btnPorts As New ToolStripButton("Listener ports...")
    Private WithEvents btnOptions As New ToolStripButton("Options...")
    Private WithEvents btnReport As New ToolStripButton("Report...")
    Private WithEvents UpdateTimer As New Timer With {.Interval = 1000}
    Private WithEvents ListenerSettings As New ServerListenerSettingsContainer
    Private PanelServers As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
    Private Tabs As New TabControl With {.Dock = DockStyle.Bottom, .Height = 230}
    Friend Charts As New StatusPanelSuccessCharts With {.Dock = DockStyle.Fill}
    Friend GraphIP As New XGraphicIP With {.Dock = DockStyle.Fill}
    Friend GraphAlerts As New XGraphicAlerts With {.Dock = DockStyle.Fill}
    Friend GraphPolicy As New XGraphicPolicyTx With {.Dock = DockStyle.Fill}
    Friend Log As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        Text = "Lanvabex Networks SOAPSimulator - Simulation Runtime Console"
        ClientSize = New Size(900, 700)
        ToolStrip1.Items.AddRange(New ToolStripItem() {btnOpen, btnStart, btnStop, btnPorts, btnReport, btnOptions})
        For Each Page As Control In New Control() {Charts, GraphIP, GraphAlerts, GraphPolicy, ListenerSettings, Log}
            ' The page count before adding is 0 for the first control, so Choose gets 1 and gives
            ' "Success"; the label order must match the order of the control array.
            Dim Tab As New TabPage(CStr(Choose(Tabs.TabPages.Count + 1, "Success", "Addresses", "Alerts", "Policies", "Listeners", "Log")))
            Page.Dock = DockStyle.Fill
            Tab.Controls.Add(Page)
            Tabs.TabPages.Add(Tab)
        Next
        Controls.Add(PanelServers)
        ' WinForms docks controls in reverse order of adding. The tool strip takes the top first,
        ' then the tabs take the bottom, the splitter sits just above them, and PanelServers fills
        ' what is left.
        Controls.Add(New Splitter With {.Dock = DockStyle.Bottom})
        Controls.Add(Tabs)
        Controls.Add(ToolStrip1)
        ' Nothing runs yet, so only Start may be pressed; StartSimulation and StopSimulation
        ' switch the two buttons afterwards.
        btnStop.Enabled = False
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' If the dialog is cancelled, ProjectFile stays "" and the window opens with no project
        ' and no run.
        If ProjectFile = "" Then SelectProject()
        If ProjectFile <> "" Then
            LoadProject(ProjectFile)
            StartSimulation()
        End If
    End Sub

    ''' <summary>
    ''' Shows the list of simulations; OK with a chosen file sets ProjectFile.
    ''' </summary>
    Public Function SelectProject() As Boolean
        Using Dialog As New SelectSimulationDialog
            Dialog.PopulateWSDLAndProjectMenu()
            ' Both OK and a non-empty selection are needed; OK with nothing chosen leaves
            ' ProjectFile unchanged and returns False.
            If Dialog.ShowDialog(Me) = DialogResult.OK AndAlso Not String.IsNullOrEmpty(Dialog.SelectedProjectFile) Then
                ProjectFile = Dialog.SelectedProjectFile
                Return True
            End If
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Reads the project file and builds the servers from its listeners.
    ''' </summary>
    Public Sub LoadProject(ByVal FileName As String)
        Using Reader As New IO.StreamReader(FileName)
            Project = CType(New XmlSerializer(GetType(SOAPSimulatorProject)).Deserialize(Reader), SOAPSimulatorProject)
        End Using
        ' Initialize runs right after deserializing, before any listener or test case is read from
        ' the project.
        Project.Initialize()
        ' SaveResults names its log after this path, and the report receives it too.
        ProjectFile = FileName
        Text = "SOAPSimulator - " & IO.Path.GetFileNameWithoutExtension(FileName)
        ' Gathers WSDL listeners first, then custom-XML listeners, the same order BuildServers
        ' uses, so the settings rows line up with the servers.
        Dim AllListeners As New RenbeTor.ServerListenerSettingsCollection
        For Each Wsdl As RenbeTor.WSDL In Project.ProjectWSDL
            For Each Listener As RenbeTor.ServerListenerSettings In Wsdl.ServerListeners
                AllListeners.Add(Listener)
            Next
        Next
        For Each Xml As RenbeTor.CustomXML In Project.ProjectXML
            For Each Listener As RenbeTor.ServerListenerSettings In Xml.ServerListeners
                AllListeners.Add(Listener)
            Next
        Next
        ' Clears the rows of any previous project before UpdateData fills the settings page again;
        ' this needs a control named "PanelControls" inside ListenerSettings.
        ListenerSettings.Controls.Find("PanelControls", True)(0).Controls.Clear()
        ListenerSettings.UpdateData(AllListeners)
        BuildServers()
    End Sub

    Private Sub BuildServers()
        ' A new collection each time, so a later run never reuses servers whose listeners a
        ' stopped run has closed.
        Servers = New RuntimeServerCollection
        Servers.AAFReference = Project.ProjectADF
        For Each Wsdl As RenbeTor.WSDL In Project.ProjectWSDL
            For Each Listener As RenbeTor.ServerListenerSettings In Wsdl.ServerListeners
                ' WSDL servers get the WSDL's test cases, display name and file name; custom-XML
                ' servers below get only the XML's tests and name.
                Servers.Add(New RuntimeServer(Listener, Wsdl.GetTestCases()) With {.WSDLAlias = Wsdl.GetDisplayName(), .VHostWSDLFilename = Wsdl.Filename})
            Next
        Next
        For Each Xml As RenbeTor.CustomXML In Project.ProjectXML
            For Each Listener As RenbeTor.ServerListenerSettings In Xml.ServerListeners
                Servers.Add(New RuntimeServer(Listener, Xml.Tests) With {.WSDLAlias = Xml.Name})
            Next
        Next
    End Sub

    ''' <summary>
    ''' Starts every server on its own thread and shows a panel for each.
    ''' </summary>
    Public Sub StartSimulation()
        ' Ends and saves any current run first; this also rebuilds Servers, so SoapLoad receives
        ' the fresh collection.
        StopSimulation()
        ' Empties the chart tables so a new run starts its charts empty.
        m_Success.Clear()
        m_Policy.Clear()
        Simulation = New SoapLoad(Servers)
        Simulation.StartSimulation()
        Results = Simulation.Results
        PanelServers.Controls.Clear()
        For Each Server As RuntimeServer In Servers
            Dim Panel As New RuntimeServerPanel
            ' Leaves 25 pixels of the flow panel's width beside each server panel.
            Panel.Width = PanelServers.ClientSize.Width - 25
            Panel.Initialize(Server.Name, Server.ListenerPrefix, Server, Simulation.Results, True)
            PanelServers.Controls.Add(Panel)
        Next
        btnStart.Enabled = False
        btnStop.Enabled = True
        ' From now on UpdateStatistics runs once per second until StopSimulation turns the timer
        ' off.
        UpdateTimer.Enabled = True
    End Sub

    Public Sub StopSimulation()
        ' With no active run this does nothing, so closing the window or starting again without a
        ' run is fine.
        If Simulation Is Nothing Then Return
        ' The timer stops first so no tick reads the servers while the run is aborted and the
        ' servers are replaced.
        UpdateTimer.Enabled = False
        Simulation.Abort()
        ' Results are written before Simulation is cleared, so each stopped run leaves one log
        ' file.
        SaveResults()
        Simulation = Nothing
        ' Fresh servers are built for the next start, with statistics starting from zero.
        BuildServers()
        ' Start stays disabled until a project is loaded.
        btnStart.Enabled = Project IsNot Nothing
        btnStop.Enabled = False
    End Sub

    ''' <summary>
    ''' Keeps the run's results as a log in the "results" folder beside the simulations, where the
    ''' editor's results view reads them.
    ''' </summary>
    Private Sub SaveResults()
        Dim Folder As String = IO.Path.Combine(CStr(Globals.Config_Info("profilesdirectory")), "results")
        IO.Directory.CreateDirectory(Folder)
        ' For a project file Orders.xml, the log is Orders_ followed by the stop time as
        ' yyyyMMdd_HHmmss and ".xml", in the results folder created above.
        Using Writer As New IO.StreamWriter(IO.Path.Combine(Folder, IO.Path.GetFileNameWithoutExtension(ProjectFile) & "_" & Date.Now.ToString("yyyyMMdd_HHmmss") & ".xml"))
            Call New XmlSerializer(GetType(TestResults)).Serialize(Writer, Results)
        End Using
    End Sub

    ''' <summary>
    ''' Refreshes the charts and tables from the servers' statistics.
    ''' </summary>
    Public Sub UpdateStatistics()
        ' Collects each server's statistics object for the three tables below.
        Dim Stats As New SimulationStatisticsCollection
        For Each Server As RuntimeServer In Servers
            Stats.Add(Server.Statistics)
        Next
        SyncLock m_Success
            ' Takes the same lock Simulation_RequestProcessed writes under; the shallow Clone
            ' copies give the charts tables that later writes will not change.
            Charts.UpdateData(m_Success.Clone, m_Policy.Clone, Nothing)
        End SyncLock
        GraphIP.UpdateData(Stats)
        GraphAlerts.UpdateData(Stats)
        GraphPolicy.UpdateData(Stats)
    End Sub

    Private Sub Simulation_RequestProcessed(ByVal TestInfo As TestResult, ByVal SimulatorName As String) Handles Simulation.RequestProcessed
        SyncLock m_Success
            ' Keyed by test index alone, so a later result with the same index overwrites the
            ' earlier one, whichever server answered.
            m_Success(TestInfo.Index) = TestInfo.SuccessCriteria
            ' For simulator "Orders" and index 3, the key is "Orders#3"; status 200 stores True
            ' and status 500 stores False.
            m_Policy(SimulatorName & "#" & TestInfo.Index) = TestInfo.StatusCode < 500
        End SyncLock
        AddLog("INFO", SimulatorName & ": " & TestInfo.TestName & " -> " & TestInfo.StatusCode)
    End Sub

    Private Sub Simulation_StatusMessage(ByVal Level As String, ByVal Message As String) Handles Simulation.StatusMessage
        AddLog(Level, Message)
    End Sub

    Private Sub AddLog(ByVal Level As String, ByVal Message As String)
        ' Messages arriving after the window is disposed are dropped.
        If IsDisposed Then Return
        If InvokeRequired Then
            ' Called from a thread other than the UI thread, the call queues itself on the UI
            ' thread without waiting; the ListBox is changed only on that thread.
            BeginInvoke(New Action(Of String, String)(AddressOf AddLog), Level, Message)
            Return
        End If
        Log.Items.Add(Date.Now.ToLongTimeString & " " & Level & " " & Message)
    End Sub

    Private Sub UpdateTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateTimer.Tick
        UpdateStatistics()
    End Sub

    ''' <summary>
    ''' Running is read before StopSimulation clears Simulation; otherwise a running simulation
    ''' would never restart.
    ''' </summary>
    Private Sub ListenerSettings_SettingsCommitted(ByVal Listeners As RenbeTor.ServerListenerSettingsCollection) Handles ListenerSettings.SettingsCommitted
        Dim Running As Boolean = Simulation IsNot Nothing
        StopSimulation()
        ' Rebuilt even when nothing was running, so the next Start uses the committed listener
        ' settings.
        BuildServers()
        If Running Then StartSimulation()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        If SelectProject() Then
            ' The current run stops only after a new project is chosen; cancelling the dialog
            ' leaves it running.
            StopSimulation()
            LoadProject(ProjectFile)
            StartSimulation()
        End If
    End Sub

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStart.Click
        If Project IsNot Nothing Then StartSimulation()
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStop.Click
        StopSimulation()
    End Sub

    ''' <summary>
    ''' Lists the listeners' ports, each with a test whether it is in use.
    ''' </summary>
    Private Sub btnPorts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPorts.Click
        Using Dialog As New ListenerPortDialog
            Dialog.PortHash = New Hashtable
            For Each Server As RuntimeServer In Servers
                ' Keyed by port, so two listeners on port 8080 give one entry.
                Dialog.PortHash(Server.Port) = Server.Port
            Next
            Dialog.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the report control (003) on the results of the last run.
    ''' </summary>
    Private Sub btnReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReport.Click
        ' Before the first run there are no results to report.
        If Results Is Nothing Then Return
        Using Dialog As New Form With {.Text = "Simulation Reports", .ClientSize = New Size(560, 180), .StartPosition = FormStartPosition.CenterParent}
            Dim Report As New SOAPSimulatorReporting.GenerateReportControl With {.Dock = DockStyle.Fill}
            Report.Initialize()
            ' Passes True when there is no active licence or the active licence is a trial.
            Report.UpdateReportOptions(My.Application.ActiveLicense Is Nothing OrElse My.Application.ActiveLicense.Trial)
            Report.UpdateResults(ProjectFile, Results, SOAPSimulatorReporting.SOAPSimulatorReports.LogViewSettings.All, New WelsaNo.AVD)
            Dialog.Controls.Add(Report)
            Dialog.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptions.Click
        ' The dialog is the shared instance from Globals and is not disposed, so its check box
        ' keeps its state between openings.
        Globals.Options_Dialog.ShowDialog(Me)
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        ' The run is aborted and its results saved before the base class raises FormClosing.
        StopSimulation()
        MyBase.OnFormClosing(e)
    End Sub
End Class

Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has the standard sender/EventArgs signature, so it can be attached to a menu item's Click
    ''' event with AddHandler; it returns without reading the clipboard or changing the selected
    ''' test case.
    ''' </summary>
    Private Sub PasteTestCaseAuthentication(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub PasteTestCaseTasks(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub PasteTestCaseSchemaFieldValues(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub PasteTestCaseSuccessCriteria(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Returns without reading any policy or writing the clipboard, so a later PastePolicyTasks has
    ''' nothing from this method to consume.
    ''' </summary>
    Private Sub CopyPolicyTasks(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub PastePolicyTasks(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Takes no arguments, so the test case it removes comes from form state: the selected node of
    ''' the project tree; RemoveTestCase, the event-shaped handler below it, calls it.
    ''' </summary>
    Private Sub DoRemoveTestCase()
        Dim Node As TreeNode = Project.SelectedNode
        If Node Is Nothing OrElse Not TypeOf Node.Tag Is RenbeTor.WSDL.TestCase Then Exit Sub
        CType(GetTestCollection(Node), IList).Remove(Node.Tag)
        RefreshProject()
    End Sub

    Private Sub RemoveTestCase(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DoRemoveTestCase()
    End Sub

    Private Sub RenameNode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Project.SelectedNode Is Nothing Then Project.SelectedNode.BeginEdit()
    End Sub

    ''' <summary>
    ''' A right-click moves the tree's SelectedNode to the node under the pointer before its context
    ''' menu opens.
    ''' </summary>
    Private Sub Project_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = MouseButtons.Right Then
            Dim Node As TreeNode = Project.GetNodeAt(e.X, e.Y)
            If Not Node Is Nothing Then Project.SelectedNode = Node
        End If
    End Sub

    Private Sub ProjectExpandNodes(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ProjectExportDocuments(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tabSoapRequest_AfterSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PanelPopulate_VisibleChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Every parameter is ByRef, which would let the method replace the caller's TreeView, node
    ''' collection or WSDL name, but no assignment is made, so all three stay as passed.
    ''' </summary>
    Public Sub AddBaseTestCases(ByRef tv As TreeView, ByRef Node As TreeNodeCollection, ByRef ActiveWSDL As String)
    End Sub

    Private Sub AddTestCase(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AddTestCase()
    End Sub

    ''' <summary>Keeps the selected test case, as XML, for PasteTestCase.</summary>
    Private Sub CopyTestCase(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Project.SelectedNode Is Nothing OrElse Not TypeOf Project.SelectedNode.Tag Is RenbeTor.WSDL.TestCase Then Exit Sub
        KeepActiveTestCase()
        Dim Writer As New IO.StringWriter
        Dim Ser As New System.Xml.Serialization.XmlSerializer(GetType(RenbeTor.WSDL.TestCase))
        Ser.Serialize(Writer, Project.SelectedNode.Tag)
        m_CopiedTestCase = Writer.ToString()
    End Sub

    ''' <summary>Removes the selected operation, with its test cases, from its service.</summary>
    Private Sub RemoveOperation(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Node As TreeNode = Project.SelectedNode
        If Node Is Nothing OrElse Not TypeOf Node.Tag Is RenbeTor.WSDL.WSDLOperation Then Exit Sub
        CType(CType(Node.Parent.Tag, RenbeTor.WSDL.WSDLService).Operation, IList).Remove(Node.Tag)
        RefreshProject()
    End Sub

    ''' <summary>
    ''' Adds the copied test case, with a new ID and a name not yet used there, to the selected
    ''' operation or custom group (or beside the selected test case).
    ''' </summary>
    Private Sub PasteTestCase(ByVal sender As Object, ByVal e As EventArgs)
        Dim Tests As RenbeTor.WSDL.TestCaseCollection = GetTestCollection(Project.SelectedNode)
        If Tests Is Nothing OrElse String.IsNullOrEmpty(m_CopiedTestCase) Then Exit Sub
        Dim Ser As New System.Xml.Serialization.XmlSerializer(GetType(RenbeTor.WSDL.TestCase))
        Dim Tc As RenbeTor.WSDL.TestCase = CType(Ser.Deserialize(New IO.StringReader(m_CopiedTestCase)), RenbeTor.WSDL.TestCase)
        Tc.ID = System.Guid.NewGuid.ToString
        Tc.TestName = GetUniqueTestName(Tests, Tc.TestName)
        Dim Node As TreeNode = Project.SelectedNode
        Tc.Parent = If(TypeOf Node.Tag Is RenbeTor.WSDL.TestCase, Node.Parent.Tag, Node.Tag)
        Tests.Add(Tc)
        RefreshProject()
        Project.SelectedNode = FindNode(Project.Nodes, Tc)
    End Sub

    ''' <summary>
    ''' Overloads the event-shaped AddTestCase; a call with no arguments resolves to this one, with
    ''' bAutoEnabled False, because the other overload needs two arguments. The new test case goes
    ''' to the selected operation or custom group (or beside the selected test case) and is selected.
    ''' </summary>
    Private Sub AddTestCase(Optional ByVal bAutoEnabled As Boolean = False)
        Dim Tests As RenbeTor.WSDL.TestCaseCollection = GetTestCollection(Project.SelectedNode)
        If Tests Is Nothing Then Exit Sub
        Dim Node As TreeNode = Project.SelectedNode
        Dim Tc As New RenbeTor.WSDL.TestCase With {.TestName = GetUniqueTestName(Tests, "Test Case")}
        Tc.Parent = If(TypeOf Node.Tag Is RenbeTor.WSDL.TestCase, Node.Parent.Tag, Node.Tag)
        If TypeOf Tc.Parent Is RenbeTor.CustomXML Then Tc.Format = RenbeTor.WSDL.TestCase.TestCaseFormat.XML
        Tests.Add(Tc)
        RefreshProject()
        Project.SelectedNode = FindNode(Project.Nodes, Tc)
    End Sub

    Private Sub btnAddTestCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub AddBatchTestCase(ByVal IsSingleXML As Boolean)
    End Sub

    Private Sub AddRestTestCase()
    End Sub

    Private Sub RenameTestCaseNode(ByVal Label As String)
        CType(Project.SelectedNode.Tag, RenbeTor.WSDL.TestCase).TestName = Label
    End Sub

    Private Sub RenameXMLNode(ByVal Label As String)
        CType(Project.SelectedNode.Tag, RenbeTor.CustomXML).Name = Label
    End Sub

    Private Sub RenameWSDLNode(ByVal Label As String)
        CType(Project.SelectedNode.Tag, RenbeTor.WSDL).Name = Label
    End Sub

    ''' <summary>
    ''' Renames the test case, custom group or service description of the edited node through
    ''' RenameTestCaseNode, RenameXMLNode or RenameWSDLNode. An empty label, a test case name
    ''' already used beside it, or a service or operation (named by their WSDL) cancels the edit.
    ''' </summary>
    Private Sub Project_AfterLabelEdit(
        ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs)
        If e.Label Is Nothing Then Exit Sub
        Project.SelectedNode = e.Node
        If e.Label.Trim.Length = 0 Then
            e.CancelEdit = True
        ElseIf TypeOf e.Node.Tag Is RenbeTor.WSDL.TestCase Then
            Dim Same As RenbeTor.WSDL.TestCase = FindTestByName(GetTestCollection(e.Node), e.Label)
            If Not Same Is Nothing AndAlso Not Same Is e.Node.Tag Then e.CancelEdit = True Else RenameTestCaseNode(e.Label)
        ElseIf TypeOf e.Node.Tag Is RenbeTor.CustomXML Then
            RenameXMLNode(e.Label)
        ElseIf TypeOf e.Node.Tag Is RenbeTor.WSDL Then
            RenameWSDLNode(e.Label)
        Else
            e.CancelEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Makes no recursive call over treeNode.Nodes, so a parent's nodeChecked value is not copied
    ''' to its children or grandchildren.
    ''' </summary>
    Private Sub CheckAllChildNodes(
        ByVal treeNode As System.Windows.Forms.TreeNode, _
        ByVal nodeChecked As Boolean)
    End Sub

    ''' <summary>Lists the results logs (*.xml) of the folder in cbLogDirectory.</summary>
    Private Sub SetReportFileViewerPath()
        If IO.Directory.Exists(cbLogDirectory.Text) Then FileListPanel.UpdateSource(IO.Directory.GetFiles(cbLogDirectory.Text, "*.xml"))
    End Sub

    ''' <summary>
    ''' The optional flag defaults to False, so a call from tabProject_AfterSelect that omits it
    ''' differs from one that DoRunTypeChange could make only in that flag.
    ''' </summary>
    Private Sub TabProject_AfterSelectHelper(Optional ByVal CalledFromDoRunTypeChange As Boolean = False)
    End Sub

    Private Sub tabProject_AfterSelect(
        ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Reads the results log in m_StatsFile, filters it with ApplyLogFilter, lists its results in
    ''' the log grid and hands it to the report control.
    ''' </summary>
    Private Sub LogViewUpdate()
        If m_ResultSerializer Is Nothing Then m_ResultSerializer = New System.Xml.Serialization.XmlSerializer(GetType(SOAPSimulatorServerLib.TestResults))
        Dim Results As SOAPSimulatorServerLib.TestResults
        Using Reader As New IO.StreamReader(m_StatsFile)
            Results = CType(m_ResultSerializer.Deserialize(Reader), SOAPSimulatorServerLib.TestResults)
        End Using
        ApplyLogFilter(Results)
        GridLogViewQA.Cols = 5
        GridLogViewQA.Rows = 1
        For c As Integer = 0 To 4
            GridLogViewQA.Cell(0, c).Text = CStr(Choose(c + 1, "#", "Test Case", "Time", "Status", "Passed"))
        Next
        Dim Count As Integer = If(Results.Details Is Nothing, 0, Results.Details.Count)
        GridLogViewQA.Rows = Count + 1
        For i As Integer = 0 To Count - 1
            With Results.Details(i)
                GridLogViewQA.Cell(i + 1, 0).Text = CStr(i + 1)
                GridLogViewQA.Cell(i + 1, 1).Text = .TestName
                GridLogViewQA.Cell(i + 1, 2).Text = .TimeStamp.ToString()
                GridLogViewQA.Cell(i + 1, 3).Text = CStr(.StatusCode)
                GridLogViewQA.Cell(i + 1, 4).Text = If(.SuccessCriteria, "Yes", "No")
            End With
        Next
        lbActiveLogFile.Text = IO.Path.GetFileName(m_StatsFile)
        lbTotalRecords.Text = Count & " records"
        If GenerateReportControl1.ReportObject Is Nothing Then
            GenerateReportControl1.Initialize()
            GenerateReportControl1.UpdateReportOptions(My.Application.ActiveLicense Is Nothing OrElse My.Application.ActiveLicense.Trial)
        End If
        GenerateReportControl1.UpdateResults(m_StatsFile, Results, SOAPSimulatorReporting.SOAPSimulatorReports.LogViewSettings.All, New WelsaNo.AVD)
    End Sub

    Private Sub MenuItem_LoadWSDL_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If odlgTextFile.ShowDialog(Me) = DialogResult.OK Then AddWSDL(odlgTextFile.FileName)
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Overloaded with the ListView version below; a call with no arguments always binds to this
    ''' one, and neither overload calls the other.
    ''' </summary>
    Private Sub DeleteLogFile()
    End Sub

    Private Sub DeleteLogFile(ByVal Sender As ListView)
    End Sub

    Private Sub ReportFileViewer_NormalizedExport(ByVal sender As System.Windows.Forms.ListViewItem)
    End Sub

    Private Sub ExtractLogXML(ByVal A As ListViewItem)
    End Sub

    Private Sub btnRequestOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub btnResponseOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub btnLogViewRequestOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub btnLogViewResponseOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub ShowPKIOptions(ByVal UpdateTestCase As Boolean)
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PanelLocationResize()
    End Sub

    ''' <summary>
    ''' Leaves e.Handled False, so each typed character still reaches the WSDL document control; the
    ''' other KeyPress handlers below behave the same way.
    ''' </summary>
    Private Sub WSDLDoc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    ''' <summary>
    ''' Does not set e.Effect, which WinForms starts at DragDropEffects.None, so the pointer shows
    ''' the no-drop cursor and RequestSyntax_DragDrop is not raised for drags over the editor.
    ''' </summary>
    Private Sub RequestSyntax_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)

    End Sub

    Private Sub RequestSyntax_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
    End Sub

    Private Sub RequestSyntax_TextChanged(ByVal sender As Object, ByVal e As ActiproSoftware.SyntaxEditor.DocumentModificationEventArgs)
    End Sub

    Private Sub ResponseSyntax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub LogViewResponseSyntax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub LogViewRequestSyntax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub btnClearCert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub RegisterLicense()
        Dim Manager As New SOAPSimulatorProjectClass.LicenseTypeManager
        Manager.ShowLicenseDialog(SOAPSimulatorProjectClass.LicenseTypeManager.LicenseTypeManagerEnum.Instance)
    End Sub

    Private Sub LeaseLicense()
        Dim Manager As New SOAPSimulatorProjectClass.LicenseTypeManager
        Manager.M_HTTPSettings = New FenroRo.HTTPRequestCredentials
        Manager.ShowLicenseDialog(SOAPSimulatorProjectClass.LicenseTypeManager.LicenseTypeManagerEnum.Floating)
    End Sub

    Private Sub MenuItem_Registration_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RegisterLicense()
    End Sub

    Private Sub AAFListView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub InitializeRV()
    End Sub

    Private Sub InitializeGridGeneralWSDL()
    End Sub

    Private Sub SchemaFieldIconDisabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub SchemaFieldIconEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RequestFieldDisabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RequestFieldDisabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem_Feedback_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' newFile defaults to an empty string; ReplaceTable is taken ByRef but no assignment is made,
    ''' so the caller's variable table object stays as passed.
    ''' </summary>
    Private Sub MakeRequestMIME(ByRef ReplaceTable As SOAPSimulatorServerLib.VariableTable, Optional ByVal newFile As String = "")

    End Sub

    ''' <summary>
    ''' Buffer and lst are ByRef outputs by signature, but neither is assigned, so after the call
    ''' both hold what the caller passed in.
    ''' </summary>
    Private Sub ParseMIME(ByVal MIME As String, ByVal ContentType As String, ByRef Buffer As String, ByRef lst As ListBox)

    End Sub

    Private Sub DeleteSelectedLogs()
    End Sub


    Private Sub ShowFeedback()
    End Sub

    Private Sub ToolStripWSDL_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub ToolStripSimulator_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    Private Sub ToolStripInput_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    Private Sub ToolStripSC_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    Private Sub ToolStripLogViewRequest_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    Private Sub ToolStripLogViewResponse_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    Private Sub ToolStripReport_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    ''' <summary>
    ''' Runs on each tick of its timer; since it changes no menu item, Enabled and Visible keep
    ''' whatever values they had before the tick.
    ''' </summary>
    Private Sub TimerMenus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Makes no DoDragDrop call, so dragging a project node starts no drag operation and
    ''' Project_DragEnter and Project_DragDrop get no data from the tree itself.
    ''' </summary>
    Public Sub Project_ItemDrag(
        ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)
    End Sub

    Private Sub Project_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
    End Sub

    Private Sub Project_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
    End Sub

    ''' <summary>
    ''' Leaves e.Handled and e.SuppressKeyPress False, so keys such as Delete or F2 take only the
    ''' TreeView's default behaviour, and Project_KeyPress is still raised.
    ''' </summary>
    Private Sub Project_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub Project_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub SetGeneralWSDLControls(ByVal O As Object)
    End Sub

    Private Sub SetRecentProjectsGrid()
    End Sub

    Private Sub FileListPanel_DeleteClicked(ByVal ItemValue As String)


    End Sub


    Private Sub FileListPanel_LinkClicked(ByVal ItemValue As String)
        m_StatsFile = ItemValue
        LogViewUpdate()
    End Sub

    Private Sub GridGeneralWSDL_HyperLinkClick(ByVal Sender As Object, ByVal e As FlexCell.Grid.HyperLinkClickEventArgs)
    End Sub

    Private Sub SetProjectTabs()
    End Sub

    Private Sub SetProjectPanelVisible(ByVal ViewPanel As ProjectPanelVisible)

    End Sub


    ''' <summary>
    ''' Returns False on every call, so a caller that branches on the result always takes its false
    ''' path.
    ''' </summary>
    Private Function InitializeRegistryValues() As Boolean

        Return False
    End Function


    Private Sub DoRunTypeChange()
    End Sub


    Private Sub cbLogFilter_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not String.IsNullOrEmpty(m_StatsFile) Then LogViewUpdate()
    End Sub

    ''' <summary>
    ''' Keeps in Results.Details only the results the log filter admits: all, the matching ones
    ''' (Enabled) or the non-matching ones. Any exception is swallowed silently and leaves the
    ''' results as they were.
    ''' </summary>
    Public Sub ApplyLogFilter(ByRef Results As SOAPSimulatorServerLib.TestResults)
        Try
            If cbLogFilter.SelectedIndex <= 0 OrElse Results.Details Is Nothing Then Exit Sub
            Dim Kept As New SOAPSimulatorServerLib.TestResultCollection
            For i As Integer = 0 To Results.Details.Count - 1
                If Results.Details(i).Enabled = (cbLogFilter.SelectedIndex = 1) Then Kept.Add(Results.Details(i))
            Next
            Results.Details = Kept
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Returns Nothing rather than an empty ArrayList, so callers must test for Nothing before
    ''' reading Count or using For Each, which throws NullReferenceException on Nothing.
    ''' </summary>
    Private Function GetResolvedRequests(ByVal OriginalRequest As String) As ArrayList
        Return Nothing
    End Function


    Private Sub ViewAAFTest()

    End Sub


    ''' <summary>
    ''' Returns Nothing instead of Buffer, so a caller that uses the result in place of its input
    ''' loses the original text; VB's &amp; operator treats Nothing as an empty string, but calling
    ''' a String method on it throws.
    ''' </summary>
    Private Function ResolveFirstVariableReferences(ByVal Buffer As String) As String
        Return Nothing
    End Function

    Private Sub InitializeGridLogViews()
    End Sub

    Private Sub GridLogViewWSI_EnterRow(ByVal Sender As Object, ByVal e As FlexCell.Grid.EnterRowEventArgs)
    End Sub

    Private Sub GridLogViewQA_EnterRow(ByVal Sender As Object, ByVal e As FlexCell.Grid.EnterRowEventArgs)
    End Sub

    Private Sub PopulateGridLogViewQASuccessCriteria(ByVal Index As Integer, ByVal TestName As String)


    End Sub

    Private Sub PopulateGridLogViewQAGovernanceAlerts(ByVal Index As Integer, ByVal TestName As String)


    End Sub

    Private Sub GridLogViewPerfDebug_EnterRow(ByVal Sender As Object, ByVal e As FlexCell.Grid.EnterRowEventArgs)
    End Sub

    Private Sub ReportLogFileChanged(ByVal Item As ListViewItem)
    End Sub

    Private Sub ShowGridLogView(ByRef o As FlexCell.Grid)


    End Sub


    ''' <summary>
    ''' Makes no call to ClearGridView, so the log view grids keep their rows after this call.
    ''' </summary>
    Public Sub ClearGridViewAll()

    End Sub

    Public Sub ClearGridView(ByRef o As FlexCell.Grid)

    End Sub

    ''' <summary>
    ''' Overloaded with the sender/EventArgs version, which InitializeTestCaseChangeEventHandler or
    ''' SetTestCaseChangeEventHandler could attach to control change events; neither overload calls
    ''' the other.
    ''' </summary>
    Private Sub SetTestCaseSaveEnabled()
    End Sub

    Private Sub SetActiveTag(ByRef Ctl As Control)
    End Sub

    Private Sub SetTestCaseSaveEnabled(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub InitializeTestCaseChangeEventHandler()
    End Sub

    Private Sub SetTestCaseChangeEventHandler(ByRef Pane As Control)
    End Sub



    Private Sub RequestSyntax_KeyTyped(ByVal sender As Object, ByVal e As ActiproSoftware.SyntaxEditor.KeyTypedEventArgs)

    End Sub

    Private Sub PreserveSettingsForWSSecurity()
    End Sub


    Public Sub ActivatePrevInstance(ByVal argStrAppToFind As String)
    End Sub


    ''' <summary>
    ''' Returns False whatever NodeType is, and no ByRef argument is assigned, so WSDL, Service,
    ''' Operation, TestCase and TestCaseIndex keep the caller's values, which default to Nothing and
    ''' 0 when omitted.
    ''' </summary>
    Public Function GetWSDLReferences(
                    ByVal NodeType As WSDLProject,
                    ByRef WSDL As RenbeTor.WSDL,
                    Optional ByRef Service As RenbeTor.WSDL.WSDLService = Nothing,
                    Optional ByRef Operation As RenbeTor.WSDL.WSDLOperation = Nothing,
                    Optional ByRef TestCase As RenbeTor.WSDL.TestCase = Nothing,
                    Optional ByRef TestCaseIndex As Integer = 0) As Boolean
        Return False
    End Function

    Public Sub GetActiveDataSources(ByRef DataSources As SolsaVel.ADSCollection)
    End Sub

    Private Sub NavigateToDataSource(ByVal dsID As String)


    End Sub


    ''' <summary>
    ''' Get a WSI analysis reference via the navigation controls.
    ''' </summary>
    ''' <param name="WSIRef"></param>
    ''' <returns>True if the reference is valid, false otherwise.</returns>
    ''' <remarks>WSIRef is returned empty if the navigation control does not contain a WSI analysis reference.</remarks>
    Private Function GetWSIReference(ByRef WSIRef As RentaRa.SSWSIAnalyzer) As Boolean

        ' Clearing the ByRef argument first means a reference the caller held before the call is
        ' dropped, whatever analyzer it pointed to.
        WSIRef = Nothing


        ' False tells callers the now-Nothing WSIRef must not be used.
        Return False
    End Function

    Private Sub SetWSIReference(ByRef WSIRef As RentaRa.SSWSIAnalyzer)


    End Sub

    ''' <summary>
    ''' The WSDLAnalysis control fires an event indicating the WSI test results have changed.
    ''' </summary>
    ''' <param name="WSIRef"> A reference to the WSI analysis results.</param>
    Private Sub WSDLAnalysis_NewWSIContents(ByVal WSIRef As RentaRa.SSWSIAnalyzer)
        ' The Try block is empty, so the Catch below can only run if a statement is added inside
        ' it.
        Try

        Catch ex As Exception
            ' Me.Name and the method name are joined with no separator, so for a form named
            ' frmMain the source reads "frmMainWSDLAnalysis_NewWSIContents"; the error is logged
            ' at medium severity instead of being rethrown to the event source.
            LogError(Me.Name & "WSDLAnalysis_NewWSIContents", ex.Message, frmErrorView.SeverityConstants.Med)
        End Try
    End Sub


    Private Sub ShowResponseVariableTestCase(ByVal ResponseVariableName As String)

    End Sub

    ''' <summary>
    ''' Returns Nothing whatever name is passed, so String.IsNullOrEmpty on the result is True;
    ''' GetResponseVariableCaptureValue below does the same.
    ''' </summary>
    Public Function GetResponseVariableTestCaseReference(ByVal ResponseVariableName As String) As String

        Return Nothing
    End Function

    Public Function GetResponseVariableCaptureValue(ByVal ResponseVariableName As String) As String

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, not ExistingPort, so a caller that assigns the result back over its port
    ''' string clears it.
    ''' </summary>
    Private Function OverrideServicePort(ByVal ExistingPort As String) As String


        Return Nothing
    End Function

    ''' <summary>
    ''' Returns 0 for any Service, URIs and OverrideAll value; Service is ByRef but neither it nor
    ''' its ports are changed.
    ''' </summary>
    Private Function OverrideServicePort(
                    ByRef Service As RenbeTor.WSDL.WSDLService,
                    ByVal NewURI As String,
                    ByVal OldURI As String,
                    ByVal OverrideAll As Boolean) As Integer


        Return 0
    End Function

    Private Sub tabStripParameters_SelectionChanged(ByVal sender As Object, ByVal e As ActiproSoftware.UIStudio.TabStrip.TabStripPageEventArgs)
    End Sub

    ''' <summary>
    ''' None of the six RequestDock handlers below calls this method, so selecting a dock style from
    ''' their menu items leaves the request layout as it was.
    ''' </summary>
    Private Sub SetRequestDock(ByVal RequestDock As TabDockStyle)
    End Sub


    Private Sub RequestDockTabbed(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub RequestDockVertical(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub RequestDockHorizontal(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RequestDockTabbedLogView(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub RequestDockVerticalLogView(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub RequestDockHorizontalLogView(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub lbShowReportFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        PanelLogView.Visible = True
        PanelLogView.BringToFront()
    End Sub

    Private Sub lbShowWSDLProject_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        PanelLogView.Visible = False
    End Sub

    Public Sub UpdateResponseVariables()
    End Sub

    Public Sub UpdateInputVariables()
    End Sub


    Private Sub tabInboundRules_AfterSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub ViewSyntax_KeyTyped(ByVal sender As Object, ByVal e As ActiproSoftware.SyntaxEditor.KeyTypedEventArgs)

    End Sub


    ''' <summary>
    ''' Msg is discarded, so no status text changes when this is called.
    ''' </summary>
    Public Sub SetStatusMessage(ByVal Msg As String)


    End Sub

    Private Sub RequestSyntax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub ButtonArray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' ctl is ByRef but not reassigned, and nothing is added for FieldName regardless of Length, so
    ''' a request for an array of 3 items leaves the XML control unchanged.
    ''' </summary>
    Private Sub ArrayHelper_DoExpand(ByRef ctl As FenroRo.XMLControls.XMLControlInfo, ByVal FieldName As String, ByVal Length As Integer)
    End Sub


    Private Sub ArrayHelper_ExpandRequested(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


End Class

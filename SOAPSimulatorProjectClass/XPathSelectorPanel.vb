Imports System.Xml
Imports WelsaNo
Imports WelsaNo.XPathCriteria
Imports MeltaNex.Utils
Imports MeltaNex


''' <summary>
''' Lets the user build and edit a collection of XPath criteria against a sample request.
''' UpdateSource fills RVTree with the HTTP headers and the XML body.
''' UpdateResponseVariableContainer then stamps each criterion's icon onto its tree node, and
''' RefreshControls rebuilds one XPathExpressionv2 row per criterion in PanelRules. Rules added from
''' the context menu, the tool strip or label edits pass through the private AddCriteria, which adds
''' to M_XCriteriaCollection before adding the row. Tree icons, row icons and collection order must
''' stay in step: non-excluded criteria take image indexes 5, 6, 7 and so on in collection order,
''' and every change reaches the host through ItemChanged.
''' </summary>
Public Class XpathSelectorPanel
    Inherits System.Windows.Forms.UserControl

#Region " Declarations "

    ''' <summary>
    ''' Never assigned, so it holds Nothing; every "Is Null" test in this class is a plain Nothing
    ''' check.
    ''' </summary>
    Private Shared Null As System.DBNull

    ''' <summary>
    ''' Image list indexes for tree nodes: 0 marks container nodes that cannot be label-edited, 1
    ''' marks attribute nodes, 2 value nodes, 3 and 4 checked and excluded nodes,
    ''' and indexes from 5 up are the numbered rule icons.
    ''' </summary>
    Const IMAGE_NODE = 0
    Const IMAGE_ATTRIBUTE = 1
    Const IMAGE_ELEMENT = 2
    Const IMAGE_CHECKED = 3
    Const IMAGE_EXCLUDED = 4
    Const CUSTOM_ICONS_STARTINDEX = 5

    ''' <summary>
    ''' Compared against the tool strip buttons' Tag strings "1" to "3" after CInt.
    ''' </summary>
    Const COMMAND_NODE = 1
    Const COMMAND_ATTR = 2
    Const COMMAND_ELEM = 3
    Const COMMAND_OMIT = 4

    ''' <summary>
    ''' Caps the collection at 99 criteria, the number of numbered icons: the 99th non-excluded rule
    ''' uses index 5 + 98 = 103, the last image in ImageListXPath.
    ''' </summary>
    Const MAX_NODE_ICONS = 99

    ''' <summary>
    ''' Capture type of the last selected node, read from its XPathCriteriaTag in
    ''' RVTree_AfterSelect.
    ''' </summary>
    Dim m_CurrentImageIndex As Integer = 0
    ''' <summary>
    ''' Set when a label edit changes a criterion's value; cleared whenever
    ''' UpdateResponseVariableContainer finishes.
    ''' </summary>
    Dim m_IsDirty As Boolean = False
    ''' <summary>
    ''' Blocks re-entry into RVTree_AfterLabelEdit while it is adding a rule for the edited node.
    ''' </summary>
    Dim m_LabelEditDisabled As Boolean = False
    ''' <summary>
    ''' Written back into cbViewMode on every UpdateSource, so the chosen layout survives a reload.
    ''' </summary>
    Dim m_ViewMode As XPathSelectorPanelViewMode = XPathSelectorPanelViewMode.TextAndTree

    Private Enum XPathSelectorPanelViewMode
        Text = 0
        [Tree] = 1
        TextAndTree = 2
    End Enum

    ''' <summary>
    ''' Handed unchanged to every XPathExpressionv2 row this panel creates.
    ''' </summary>
    Public ShowDynamicSelector As Boolean = True
    ''' <summary>
    ''' Criteria being edited. It is also passed to every row, so the rows and this panel work on
    ''' the same collection. When it is Nothing, no rules are shown, and the private AddCriteria
    ''' creates a collection on demand.
    ''' </summary>
    Public M_XCriteriaCollection As XPathCriteriaCollection
    ''' <summary>
    ''' Raw header text and XML body the tree is built from; set by UpdateSource(Xpaths, Header,
    ''' Body), or for the body alone by a file drop.
    ''' </summary>
    Public M_Header As String = ""
    Public M_Body As String = ""
    ''' <summary>
    ''' When False, the private AddCriteria shows the upgrade dialog instead of adding a rule.
    ''' </summary>
    Public m_EnterpriseEnabled As Boolean = True
    ''' <summary>
    ''' Widest row width seen so far; it only grows, and narrower rows are stretched to it.
    ''' </summary>
    Private m_MaxItemWidth As Integer = 0

 

#End Region


#Region " Events "
    ''' <summary>
    ''' Raised on behalf of a row that asks its host for a menu; the row is passed as Sender.
    ''' </summary>
    Public Event RequestContextMenu(ByVal Sender As Object)
    Public Event RequestDynamicContextMenu(ByVal Sender As Object)
    ''' <summary>
    ''' Raised after any change to the criteria so the host can react.
    ''' </summary>
    Public Event ItemChanged()

#End Region


#Region " Methods "

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Prefix joined with ":" and the capture type text to form the base of each new criterion's
    ''' name.
    ''' </summary>
    Public m_TestName As String = ""

    ''' <summary>
    ''' Each tool strip button adds a node-exists criterion for the selected node; the kind of
    ''' criterion still comes from that node's icon inside AddCriteria. Command 4 first gives the
    ''' node the excluded icon, which makes AddCriteria mark the new criterion as excluded. Errors
    ''' are ignored.
    ''' </summary>
    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
        Try
            Select Case CInt(e.ClickedItem.Tag)
                Case COMMAND_NODE, COMMAND_ATTR, COMMAND_ELEM
                    If Not RVTree.SelectedNode Is Nothing Then
                        AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctNodeExists)
                    End If
                Case COMMAND_OMIT
                    If Not RVTree.SelectedNode Is Nothing Then
                        RVTree.SelectedNode.ImageIndex = IMAGE_EXCLUDED
                        RVTree.SelectedNode.SelectedImageIndex = IMAGE_EXCLUDED
                        AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctNodeExists)
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only disables: with no selection all three add menus go off, and only RVTree_BeforeSelect
    ''' switches them back on. The buttons then copy the menu state, button 1 from node, 2 from
    ''' attribute and 3 from element.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            If RVTree.SelectedNode Is Nothing Then
                MenuItemCompareNode.Enabled = False
                MenuItemCompareElement.Enabled = False
                MenuItemCompareAttribute.Enabled = False
            End If

            ToolStripButton1.Enabled = MenuItemCompareNode.Enabled
            ToolStripButton2.Enabled = MenuItemCompareAttribute.Enabled
            ToolStripButton3.Enabled = MenuItemCompareElement.Enabled
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' After this call, every add through the private AddCriteria shows the upgrade dialog instead.
    ''' </summary>
    Public Sub DisableEnterpriseFeatures()
        m_EnterpriseEnabled = False
    End Sub
    ''' <summary>
    ''' Stores the inputs and rebuilds everything; the parameterless overload reads only the stored
    ''' fields.
    ''' </summary>
    Public Sub UpdateSource(ByRef Xpaths As XPathCriteriaCollection, ByVal Header As String, ByVal Body As String)
        M_XCriteriaCollection = Xpaths
        M_Body = Body
        M_Header = Header
        UpdateSource()
    End Sub
    ''' <summary>
    ''' Rebuilds RVTree from M_Header and M_Body, then reapplies the criterion icons and rebuilds
    ''' the rule rows. The tree is hidden while it is cleared and refilled, and the Finally block
    ''' shows it again even after an error.
    ''' </summary>
    Public Sub UpdateSource()
        Try
            ' Index the body root will take: 0 with no headers, 1 when the "HTTP Headers" root
            ' holds index 0.
            Dim counter As Integer = 0
            RVTree.SuspendLayout()
            RVTree.Visible = False
            RVTree.Nodes.Clear()
            If Not M_Header Is Null Then
                If M_Header.Length > 0 Then
                    ' Each header becomes a name node (icon 0, not editable) holding one value
                    ' node (icon 2) whose tag carries capture type 2, so editing the value turns
                    ' it into an exact-match rule.
                    Dim Hdrs As New MeltaNex.HTTPHeaderCollection
                    MeltaNex.Utils.GetRequestHeaders(Hdrs, M_Header)
                    If Hdrs.Count > 0 Then
                        Dim node3m As TreeNode, node4m As TreeNode
                        RVTree.Nodes.Add("HTTP Headers")
                        RVTree.Nodes(0).Tag = New XPathCriteriaTag(IMAGE_NODE, "HTTP Headers")
                        RVTree.Nodes(0).ImageIndex = IMAGE_NODE
                        RVTree.Nodes(0).SelectedImageIndex = IMAGE_NODE
                        For Each Hdr As MeltaNex.HTTPHeader In Hdrs
                            node3m = New TreeNode(Hdr.Name)
                            node3m.ImageIndex = IMAGE_NODE
                            node3m.SelectedImageIndex = IMAGE_NODE
                            node3m.Tag = New XPathCriteriaTag(IMAGE_NODE, Hdr.Name)
                            node4m = New TreeNode(Hdr.Value)
                            node4m.ImageIndex = IMAGE_ELEMENT
                            node4m.SelectedImageIndex = IMAGE_ELEMENT
                            node4m.Tag = New XPathCriteriaTag(IMAGE_ELEMENT, Hdr.Value)
                            node3m.Nodes.Add(node4m)
                            RVTree.Nodes(0).Nodes.Add(node3m)
                        Next

                        RVTree.Nodes(0).Collapse()
                        counter = counter + 1
                    End If
                End If
            End If
            If Not M_Body Is Null Then
                If M_Body.Length > 0 Then
                    Try
                        Dim Soap As XmlDocument
                        Soap = New XmlDocument
                        ' With no resolver, loading the body cannot fetch external DTDs or
                        ' entities.
                        Soap.XmlResolver = Nothing
                        ' If the body is not well-formed XML, a fixed wrapper document is loaded
                        ' instead, so the tree still gets a root.
                        Try
                            Soap.LoadXml(M_Body)
                        Catch ex As Exception
                            Soap.LoadXml("<xml>M_Body</xml>")
                        End Try


                        RVTree.Nodes.Add(Soap.DocumentElement.Name)
                        RVTree.Nodes.Item(counter).Tag = Soap.DocumentElement
                        RVTree.Nodes.Item(counter).ImageIndex = IMAGE_NODE
                        RVTree.Nodes.Item(counter).SelectedImageIndex = IMAGE_NODE
                        Dim currentnode As New TreeNode
                        currentnode = RVTree.Nodes.Item(counter)
                        ' Replaces the tag set just above; the root ends up tagged as a
                        ' capture-type-0 node like the header nodes.
                        currentnode.Tag = New XPathCriteriaTag(IMAGE_NODE, Soap.DocumentElement)
                        PopulateTreeView(Soap.DocumentElement, currentnode)
                        RVTree.Nodes.Item(counter).ExpandAll()

                    Catch ex As Exception

                    End Try
                End If
            End If
            ' True also rebuilds the rule rows, so the rows and the tree icons come from the same
            ' pass.
            UpdateResponseVariableContainer(True)
            Try
                ' Scrolls the first root into view; with an empty tree Nodes(0) throws and the
                ' error is ignored.
                RVTree.Nodes(0).EnsureVisible()
            Catch ex As Exception

            End Try
            ' Setting the index raises cbViewMode_SelectedIndexChanged, which applies the panel
            ' visibility for the stored mode.
            Me.cbViewMode.SelectedIndex = m_ViewMode

        Catch ex As Exception
            ShowExceptionDialog(ex)
        Finally
            RVTree.ResumeLayout()
            RVTree.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Adds a node-exists rule for the current selection, the same as the Exists menu items.
    ''' </summary>
    Public Sub AddCriteria()

        Try
            If Not RVTree.SelectedNode Is Nothing Then
                AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctNodeExists)
            End If
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the tree; the criteria collection and the rule rows are left as they are.
    ''' </summary>
    Public Sub ClearEntries()
        Try
            RVTree.Nodes.Clear()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks the criteria in order and stamps each one's icon onto the tree node found by its
    ''' ElementPath and CaptureType. Excluded criteria get icon 4; the others are numbered by their
    ''' position among non-excluded ones. For criteria [A, excluded B, C], A gets 5, B gets 4 and C
    ''' gets 6, the same numbers RefreshControls gives their rows. With bRefreshControls False, the
    ''' existing rows are kept.
    ''' </summary>
    Private Sub UpdateResponseVariableContainer(ByVal bRefreshControls As Boolean)
        Try
            Try
                If Not M_XCriteriaCollection Is Null Then
                    RVTree.SuspendLayout()
                    Dim tn As TreeNode
                    Dim i As Integer
                    Dim CWIndex As Integer = 0
                    For i = 0 To M_XCriteriaCollection.Count - 1
                        If M_XCriteriaCollection(i).Exclude Then
                            tn = SetITreeImageIndex(RVTree.Nodes, M_XCriteriaCollection(i).ElementPath, IMAGE_EXCLUDED, IMAGE_EXCLUDED, M_XCriteriaCollection(i).CaptureType, False)
                        Else
                            tn = SetITreeImageIndex(RVTree.Nodes, M_XCriteriaCollection(i).ElementPath, CWIndex + CUSTOM_ICONS_STARTINDEX, CWIndex + CUSTOM_ICONS_STARTINDEX, M_XCriteriaCollection(i).CaptureType, False)
                            ' Only non-excluded matches also get their text and tooltip rewritten
                            ' from the criterion.
                            If Not tn Is Null Then
                                SetITreeNodeTextAndTooltip(tn, M_XCriteriaCollection(i))
                            End If
                            CWIndex = CWIndex + 1
                        End If
                        If Not tn Is Null Then
                            tn.EnsureVisible()
                        End If
                    Next
                    If bRefreshControls Then
                        RefreshControls()
                    End If
                    RaiseEvent ItemChanged()
                End If
            Catch ex As Exception
                ShowExceptionDialog(ex)
            End Try
        Finally
            RVTree.ResumeLayout()
            ' Pending edits count as applied once the icons are refreshed, even if an error was
            ' shown.
            m_IsDirty = False
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new criterion from a tree node, choosing value and name by the node's current icon.
    ''' Icon 0 gives an empty value named after the node; 2 uses the node text as value and the
    ''' parent's text as name; 1 splits the text into attribute name and value; 4 marks it excluded.
    ''' Any other icon leaves the value unset and uses a GUID as the name. CaptureType always comes
    ''' from the node's tag, since icons are overwritten by rule numbers.
    ''' </summary>
    Private Sub AddCriteria(ByRef tNode As TreeNode, ByVal CompareSubType As XPathCriteria.StringCompareType)
        Try
            If Not m_EnterpriseEnabled Then
                MeltaNex.Utils.ShowEnterpriseUpgradeDialog("XPath Selection features are not enabled in SOAPSonar Personal Edition.  This feature is exclusive to SOAPSimulator Enterprise Edition.", MeltaNex.EnterpriseUpgrade.ShowButtonType.ShowUpgradeButton)
                Exit Sub
            End If

            If M_XCriteriaCollection Is Null Then
                M_XCriteriaCollection = New XPathCriteriaCollection
            End If
            ' At 99 criteria, new additions are ignored without notice.
            If M_XCriteriaCollection.Count >= MAX_NODE_ICONS Then
                Exit Sub
            End If
            Dim ElementPath As String = GetITreePath(tNode)
            Dim Removal As XPathCriteria = Nothing
            ' If a criterion already on this path has a capture type equal to the node's current
            ' icon, nothing is added. A path match with a different icon is kept aside, so that
            ' the new rule replaces it once added.
            For Each Test As XPathCriteria In M_XCriteriaCollection
                If ElementPath = Test.ElementPath Then
                    If tNode.ImageIndex = Test.CaptureType Then
                        Return
                    Else
                        Removal = Test
                        Exit For
                    End If
                End If
            Next
            Dim xt As New XPathCriteria
            Dim Val As String
            Dim Name As String
            xt.ElementPath = ElementPath
            If tNode.ImageIndex = IMAGE_NODE Then
                xt.Value = ""
            ElseIf tNode.ImageIndex = IMAGE_ELEMENT Then
                xt.Value = tNode.Text
            ElseIf tNode.ImageIndex = IMAGE_ATTRIBUTE Then
                xt.Value = ExtractXMLAttributeValue(tNode.Text)
            ElseIf tNode.ImageIndex = IMAGE_EXCLUDED Then
                xt.Value = tNode.Text
                xt.Exclude = True
            End If
            xt.CaptureType = CType(tNode.Tag, XPathCriteriaTag).ImageIndex

            Name = ""
            xt.CompareMode = XPathCriteria.CompareType.ctTrueFalse
            If tNode.ImageIndex = IMAGE_NODE Then
                Name = tNode.Text
                xt.CompareSubMode = CompareSubType
            ElseIf tNode.ImageIndex = IMAGE_ELEMENT Then
                Name = tNode.Parent.Text
                xt.CompareSubMode = CompareSubType
            ElseIf tNode.ImageIndex = IMAGE_ATTRIBUTE Then
                Name = ExtractXMLAttributeName(tNode.Text)
                xt.CompareSubMode = CompareSubType
            Else
                Name = System.Guid.NewGuid.ToString
            End If
            Val = Name
            ' Keeps a node with empty text from producing an empty base name.
            If Val.Length = 0 Then
                Val = System.Guid.NewGuid.ToString
            End If

            xt.Name = M_XCriteriaCollection.GetUniqueResponseVariableName(m_TestName & ":" & xt.GetCaptureType, Val)
            ' Must run before AddCriteria(xt), because that overload positions and numbers the new
            ' row from the collection's count.
            M_XCriteriaCollection.Add(xt)
            AddCriteria(xt)
            ' A replacement changes row order and numbering, so all rows are rebuilt. A plain
            ' addition already has its row, so only the tree icons are refreshed.
            If Not Removal Is Null Then
                M_XCriteriaCollection.Remove(Removal)
                UpdateResponseVariableContainer(True)
            Else
                UpdateResponseVariableContainer(False)
            End If
            RaiseEvent ItemChanged()
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Editing a node updates the first criterion on that path whose capture type is not 0. If
    ''' there is none, the edited text becomes the node text and a new exact-match criterion is
    ''' created from it. e.Label is Nothing when the edit ends without a change, and then nothing
    ''' happens.
    ''' </summary>
    Private Sub RVTree_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles RVTree.AfterLabelEdit
        Try
            If m_LabelEditDisabled Or e.Label Is Null Then
                Exit Sub
            End If

            Dim nd As TreeNode = RVTree.SelectedNode
            Dim ElementPath As String = GetITreePath(nd)
            Dim Found As Boolean = False
            If Not M_XCriteriaCollection Is Null Then
            For x As Integer = 0 To M_XCriteriaCollection.Count - 1
                If ElementPath = M_XCriteriaCollection(x).ElementPath And Not M_XCriteriaCollection(x).CaptureType = 0 Then
                    M_XCriteriaCollection(x).Value = e.Label
                    m_IsDirty = True
                    UpdateResponseVariableContainer(True)
                    Found = True
                    Exit For
                End If
            Next
            End If
            If Not Found Then
                Try
                    ' Stays set until the new criterion is in place; the Finally clears it even on
                    ' failure.
                    m_LabelEditDisabled = True
                    If Not RVTree.SelectedNode Is Nothing Then
                        RVTree.SelectedNode.Text = e.Label
                        AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringEquals)
                    End If
                Catch ex As Exception

                Finally
                    m_LabelEditDisabled = False
                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nodes with icon 0 cannot be renamed; value and attribute nodes can, which is how their
    ''' values are edited.
    ''' </summary>
    Private Sub RVTree_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles RVTree.BeforeLabelEdit
        If e.Node.ImageIndex = IMAGE_NODE Then
            e.CancelEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a move drag of the tree node; Me_DragOver accepts it over the panel.
    ''' </summary>
    Private Sub RVTree_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles RVTree.ItemDrag
        Try
            DoDragDrop(e.Item, DragDropEffects.Move)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each dropped file replaces M_Body and rebuilds the tree, so with several files only the last
    ''' one remains. An unreadable file shows its message and the loop goes on.
    ''' </summary>
    Private Sub RVTree_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RVTree.DragDrop
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                Dim Fname As String
                Dim FileData As String
                For Each Fname In e.Data.GetData(DataFormats.FileDrop)
                    Try
                        FileData = GetFileContents(Fname)
                        M_Body = FileData
                        UpdateSource()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Information)
                    End Try
                Next
            End If
            e.Effect = DragDropEffects.None
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only file drops are accepted over the tree.
    ''' </summary>
    Private Sub RVTree_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RVTree.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    ''' <summary>
    ''' If the node's Tag is not an XPathCriteriaTag, the cast throws, the error is ignored and the
    ''' previous value stays.
    ''' </summary>
    Private Sub RVTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles RVTree.AfterSelect
        Try

            If Not RVTree.SelectedNode Is Nothing Then
                m_CurrentImageIndex = CType(RVTree.SelectedNode.Tag, XPathCriteriaTag).ImageIndex
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets which add menus apply, going by the icon of the node about to be selected. 0 allows
    ''' node rules, 2 element-value rules, 1 attribute rules and 3 none. An icon of 5 or above shows
    ''' only Remove Criteria. Icon 4 matches no branch, so the menus keep whatever state the
    ''' previous node left.
    ''' </summary>
    Private Sub RVTree_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles RVTree.BeforeSelect
        MenuItemRemoveRule.Visible = False
        If e.Node.ImageIndex = IMAGE_NODE Then
            MenuItemCompareNode.Enabled = True
            MenuItemCompareElement.Enabled = False
            MenuItemCompareAttribute.Enabled = False
        ElseIf e.Node.ImageIndex = IMAGE_ELEMENT Then
            MenuItemCompareNode.Enabled = False
            MenuItemCompareElement.Enabled = True
            MenuItemCompareAttribute.Enabled = False
        ElseIf e.Node.ImageIndex = IMAGE_ATTRIBUTE Then
            MenuItemCompareNode.Enabled = False
            MenuItemCompareElement.Enabled = False
            MenuItemCompareAttribute.Enabled = True
        ElseIf e.Node.ImageIndex = IMAGE_CHECKED Then
            MenuItemCompareNode.Enabled = False
            MenuItemCompareElement.Enabled = False
            MenuItemCompareAttribute.Enabled = False
        ElseIf e.Node.ImageIndex >= CUSTOM_ICONS_STARTINDEX Then
            MenuItemRemoveRule.Visible = True
            MenuItemCompareNode.Enabled = False
            MenuItemCompareElement.Enabled = False
            MenuItemCompareAttribute.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Right-clicking selects the node under the pointer so the context menu acts on it. Clicking
    ''' empty space selects Nothing, and the timer then disables the add menus.
    ''' </summary>
    Private Sub RVTree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RVTree.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            RVTree.SelectedNode = RVTree.GetNodeAt(e.X, e.Y)
        End If
    End Sub

    Private Sub TabControlViews_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    ''' <summary>
    ''' Removes the first criterion whose ElementPath matches the selected node and gives the node
    ''' back the icon of its capture type. When it is the last rule, this only shows a notice and
    ''' still removes it, unlike ItemDeleteHandler.
    ''' </summary>
    Private Sub MenuItemRemoveRule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemRemoveRule.Click
        Try
            If Not RVTree.SelectedNode Is Nothing Then
                Dim nd As TreeNode = RVTree.SelectedNode
                Dim ElementPath As String = GetITreePath(nd)
                If M_XCriteriaCollection.Count < 2 Then
                    MsgBox("Please note that you are removing the last defined rule.  There must be at least one XPath expression defined for inbound documents to trigger this simulator.", MsgBoxStyle.Information)
                End If

                For x As Integer = 0 To M_XCriteriaCollection.Count - 1
                    If ElementPath = M_XCriteriaCollection.Item(x).ElementPath Then
                        RVTree.SelectedNode.ImageIndex = M_XCriteriaCollection.Item(x).CaptureType
                        RVTree.SelectedNode.SelectedImageIndex = M_XCriteriaCollection.Item(x).CaptureType
                        RVTree.SelectedNode.ForeColor = Color.Black
                        RVTree.SelectedNode.BackColor = Color.White
                        ' The loop ends right after RemoveAt, because its upper bound was fixed
                        ' from the old count.
                        M_XCriteriaCollection.RemoveAt(x)
                        UpdateResponseVariableContainer(True)
                        RaiseEvent ItemChanged()
                        Exit Sub
                    End If
                Next
            End If
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Children are copied into a list first, because disposing a control removes it from its
    ''' parent's Controls collection, which would change the collection being enumerated. Labels are
    ''' left in place.
    ''' </summary>
    Public Sub DisposeChildren()
        Dim arChildren As New ArrayList
        For Each OChild As Control In PanelRules.Controls
            arChildren.Add(OChild)
        Next
        For Each OChild As Object In arChildren
            Try
                If Not (TypeOf (OChild) Is Label) Then
                    OChild.Dispose()
                End If

            Catch ex As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Disposes the current rows and builds one XPathExpressionv2 per criterion in collection
    ''' order, hooking each row's events back to this panel. Excluded rows get icon 4; the others
    ''' count up from 5, matching the tree icons. The panel height becomes the sum of the row
    ''' heights plus 20.
    ''' </summary>
    Public Sub RefreshControls()
        Dim y As Integer
        Dim nTop As Integer
        Dim xc As Control
        Try
            DisposeChildren()
            nTop = 0
            y = 0
            If Not M_XCriteriaCollection Is Null Then
                For q As Integer = 0 To M_XCriteriaCollection.Count - 1
                    Dim CriterionRow As XPathExpressionv2
                    If M_XCriteriaCollection(q).Exclude Then
                        CriterionRow = New XPathExpressionv2(M_XCriteriaCollection(q), M_XCriteriaCollection, ImageListXPath, ToolTip1, IMAGE_EXCLUDED, ShowDynamicSelector)
                    Else
                        CriterionRow = New XPathExpressionv2(M_XCriteriaCollection(q), M_XCriteriaCollection, ImageListXPath, ToolTip1, y + CUSTOM_ICONS_STARTINDEX, ShowDynamicSelector)
                    End If

                    ' Placement uses the row's position in the whole collection, excluded rows
                    ' included, so the third criterion sits at Top 40.
                    CriterionRow.Top = q * 20
                    CriterionRow.Width = CriterionRow.GetWidth
                    ' A wider row raises the shared width, and a narrower one is stretched to it.
                    ' Rows built earlier keep their width until ItemChangedHandler evens them out.
                    If CriterionRow.Width > m_MaxItemWidth Then
                        m_MaxItemWidth = CriterionRow.Width
                    Else
                        CriterionRow.Width = m_MaxItemWidth
                    End If
                    AddHandler CriterionRow.ItemChanged, AddressOf ItemChangedHandler
                    AddHandler CriterionRow.ItemResized, AddressOf ItemResizedHandler
                    AddHandler CriterionRow.DeleteRequest, AddressOf ItemDeleteHandler
                    AddHandler CriterionRow.ShowNode, AddressOf ItemShowNodeHandler
                    AddHandler CriterionRow.RequestContextMenu, AddressOf SetContextMenu
                    AddHandler CriterionRow.RequestDynamicContextMenu, AddressOf SetDynamicContextMenu
                    CriterionRow.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowOnly
                    CriterionRow.AutoSize = True
                    PanelRules.Controls.Add(CriterionRow)
                    If Not M_XCriteriaCollection(q).Exclude Then
                        y = y + 1
                    End If
                Next
            End If
            nTop = 0
            For Each xc In PanelRules.Controls
                If TypeOf (xc) Is XPathExpressionv2 Then
                    nTop = nTop + xc.Height
                End If
            Next
            PanelRules.Height = nTop + 20
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends one row for a criterion that the caller has already added to M_XCriteriaCollection.
    ''' Unlike RefreshControls, it neither hooks ItemResized nor changes the panel height.
    ''' </summary>
    Public Sub AddCriteria(ByRef XCriteria As XPathCriteria)
        Try
            If XCriteria Is Null Then
                Exit Sub
            End If
            ' y counts non-excluded criteria including the new one, so y + 4 is 5 plus the number
            ' before it: with two earlier rules, y is 3 and the icon 7 follows icons 5 and 6.
            Dim y As Integer = 0
            For q As Integer = 0 To M_XCriteriaCollection.Count - 1
                If Not M_XCriteriaCollection(q).Exclude Then y = y + 1
            Next
            Dim CriterionRow As XPathExpressionv2
            If XCriteria.Exclude Then
                CriterionRow = New XPathExpressionv2(XCriteria, M_XCriteriaCollection, ImageListXPath, ToolTip1, IMAGE_EXCLUDED, ShowDynamicSelector)
            Else
                CriterionRow = New XPathExpressionv2(XCriteria, M_XCriteriaCollection, ImageListXPath, ToolTip1, y + 4, ShowDynamicSelector)
            End If

            CriterionRow.Width = CriterionRow.GetWidth
            If CriterionRow.Width < m_MaxItemWidth Then
                CriterionRow.Width = m_MaxItemWidth
            Else
                m_MaxItemWidth = CriterionRow.Width
            End If
            ' The new criterion is already last in the collection, so its row goes below the
            ' others: with three criteria, Top is 40.
            CriterionRow.Top = (M_XCriteriaCollection.Count - 1) * 20
            AddHandler CriterionRow.ItemChanged, AddressOf ItemChangedHandler
            AddHandler CriterionRow.DeleteRequest, AddressOf ItemDeleteHandler
            AddHandler CriterionRow.ShowNode, AddressOf ItemShowNodeHandler
            AddHandler CriterionRow.RequestContextMenu, AddressOf SetContextMenu
            AddHandler CriterionRow.RequestDynamicContextMenu, AddressOf SetDynamicContextMenu
            PanelRules.Controls.Add(CriterionRow)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row requests are passed to the host unchanged; errors in the host's handlers are ignored.
    ''' </summary>
    Private Sub SetContextMenu(ByVal sender As Object)
        Try

            RaiseEvent RequestContextMenu(sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetDynamicContextMenu(ByVal sender As Object)
        Try

            RaiseEvent RequestDynamicContextMenu(sender)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Me_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    ''' <summary>
    ''' Tree-node drags get a Move effect over the panel; other data leaves the effect untouched.
    ''' </summary>
    Public Sub Me_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragOver
        Try
            If Not e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
                Exit Sub
            End If

            e.Effect = DragDropEffects.Move
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refuses to delete the last criterion. Otherwise it finds the row by reference, removes the
    ''' criterion that is the row's M_Variable, removes the row and calls UpdateSource, which
    ''' rebuilds tree and rows so the icons are renumbered.
    ''' </summary>
    Public Sub ItemDeleteHandler(ByVal sender As XPathExpressionv2)
        Try
            If M_XCriteriaCollection.Count < 2 Then
                MsgBox("There must be at least one XPath expression defined to identify inbound documents to trigger the simulator.", MsgBoxStyle.Information)
                Exit Sub
            End If
            For Each itm As Object In PanelRules.Controls
                If itm Is sender Then
                    For i As Integer = 0 To M_XCriteriaCollection.Count - 1
                        If CObj(M_XCriteriaCollection(i)) Is CObj(sender.M_Variable) Then
                            M_XCriteriaCollection.RemoveAt(i)
                            PanelRules.Controls.Remove(itm)
                            sender.Dispose()
                            UpdateSource()
                            Exit For
                        End If
                    Next
                    RaiseEvent ItemChanged()
                    Exit For
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Selects the tree node for a criterion, found by its ElementPath and CaptureType; with no
    ''' match the selection stays unchanged.
    ''' </summary>
    Public Sub ItemShowNodeHandler(ByVal sender As XPathCriteria)
        Try
            Dim bFound As Boolean = False
            Dim tn As TreeNode
            GetIndexedTreeNode(RVTree.Nodes, sender.ElementPath, tn, sender.CaptureType, bFound)
            If bFound Then
                tn.TreeView.SelectedNode = tn
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the tree icons without rebuilding the rows, which keeps the row being edited, then
    ''' gives every row the width of the widest one.
    ''' </summary>
    Private Sub ItemChangedHandler()
        UpdateResponseVariableContainer(False)
        For Each itm As Control In PanelRules.Controls
            If itm.Width > m_MaxItemWidth Then
                m_MaxItemWidth = itm.Width
            End If
        Next
        For Each itm As Control In PanelRules.Controls
            itm.Width = m_MaxItemWidth
        Next
        RaiseEvent ItemChanged()
    End Sub
    ''' <summary>
    ''' Sums only XPathExpressionv2 rows, so labels in PanelRules do not add to the height.
    ''' </summary>
    Private Sub ItemResizedHandler()
        Dim total As Integer = 0
        Dim xc As Control
        For Each xc In PanelRules.Controls
            If TypeOf (xc) Is XPathExpressionv2 Then
                total = total + xc.Height
            End If
        Next
        PanelRules.Height = total + 2
    End Sub


    ''' <summary>
    ''' The node, attribute and element menus share these handlers. The handler picks only the
    ''' comparison; what the rule targets comes from the selected node's icon in AddCriteria.
    ''' </summary>
    Private Sub MINodeExists_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MINodeExists.Click, MIAttrExists.Click, MIElementExists.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctNodeExists)
        End If
    End Sub

    Private Sub MIElementContains_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIElementContains.Click, MIAttrContains.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringContains)
        End If
    End Sub

    Private Sub MIElementNotContains_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIElementNotContains.Click, MIAddrNotContains.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringDoesNotContain)
        End If
    End Sub

    Private Sub MIElementRegEx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIAttrRegEx.Click, MIElementRegEx.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringRegEx)
        End If
    End Sub

    Private Sub MIElementRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIAttrRange.Click, MIElementRange.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringRange)
        End If
    End Sub

    Private Sub MIElementLength_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIAttrLength.Click, MIElementLength.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringLength)
        End If
    End Sub

    Private Sub MIElementEnumeration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIAttrEnum.Click, MIElementEnumeration.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringEnumerated)
        End If
    End Sub

    Private Sub MIElementExact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIAttrExact.Click, MIElementExact.Click
        If Not RVTree.SelectedNode Is Nothing Then
            AddCriteria(RVTree.SelectedNode, XPathCriteria.StringCompareType.ctStringEquals)
        End If
    End Sub

    ''' <summary>
    ''' Adds a node-exists rule on a fixed path under the SOAP body, to be edited in its row. Name
    ''' here is this control's own Name property, used as the base name. With no collection the call
    ''' throws and its message is shown.
    ''' </summary>
    Private Sub btnAddXPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddXPath.Click
        Try
            Dim tc As New XPathCriteria
            tc.ElementPath = "soap:Envelope[0]\soap:Body[0]\"
            tc.CompareMode = XPathCriteria.CompareType.ctTrueFalse
            tc.CompareSubMode = XPathCriteria.StringCompareType.ctNodeExists
            tc.Value = ""
            tc.CaptureType = 0
            tc.Name = M_XCriteriaCollection.GetUniqueResponseVariableName(m_TestName & ":" & tc.GetCaptureType, Name)
            M_XCriteriaCollection.Add(tc)

            AddCriteria(tc)
            RaiseEvent ItemChanged()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Text shows only the rule rows, Tree shows only the tree with its heading, and any other
    ''' index shows both with the splitter. The add button appears whenever the rows do, and the
    ''' choice is kept in m_ViewMode.
    ''' </summary>
    Private Sub cbViewMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbViewMode.SelectedIndexChanged
        If cbViewMode.SelectedIndex = XPathSelectorPanelViewMode.Text Then
            'Show text only
            PanelRules.Visible = True
            PanelXPathLabelHelp.Visible = False
            PanelTree.Visible = False
            SplitterXPathSelectorPanel.Visible = False
            btnAddXPath.Visible = True
        ElseIf cbViewMode.SelectedIndex = XPathSelectorPanelViewMode.Tree Then
            'Show Tree only
            PanelRules.Visible = False
            PanelXPathLabelHelp.Visible = True
            PanelTree.Visible = True
            SplitterXPathSelectorPanel.Visible = False
            btnAddXPath.Visible = False


        Else
            'Show Both
            PanelRules.Visible = True
            PanelXPathLabelHelp.Visible = True
            PanelTree.Visible = True
            SplitterXPathSelectorPanel.Visible = True
            btnAddXPath.Visible = True
        End If
        m_ViewMode = cbViewMode.SelectedIndex
    End Sub

#End Region

End Class

Namespace TestManager
''' <summary>
''' Holds a project's test groups together with its run settings; the class is marked serializable,
''' so all of these fields are saved with it. Threads and DurationValue are kept as strings, and
''' ThrottleRate starts as a zero TimeSpan.
''' </summary>
<Serializable()> Public Class TestManager
    ''' <summary>
    ''' This field is never assigned in this class, so it stays Nothing, and comparisons against it
    ''' act as plain Nothing checks.
    ''' </summary>
    Private [Null] As DBNull
    Public Root As TestGroupCollection = New TestGroupCollection
    Public DurationType As String = "Duration"
    Public Threads As String = "1"
    Public DurationValue As String = "30"
    Public Throttle As Boolean = False
    Public ThrottleValue As Integer = 1
    Public ThrottleRate As TimeSpan = Nothing
    ''' <summary>
    ''' A named group of tests, shown as one root node in the group tree view.
    ''' </summary>
    <Serializable()> Public Class TestGroup
        Public Name As String = ""
        Public TC As TestCaseCollection = New TestCaseCollection
    End Class
    ''' <summary>
    ''' A typed wrapper over CollectionBase for groups; the Item property casts each stored entry
    ''' back to TestGroup.
    ''' </summary>
    <Serializable()> Public Class TestGroupCollection
        Inherits CollectionBase
        Private [Null] As DBNull
        Default Public Property Item(ByVal index As Integer) As TestGroup
            Get
                Return CType(List(index), TestGroup)
            End Get
            Set(ByVal Value As TestGroup)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As TestGroup) As Integer
            Return List.Add(item)
        End Function
        ''' <summary>
        ''' Walks every test in every group and gives each test whose ID equals OldID the value
        ''' NewID, so all groups keep pointing at the same test case after it is re-identified.
        ''' </summary>
        Public Sub UpdateID(ByVal OldID As String, ByVal NewID As String)
            Dim TG As TestGroup
            Dim TC As Test
            For Each TG In Me
                For Each TC In TG.TC
                    If OldID = TC.ID Then
                        TC.ID = NewID
                    End If
                Next
            Next
        End Sub
        ''' <summary>
        ''' Any incoming group whose name is already present here is renamed in place before it is
        ''' added. The same instances are then added, so the other collection's objects are shared,
        ''' not copied. For example, an incoming "Smoke" next to an existing "Smoke" becomes
        ''' "Smoke1".
        ''' </summary>
        Public Function Merge(ByVal XColl As TestGroupCollection)
            Dim X As TestGroup
            If XColl IsNot [Null] Then
                For Each X In XColl
                    If NameExists(X.Name) Then
                        Dim uName As String = GetUniqueName(X.Name)
                        X.Name = uName
                    End If
                Next
            End If
            Dim tg As TestGroup
            ' This loop runs even when XColl is Nothing, because it sits outside the Nothing check
            ' above.
            For Each tg In XColl
                If NameExists(tg.Name) Then
                    tg.Name = GetUniqueName(tg.Name)
                End If
                Add(tg)
            Next
        End Function
        ''' <summary>
        ''' An exact, case-sensitive match against the names of groups already in this collection.
        ''' </summary>
        Public Function NameExists(ByVal Name As String) As Boolean
            Dim FoundDup As Boolean = False

            For Each tg As TestGroup In Me
                If Name = tg.Name Then
                    FoundDup = True
                    Exit For
                End If
            Next
            Return FoundDup
        End Function
        ''' <summary>
        ''' Appends 1, 2, 3 and so on to BaseName until the result matches no group here, with a
        ''' case-sensitive test. For example, if "Load1" exists, "Load" yields "Load2". On any
        ''' exception it shows the error dialog and returns Nothing.
        ''' </summary>
        Public Function GetUniqueName(ByVal BaseName As String) As String
            Try
                Dim Count As Integer = 0
                Dim NewName As String
Again:
                Count += 1
                NewName = BaseName & Count
                For Each TG As TestGroup In Me
                    Try
                        ' Jumping back to Again increments Count and restarts the scan over all
                        ' groups, because the next candidate must be checked against every name.
                        If TG.Name = NewName Then GoTo Again
                    Catch ex As Exception
                    End Try
                Next
                Return NewName
            Catch ex As Exception
                MeltaNex.Utils.ShowExceptionDialog(ex)
            End Try
        End Function
    End Class
    ''' <summary>
    ''' One test entry in a group. ID is the primary link to a parsed test case, and FullPath is the
    ''' fallback ShowTree uses when ID is empty.
    ''' </summary>
    <Serializable()> Public Class Test
        Public Name As String = ""
        Public FullPath As String = ""
        Public ImageIndex As Integer
        Public Threads As Integer
        Public Iterations As Integer
        Public Mode As Integer
        Public AVD As String = ""
        Public ID As String = ""
    End Class
    <Serializable()> Public Class TestCaseCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As Test
            Get
                Return CType(List(index), Test)
            End Get
            Set(ByVal Value As Test)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As Test) As Integer
            Return List.Add(item)
        End Function
    End Class
    Public Sub Clear()
        Root.Clear()
    End Sub
    Public Sub UpdateID(ByVal OldID As String, ByVal NewID As String)
        Root.UpdateID(OldID, NewID)
    End Sub
    ''' <summary>
    ''' Merging only touches Root; the run settings of Prj are not taken over.
    ''' </summary>
    Public Sub Merge(ByVal Prj As TestManager)
        If Not Prj Is Null Then
            Root.Merge(Prj.Root)
        End If
    End Sub
    ''' <summary>
    ''' The check is case-insensitive, unlike NameExists. It returns True when Node is Nothing, and
    ''' Node is used for nothing else. If an exception occurs, the error dialog is shown and the
    ''' result keeps the True set at the start.
    ''' </summary>
    Public Function IsUniqueRoot(ByVal Node As System.Windows.Forms.TreeNode, ByVal NewText As String) As Boolean
        Try
            IsUniqueRoot = True
            If Node Is Nothing Then
                IsUniqueRoot = True
                Exit Function
            End If
            For Each TG As TestGroup In Root
                If NewText.ToLower = TG.Name.ToLower Then
                    IsUniqueRoot = False
                    Exit Function
                End If
            Next
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Function
    ''' <summary>
    ''' If the requested name is taken, the suffixes 1, 2, 3 and so on are tried until one is free.
    ''' For example, "Group" with "Group" and "Group1" present becomes "Group2". After 10000 tries
    ''' the method returns without adding anything. The group is added to Root and a node is added
    ''' to the view, so both stay in the same order.
    ''' </summary>
    Public Sub AddTestGroup(ByRef tv As System.Windows.Forms.TreeView, ByVal TestGroupName As String)
        Dim Node As New System.Windows.Forms.TreeNode()
        Dim NewNodeIndex As Integer

        NewNodeIndex = 1
        Node.ImageIndex = 17
        Node.SelectedImageIndex = 17

        If IsUniqueRoot(Node, TestGroupName) Then
            Node.Text = TestGroupName
        Else
            Do
                Node.Text = TestGroupName & NewNodeIndex
                If IsUniqueRoot(Node, TestGroupName & NewNodeIndex) Then
                    Exit Do
                End If
                NewNodeIndex += 1
                If NewNodeIndex > 10000 Then
                    Exit Sub
                End If
            Loop
        End If

        Dim TG As New TestGroup
        TG.Name = Node.Text
        Me.Root.Add(TG)
        tv.Nodes.Add(Node)
    End Sub
    ''' <summary>
    ''' A group is matched by its name, case-insensitively. A confirmation is asked only when the
    ''' node has descendants. The result is True for any non-Nothing node, even when no group
    ''' matched or the user declined, and it is False after an exception.
    ''' </summary>
    Public Function DeleteTestGroup(ByVal node As System.Windows.Forms.TreeNode) As Boolean
        Try
            Dim bFoundRoot As Boolean
            Dim NodeIndex As Integer
            bFoundRoot = True


            If node Is [Null] Then
                bFoundRoot = False
            End If
            If bFoundRoot Then
                For NodeIndex = 0 To Me.Root.Count - 1
                    If Me.Root(NodeIndex).Name.ToLower = node.Text.ToLower Then
                        If node.GetNodeCount(True) > 0 Then
                            If MsgBox("Are you sure you want to permanently remove Test Group [" & node.Text & "] and all associated tests?", MsgBoxStyle.YesNo, "Remove Confirmation") = MsgBoxResult.Yes Then
                                ' The Exit For after a removal matters, because the loop's upper
                                ' bound was fixed before Root shrank.
                                Me.Root.RemoveAt(NodeIndex)
                                node.Remove()
                                Exit For
                            End If
                        Else
                            Me.Root.RemoveAt(NodeIndex)
                            node.Remove()
                            Exit For
                        End If
                    End If
                Next
            Else
                MsgBox("Please select an entry to be removed.", MsgBoxStyle.Information, "Delete Test Group")
            End If
            Return bFoundRoot
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Renames every group whose name matches exactly. No uniqueness check is made and the tree
    ''' view is not updated here.
    ''' </summary>
    Public Function RenameTestGroup(ByVal CurrentName As String, ByVal NewName As String)
        Dim Index As Integer
        For Index = 0 To Me.Root.Count - 1
            If Me.Root.Item(Index).Name = CurrentName Then
                Me.Root.Item(Index).Name = NewName
            End If
        Next

    End Function
    ''' <summary>
    ''' Rebuilds the TC list of the group whose name matches node.Text from that node's children,
    ''' taking each child's text, Tag ID and image. FullPath is not set, so ShowTree later resolves
    ''' these tests by ID. Each child's Tag must be a TestCase, or the cast fails and the exception
    ''' is swallowed, leaving the list partly rebuilt.
    ''' </summary>
    Public Sub RefreshTests(ByRef node As System.Windows.Forms.TreeNode)
        Try
            Dim tg As TestGroup
            Dim td As Test
            Dim tmpNode As System.Windows.Forms.TreeNode

            For Each tg In Root
                If tg.Name = node.Text Then
                    tg.TC.Clear()
                    For Each tmpNode In node.Nodes
                        td = New Test
                        td.Name = tmpNode.Text
                        td.ID = CType(tmpNode.Tag, RenbeTor.WSDL.TestCase).ID
                        td.ImageIndex = tmpNode.ImageIndex
                        If tmpNode.GetNodeCount(True) > 0 Then
                            Try
                                ' Index 1 is removed before index 0 so that index 0 still refers
                                ' to the first child. With only one child the first call throws,
                                ' and the catch leaves that child in place.
                                tmpNode.Nodes.RemoveAt(1)
                                tmpNode.Nodes.RemoveAt(0)
                            Catch ex As Exception
                            End Try
                        End If
                        tg.TC.Add(td)
                    Next
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears tv and rebuilds it from Root. Each test is matched to a node in tvProject by ID, or
    ''' by FullPath when ID is empty, and a test that matches nothing is not shown but stays in its
    ''' group.
    ''' </summary>
    Public Sub ShowTree(ByRef tv As System.Windows.Forms.TreeView, ByRef tvProject As System.Windows.Forms.TreeView)
        Try
            Dim TestCaseIndex, Index As Integer
            Index = 0
            tv.Nodes.Clear()
            Dim tg As TestGroup
            For Each tg In Root
                tv.Nodes.Add(tg.Name)
                tv.Nodes(Index).ImageIndex = 17
                tv.Nodes(Index).SelectedImageIndex = 17
                TestCaseIndex = 0

                Dim tc As Test, bAdd As Boolean
                For Each tc In tg.TC
                    bAdd = True
                    Dim tn As New System.Windows.Forms.TreeNode(tc.Name)

                    If tc.ID.Length = 0 Then
                        MeltaNex.Utils.GetTreeNodeTag(tvProject.Nodes, tc.FullPath, tn.Tag)
                        If Not tn.Tag Is Null Then
                            ' A test found by path gets its ID filled in here, so later refreshes
                            ' look it up by ID.
                            tc.ID = CType(tn.Tag, RenbeTor.WSDL.TestCase).ID
                        Else
                            bAdd = False
                        End If
                    Else
                        MeltaNex.Utils.GetTreeNodeTagByID(tvProject.Nodes, tc.ID, tn.Tag)
                        If tn.Tag Is Null Then
                            bAdd = False
                        End If
                    End If

                    If bAdd Then
                        tv.Nodes(Index).Nodes.Add(tn)
                        tv.Nodes(Index).Nodes(TestCaseIndex).ImageIndex = tc.ImageIndex
                        tv.Nodes(Index).Nodes(TestCaseIndex).SelectedImageIndex = tc.ImageIndex
                        ' TestCaseIndex counts only the nodes added, so it always indexes the node
                        ' just added even when some tests were skipped.
                        TestCaseIndex = TestCaseIndex + 1
                    End If
                Next
                Index += 1
            Next
            tv.ExpandAll()
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub
End Class
End Namespace

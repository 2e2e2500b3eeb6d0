Imports FentaVan.PKI

Namespace TestManager

<Serializable()> _
Partial Public Class TestManager

    ''' <summary>
    ''' The group name is the key matched against tree node text by delete, rename and refresh.
    ''' </summary>
    <Serializable()> _
    Public Class TestGroup
        Public Name As String
        Public TC As TestCaseCollection = New TestCaseCollection
    End Class

    <Serializable()> _
    Public Class TestCaseCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As Test
            Get
                Return DirectCast(List.Item(index), Test)
            End Get
            Set(ByVal value As Test)
                List.Item(index) = value
            End Set
        End Property

        Public Function Add(ByVal item As Test) As Integer
            Return List.Add(item)
        End Function
    End Class

    ''' <summary>
    ''' ID is what UpdateID matches, and Name is what RefreshTests compares against child node text.
    ''' </summary>
    <Serializable()> _
    Public Class Test
        Public Name As String
        Public FullPath As String
        Public ImageIndex As Integer
        Public Threads As Integer
        Public Iterations As Integer
        Public Mode As Integer
        Public AVD As String
        Public ID As String
    End Class

    Private Null As DBNull
    ''' <summary>
    ''' Root holds every group. Clear replaces it with an empty list.
    ''' </summary>
    Public Root As TestGroupCollection = New TestGroupCollection
    Public DurationType As String
    Public Threads As String
    Public DurationValue As String
    Public Throttle As Boolean
    Public ThrottleValue As Integer
    Public ThrottleRate As System.TimeSpan


    ''' <summary>
    ''' Resets the run settings to one thread, a duration value of 1 and "Loop" mode, and starts an
    ''' empty group list and no test lists. The throttle fields keep their values.
    ''' </summary>
    Public Sub Clear()
        Threads = "1"
        DurationValue = "1"
        DurationType = "Loop"
        Root = New TestGroupCollection
        SubComponents.Clear()
    End Sub

    Public Sub UpdateID(ByVal OldID As String, ByVal NewID As String)
        Root.UpdateID(OldID, NewID)
    End Sub

    Public Sub Merge(ByVal Prj As TestManager)
        Root.Merge(Prj.Root)
    End Sub

    ''' <summary>
    ''' An error dialog is always shown. A null Node means the project name clashes. Otherwise the
    ''' group name clashes, and the message reads Node.Parent, so that node must have a parent. The
    ''' function returns whether the dialog result was OK.
    ''' </summary>
    Public Function IsUniqueRoot(ByVal Node As TreeNode, ByVal NewText As String) As Boolean
        If Node Is Nothing Then
            Return (MsgBox("Project Name : " & NewText & vbCrLf & "is already in use. Please enter a different name and retry." & Chr(13), MsgBoxStyle.Critical) = MsgBoxResult.Ok)
        Else
            Return (MsgBox("Test Group : " & NewText & vbCrLf & "is already in use under " & Node.Parent.Text & Chr(13) & ". Please enter a different name and retry.", MsgBoxStyle.Critical) = MsgBoxResult.Ok)
        End If
    End Function

    ''' <summary>
    ''' ImageIndex 0 is the marker DeleteTestGroup uses to recognise group nodes. The name is not
    ''' checked for uniqueness here, and the new group starts with an empty TC.
    ''' </summary>
    Public Sub AddTestGroup(ByRef tv As TreeView, ByVal TestGroupName As String)
        Dim TestGroupNode As New TreeNode()
        TestGroupNode.Text = TestGroupName
        TestGroupNode.ImageIndex = 0
        tv.Nodes.Add(TestGroupNode)
        Dim TG As New TestGroup
        TG.Name = TestGroupName
        Root.Add(TG)

    End Sub

    ''' <summary>
    ''' Deletion requires the node to carry ImageIndex 0 and the user to confirm. If no group
    ''' carries the node's text, the loop ends and the function returns the default False, leaving
    ''' the node in the tree.
    ''' </summary>
    Public Function DeleteTestGroup(ByVal node As TreeNode) As Boolean

        If node.ImageIndex <> 0 Then
            MsgBox("The selected item is not a test group.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, msgBoxtitle)
            Return False
        End If

        Dim s As String = "Delete test group: " & node.Text & "?"

        If MsgBox(s, MsgBoxStyle.Information + MsgBoxStyle.YesNo, msgBoxtitle) = MsgBoxResult.No Then Return False

        Dim I As Integer
        For I = 0 To Me.Root.Count - 1
            If Root.Item(I).Name = node.Text Then
                ' Returning at once after removing keeps the index loop from running past the
                ' shortened list.
                Root.RemoveAt(I)
                node.Remove()
                Return True
            End If
        Next


    End Function

    ''' <summary>
    ''' Only the first group with CurrentName is renamed. The matching tree node's text is not
    ''' changed here.
    ''' </summary>
    Public Function RenameTestGroup(ByVal CurrentName As String, ByVal NewName As String)
        Dim TG As TestGroup
        For Each TG In Root
            If TG.Name = CurrentName Then
                TG.Name = NewName
                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' Child nodes whose text matches no test in the group with the node's name are removed;
    ''' nothing is added. Walking backwards keeps removals from shifting indexes not yet visited.
    ''' For example, with children A, B, C and tests A, C, only B is removed.
    ''' </summary>
    Public Sub RefreshTests(ByRef node As TreeNode)
        Dim TG As TestGroup
        For Each TG In Me.Root

            If node.Text = TG.Name Then

                ' Check childnodes of this group node.- remove deleted tests
                If node.GetNodeCount(False) <> 0 Then
                    Dim X As Integer = node.GetNodeCount(False) - 1
                    For X = node.GetNodeCount(False) - 1 To 0 Step -1
                        Dim s As String = CType(node.Nodes.Item(X), TreeNode).Text
                        If TG.TC.Cast(Of Test)().FirstOrDefault(Function(TT) TT.Name = s) Is Nothing Then CType(node.Nodes(X), TreeNode).Remove()
                    Next
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' One top-level node is added to tv for each group, in Root order, with the node text set to
    ''' the group name.
    ''' </summary>
    Public Sub ShowTree(ByRef tv As TreeView, ByRef tvProject As TreeView)
        If Root Is Nothing Then
            Exit Sub
        End If
        Dim TG As TestGroup

        For Each TG In Me.Root

            Dim TestGroupNode As New TreeNode()
            TestGroupNode.Text = TG.Name
            TestGroupNode.ImageIndex = 0

            tv.Nodes.Add(TestGroupNode)

            Dim TestCases As TestCaseCollection = Me.Root.Item(tv.Nodes.Count - 1).TC
        Next
    End Sub

End Class
End Namespace

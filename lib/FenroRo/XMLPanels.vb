' These are the message editor's panels: three bare containers and three list controls. Each list
' control stores what it was last given in a public field and fills a docked list from it. Once
' set, the public fields are not changed by the controls themselves. The runtime variable panel
' also builds a tree of header rows and XML.
Imports FenroRo.XMLTasks

''' <summary>Editor of an XML message.</summary>
Public Class XMLControlView
    Inherits ActiproSoftware.SyntaxEditor.SyntaxEditor
End Class

''' <summary>Holds the field controls of a message.</summary>
Public Class XMLPanelControlContainer
    Inherits Panel
End Class

''' <summary>Holds the query fields of a REST message.</summary>
Public Class XMLPanelRestQuery
    Inherits Panel
End Class

''' <summary>Lists a test case's runtime variables and the headers and XML they are taken from.</summary>
Public Class XMLPanelRuntimeVariable
    Inherits UserControl

    Public M_RuntimeVariables As New ResponseVariableCollection
    Public M_TestName As String = ""
    Private TreeSource As New TreeView With {.Dock = DockStyle.Fill}
    Private ListVariables As New ListBox With {.Dock = DockStyle.Bottom, .Height = 80, .IntegralHeight = False}

    Public Sub New()
        ' The fill-docked tree is added before the bottom-docked list. Docking handles later-added
        ' controls first, so the tree gets whatever space the list leaves.
        Controls.Add(TreeSource)
        Controls.Add(ListVariables)
    End Sub

    Public Sub UpdateControl(ByVal TestName As String, ByVal Variables As ResponseVariableCollection)
        M_TestName = TestName
        ' Nothing becomes an empty collection, so the loop below and any later reader of
        ' M_RuntimeVariables always get a collection.
        M_RuntimeVariables = If(Variables, New ResponseVariableCollection)
        ListVariables.Items.Clear()
        For Each v As ResponseVariable In M_RuntimeVariables
            ListVariables.Items.Add(v.Name)
        Next
    End Sub

    ''' <summary>Shows the header rows ("Name|Value") and the XML document.</summary>
    Public Sub UpdateSource(ByVal HeaderRows As ArrayList, ByVal XML As String)
        TreeSource.Nodes.Clear()
        Dim Headers As TreeNode = TreeSource.Nodes.Add("HTTP Headers")
        For Each Row As String In HeaderRows
            ' A limit of 2 keeps later bars in the value: "Accept|a|b" gives the name "Accept" and
            ' the value "a|b". A row without a bar gets an empty value node.
            Dim Parts() As String = Split(Row, "|", 2)
            Headers.Nodes.Add(Parts(0)).Nodes.Add(If(Parts.Length > 1, Parts(1), ""))
        Next
        ' Header nodes are always built first. Empty or whitespace-only XML leaves the tree with
        ' headers only.
        If XML Is Nothing OrElse XML.Trim.Length = 0 Then Exit Sub
        ' With XmlResolver set to Nothing, the document's external references are not fetched.
        ' LoadXml throws on malformed XML, after the header nodes are already in the tree.
        Dim Doc As New System.Xml.XmlDocument With {.XmlResolver = Nothing}
        Doc.LoadXml(XML)
        Dim Root As TreeNode = TreeSource.Nodes.Add(Doc.DocumentElement.Name)
        MeltaNex.Utils.PopulateTreeView(Doc.DocumentElement, Root)
        Root.ExpandAll()
    End Sub
End Class

''' <summary>Lists the tasks of a request or response.</summary>
Public Class XMLPanelTaskContainer
    Inherits UserControl

    Public M_Tasks As XMLTaskCollection
    Private ListTasks As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        Controls.Add(ListTasks)
    End Sub

    Public Sub UpdateControl(ByVal Tasks As XMLTaskCollection)
        M_Tasks = Tasks
        ListTasks.Items.Clear()
        ' With Nothing, the list is left empty and M_Tasks is stored as Nothing.
        If Tasks Is Nothing Then Exit Sub
        For Each t As XMLTask In Tasks
            ListTasks.Items.Add(t.Name & " " & t.Argument)
        Next
    End Sub
End Class

''' <summary>Lists the files of a batch test case.</summary>
Public Class XMLPanelBatchContainer
    Inherits UserControl

    Public M_BatchFiles As BatchFileList
    Private ListFiles As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        Controls.Add(ListFiles)
    End Sub

    Public Sub UpdateSource(ByVal Files As BatchFileList)
        M_BatchFiles = Files
        ListFiles.Items.Clear()
        If Files Is Nothing Then Exit Sub
        ' Paths are added as objects, so the list shows each one by its ToString.
        For Each f As Object In Files.Files
            ListFiles.Items.Add(f)
        Next
    End Sub
End Class

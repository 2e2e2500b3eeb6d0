Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml

''' <summary>Helpers of the simulator's project dialogs: input checks, transfer encoding, headers and the XPath tree.</summary>
Partial Public Class Utils

    ''' <summary>Names of people and companies: letters, digits, spaces and . , ' &amp; - ( ).</summary>
    Public Shared Function isValidName(ByVal Name As String) As Boolean
        Return Name IsNot Nothing AndAlso Name.Trim.Length > 0 AndAlso Regex.IsMatch(Name, "^[\p{L}\p{N} .,'&\-()]+$")
    End Function

    Public Shared Function isValidEmail(ByVal Email As String) As Boolean
        Return Email IsNot Nothing AndAlso Regex.IsMatch(Email.Trim, "^[\w.%+'\-]+@[A-Za-z0-9.\-]+\.[A-Za-z]{2,}$")
    End Function

    ''' <summary>Text as it travels in a URL or the registry: Base64 of UTF-8, URL-escaped.</summary>
    Public Shared Function EncodeTransfer(ByVal Text As String) As String
        Return Uri.EscapeDataString(Convert.ToBase64String(Encoding.UTF8.GetBytes(Text)))
    End Function

    Public Shared Function DecodeTransfer(ByVal Text As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(Uri.UnescapeDataString(Text)))
    End Function

    ''' <summary>Writes the headers as "Name: Value" lines into Text.</summary>
    Public Shared Sub SetRequestHeaders(ByVal Headers As HTTPHeaderCollection, ByRef Text As String)
        Dim sb As New StringBuilder
        If Headers IsNot Nothing Then
            For Each h As HTTPHeader In Headers
                sb.Append(h.Name & ": " & h.Value & vbCrLf)
            Next
        End If
        Text = sb.ToString
    End Sub

    ''' <summary>Fills Headers (cleared first) from "Name: Value" lines; other lines are skipped.</summary>
    Public Shared Sub GetRequestHeaders(ByRef Headers As HTTPHeaderCollection, ByVal Text As String)
        If Headers Is Nothing Then Headers = New HTTPHeaderCollection
        Headers.Clear()
        If Text Is Nothing Then Exit Sub
        For Each Line As String In Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim p As Integer = Line.IndexOf(":"c)
            If p > 0 Then Headers.Add(New HTTPHeader(Line.Substring(0, p).Trim, Line.Substring(p + 1).Trim))
        Next
    End Sub

    ''' <summary>File name of a path or URL without folder.</summary>
    Public Shared Function ExtractFilename(ByVal FullPath As String) As String
        If FullPath Is Nothing Then Return ""
        Dim p As Integer = FullPath.LastIndexOfAny(New Char() {"\"c, "/"c})
        Return FullPath.Substring(p + 1)
    End Function

    Public Shared Function GetFileContents(ByVal FilePath As String) As String
        Return File.ReadAllText(LocalPath(FilePath))
    End Function

    Public Shared Sub ShowEnterpriseUpgradeDialog(ByVal Message As String, ByVal Buttons As EnterpriseUpgrade.ShowButtonType)
        MsgBox(Message, MsgBoxStyle.Information, "Enterprise Edition")
    End Sub

    ''' <summary>Finds, depth first, the tag of the node whose full path (texts joined by "\") is FullPath.</summary>
    Public Shared Sub GetTreeNodeTag(ByVal Nodes As TreeNodeCollection, ByVal FullPath As String, ByRef Tag As Object)
        For Each n As TreeNode In Nodes
            If n.FullPath = FullPath Then Tag = n.Tag : Exit Sub
            GetTreeNodeTag(n.Nodes, FullPath, Tag)
            If Tag IsNot Nothing Then Exit Sub
        Next
    End Sub

    ''' <summary>Finds, depth first, the tag whose ID is ID (test cases in the project tree).</summary>
    Public Shared Sub GetTreeNodeTagByID(ByVal Nodes As TreeNodeCollection, ByVal ID As String, ByRef Tag As Object)
        For Each n As TreeNode In Nodes
            Try
                If n.Tag IsNot Nothing AndAlso n.Tag.ID = ID Then Tag = n.Tag : Exit Sub
            Catch ex As Exception
            End Try
            GetTreeNodeTagByID(n.Nodes, ID, Tag)
            If Tag IsNot Nothing Then Exit Sub
        Next
    End Sub

    ' The XPath tree: element and header nodes (image 0) are steps of a path "Name[i]\", where i
    ' counts the earlier siblings of the same name; value nodes (2) share their element's path,
    ' attribute nodes (1, text "name=value") add "@name". A node's capture type is the image
    ' index kept in its tag (XPathCriteriaTag), since rules overwrite the images.

    Private Shared Function CaptureTypeOf(ByVal n As TreeNode) As Integer
        Try
            Return CInt(n.Tag.ImageIndex)
        Catch ex As Exception
            Return n.ImageIndex
        End Try
    End Function

    Public Shared Function GetITreePath(ByVal Node As TreeNode) As String
        If Node Is Nothing Then Return ""
        Select Case CaptureTypeOf(Node)
            Case 2 : Return GetITreePath(Node.Parent)
            Case 1 : Return GetITreePath(Node.Parent) & "@" & ExtractXMLAttributeName(Node.Text)
        End Select
        Dim Siblings As TreeNodeCollection = If(Node.Parent Is Nothing, Node.TreeView.Nodes, Node.Parent.Nodes)
        Dim i As Integer = 0
        For Each s As TreeNode In Siblings
            If s Is Node Then Exit For
            If s.Text = Node.Text AndAlso CaptureTypeOf(s) = 0 Then i += 1
        Next
        Return GetITreePath(Node.Parent) & Node.Text & "[" & i & "]\"
    End Function

    ''' <summary>Finds the node of the path and capture type; Found tells whether there is one.</summary>
    Public Shared Sub GetIndexedTreeNode(ByVal Nodes As TreeNodeCollection, ByVal ElementPath As String, ByRef Node As TreeNode, ByVal CaptureType As Integer, ByRef Found As Boolean)
        For Each n As TreeNode In Nodes
            If CaptureTypeOf(n) = CaptureType AndAlso GetITreePath(n) = ElementPath Then
                Node = n : Found = True : Exit Sub
            End If
            GetIndexedTreeNode(n.Nodes, ElementPath, Node, CaptureType, Found)
            If Found Then Exit Sub
        Next
    End Sub

    ''' <summary>Gives the node of the path and capture type the images; returns it, or Nothing.</summary>
    Public Shared Function SetITreeImageIndex(ByVal Nodes As TreeNodeCollection, ByVal ElementPath As String, ByVal ImageIndex As Integer, ByVal SelectedImageIndex As Integer, ByVal CaptureType As Integer, ByVal Expand As Boolean) As TreeNode
        Dim n As TreeNode = Nothing, Found As Boolean = False
        GetIndexedTreeNode(Nodes, ElementPath, n, CaptureType, Found)
        If Not Found Then Return Nothing
        n.ImageIndex = ImageIndex
        n.SelectedImageIndex = SelectedImageIndex
        If Expand Then n.Expand()
        Return n
    End Function

    ''' <summary>Shows a rule (XPathCriteria) on its node: value nodes take its value, the tooltip its name and value.</summary>
    Public Shared Sub SetITreeNodeTextAndTooltip(ByVal Node As TreeNode, ByVal Criteria As Object)
        If CaptureTypeOf(Node) = 2 AndAlso Not Criteria.Exclude Then Node.Text = Criteria.Value
        Node.ToolTipText = Criteria.Name & ": " & Criteria.Value
    End Sub

    ''' <summary>Adds the attributes, child elements and texts of Element under Node.</summary>
    Public Shared Sub PopulateTreeView(ByVal Element As XmlNode, ByVal Node As TreeNode)
        If Element.Attributes IsNot Nothing Then
            For Each a As XmlAttribute In Element.Attributes
                Node.Nodes.Add(NewTreeNode(Node, a.Name & "=" & a.Value, 1, a))
            Next
        End If
        For Each c As XmlNode In Element.ChildNodes
            If c.NodeType = XmlNodeType.Element Then
                Dim n As TreeNode = NewTreeNode(Node, c.Name, 0, c)
                Node.Nodes.Add(n)
                PopulateTreeView(c, n)
            ElseIf c.NodeType = XmlNodeType.Text OrElse c.NodeType = XmlNodeType.CDATA Then
                Node.Nodes.Add(NewTreeNode(Node, c.Value, 2, c))
            End If
        Next
    End Sub

    ''' <summary>
    ''' A child's tag is of the same kind as its parent's (the panel tags the root with an
    ''' XPathCriteriaTag), made from the child's image index and XML node. Under an untagged root
    ''' every node is tagged with its XML node.
    ''' </summary>
    Private Shared Function NewTreeNode(ByVal Parent As TreeNode, ByVal Text As String, ByVal ImageIndex As Integer, ByVal Source As Object) As TreeNode
        Dim n As New TreeNode(Text, ImageIndex, ImageIndex)
        n.Tag = If(Parent.Tag Is Nothing OrElse TypeOf Parent.Tag Is XmlNode, Source, Activator.CreateInstance(Parent.Tag.GetType(), ImageIndex, Source))
        Return n
    End Function

    Public Shared Function ExtractXMLAttributeName(ByVal Text As String) As String
        Dim p As Integer = Text.IndexOf("="c)
        Return If(p < 0, Text, Text.Substring(0, p)).Trim
    End Function

    Public Shared Function ExtractXMLAttributeValue(ByVal Text As String) As String
        Dim p As Integer = Text.IndexOf("="c)
        Return If(p < 0, "", Text.Substring(p + 1)).Trim.Trim(""""c)
    End Function
End Class

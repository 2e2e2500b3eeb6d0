Option Strict On
Option Explicit On

Public Class TreeViewFunctions
    Dim globalAttributeSet As Object

    ''' <summary>
    ''' Clears the tree before parsing, so malformed XML makes LoadXml throw after the old tree is
    ''' already gone; on success the document element becomes the only root.
    ''' </summary>
    Public Sub ShowTree(ByVal XML As String, ByRef vXML As System.Windows.Forms.TreeView)
        Dim tr As System.Windows.Forms.TreeNode
        Dim xmlDoc As New System.Xml.XmlDocument
        Dim temp As System.Xml.XmlNode
        vXML.Nodes.Clear()
        ' With no resolver, external DTDs and entities referenced by the message are not fetched
        ' while loading.
        xmlDoc.XmlResolver = Nothing
        xmlDoc.LoadXml(XML)
        temp = xmlDoc.DocumentElement
        tr = vXML.Nodes.Add(temp.Name)
        AddNode(temp, tr)
    End Sub

    ' Var(XML), vxml = variables
    Private Sub AddNode(ByRef inXmlNode As System.Xml.XmlNode, ByRef inTreeNode As System.Windows.Forms.TreeNode)
        Dim xNode As System.Xml.XmlNode
        Dim tNode As System.Windows.Forms.TreeNode
        Dim nrNodes As System.Xml.XmlNodeList
        Dim Image, Expand As Boolean

        Dim x As Short

        nrNodes = inXmlNode.ChildNodes
        If (nrNodes.Count = 2) Then
            If Not nrNodes(0) Is Nothing Then
                If (nrNodes(0).Value Is Nothing) Then
                    Image = True
                    Expand = False
                Else
                    Image = False
                    Expand = False
                End If
            End If
        Else
            Image = False
            Expand = False
        End If
        For x = 0 To CShort(nrNodes.Count - 1)
            xNode = inXmlNode.ChildNodes(x)
            ' Non-text children, comments included, become child tree nodes built recursively; a
            ' text child is appended to its parent's label, so <a><b>5</b></a> shows a with child
            ' "b = 5". Attributes are not child nodes and never appear.
            If Not xNode.Name = "#text" Then
                tNode = inTreeNode.Nodes.Add(xNode.Name)

                AddNode(xNode, tNode)
            Else
                ' OuterXml gives the escaped form, so text a&b shows as a&amp;b.
                inTreeNode.Text = inTreeNode.Text + " = " + xNode.OuterXml()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the value of an attribute named exactly Id or id into the ByRef Id; if both exist,
    ''' the later one wins, and a casing such as ID leaves Id unchanged.
    ''' </summary>
    Sub AddAttributeID(ByRef inXMLNode As System.Xml.XmlNode, ByRef Id As String, ByRef SelectedNode As String, ByRef vXML As System.Windows.Forms.TreeView)

        ' Any runtime error in the scan is ignored and execution resumes at the next statement.
        On Error Resume Next
        Dim atr As System.Xml.XmlAttributeCollection
        Dim attribindex As Integer
        Dim atrname As String
        atr = inXMLNode.Attributes

        For attribindex = 0 To atr.Count - 1
            atrname = atr.Item(attribindex).Name

            If atrname = "Id" Then

                Id = atr.Item(attribindex).Value

            End If

            If atrname = "id" Then
                Id = inXMLNode.Attributes(attribindex).Value
            End If
        Next

    End Sub


End Class

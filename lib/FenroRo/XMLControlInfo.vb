Namespace XMLControls
    ''' <summary>A field control of a message: the element it edits (name, path) and its child fields.</summary>
    <Serializable()> Public Class XMLControlInfo
        Public Name As String = ""
        Public Path As String = ""
        <System.Xml.Serialization.XmlArrayItem(GetType(XMLControlInfo))> Public Controls As New ArrayList
    End Class
End Namespace

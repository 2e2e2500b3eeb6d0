''' <summary>The success criteria of a test case: rules that a response must meet.</summary>
<Serializable()> Public Class SuccessCriteria
    <System.Xml.Serialization.XmlArrayItem(GetType(String))> Public Items As New ArrayList
End Class

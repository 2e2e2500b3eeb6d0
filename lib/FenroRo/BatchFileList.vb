''' <summary>The files a batch test case sends, one path each.</summary>
<Serializable()> Public Class BatchFileList
    <System.Xml.Serialization.XmlArrayItem(GetType(String))> Public Files As New ArrayList
End Class

''' <summary>Parses XML documents of a batch run for their meaning.</summary>
Public Class SemanticXmlParser
End Class

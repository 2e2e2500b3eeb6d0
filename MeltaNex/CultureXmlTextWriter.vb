Imports System.IO
Imports System.Xml

''' <summary>An XmlTextWriter over a TextWriter, used for the output of the transforms.</summary>
Public Class CultureXmlTextWriter
    Inherits XmlTextWriter

    Public Sub New(ByVal w As TextWriter)
        MyBase.New(w)
    End Sub

End Class

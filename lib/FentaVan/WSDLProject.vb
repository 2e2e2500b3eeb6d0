Imports System.Xml

Namespace WSDL

    ''' <summary>
    ''' Reads the summary of a saved simulation project without loading the whole model.
    ''' </summary>
    Public Class WSDLProject

        Public Enum projectLoadTypes
            ProjectID = 0
            Full = 1
        End Enum

        Public Class SimulationProject
            Public wsdl_location As String = ""
            Public Version As String = ""

            ''' <summary>
            ''' Takes the project's version and the location of its first service description
            ''' (its Filename), or of its first custom XML message when it has none.
            ''' </summary>
            Public Sub New(ByVal doc As XmlDocument, ByVal LoadType As projectLoadTypes)
                Dim Root As XmlElement = doc.DocumentElement
                If Root Is Nothing Then Return
                Dim Node As XmlNode = Root.SelectSingleNode("Version")
                If Node IsNot Nothing Then Version = Node.InnerText
                Node = Root.SelectSingleNode("ProjectWSDL/WSDL/Filename")
                If Node Is Nothing Then Node = Root.SelectSingleNode("ProjectXML/CustomXML/Filename")
                If Node IsNot Nothing Then wsdl_location = Node.InnerText
            End Sub
        End Class

    End Class

End Namespace

Imports System.IO

''' <summary>
''' The file helpers of the script generator: the install folder, the template copy, the parameter file and the
''' per-line tag and number conversions.
''' </summary>
Partial Public Class HPQCScriptGenerator

    ''' <summary>
    ''' The folder the product is installed in, ending with a separator (its Scripts folder holds the templates).
    ''' </summary>
    Private Function GetInstallDir() As String
        Return Path.GetDirectoryName(GetType(HPQCScriptGenerator).Assembly.Location) & Path.DirectorySeparatorChar
    End Function

    Private Sub CopyFile(ByVal Source As String, ByVal Target As String)
        File.Copy(Source, Target, True)
    End Sub

    ''' <summary>
    ''' Reads the object repository parameters; Nothing when the file is absent or unreadable.
    ''' </summary>
    Private Function ReadXMLfile(ByVal FileName As String) As XMLFile
        If Not File.Exists(FileName) Then Return Nothing
        Try
            Using r As New StreamReader(FileName)
                Return CType(New Xml.Serialization.XmlSerializer(GetType(XMLFile)).Deserialize(r), XMLFile)
            End Using
        Catch ex As InvalidOperationException
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A template line holding the &lt;ProjectPath&gt; tag gets the project's path as the tag's text.
    ''' </summary>
    Private Function CheckSetXMLTag(ByVal Line As String) As String
        Dim i As Integer = Line.IndexOf("<ProjectPath>")
        Dim j As Integer = Line.IndexOf("</ProjectPath>")
        If i < 0 OrElse j < i Then Return Line
        Return Line.Substring(0, i + 13) & Security.SecurityElement.Escape(txProjectDirectory.Text) & Line.Substring(j)
    End Function

    ''' <summary>
    ''' The value as text, or "0" when it has none.
    ''' </summary>
    Private Function DefaultStringTo(ByVal Value As Object) As String
        If Value Is Nothing OrElse CStr(Value) = "" Then Return "0"
        Return CStr(Value)
    End Function
End Class

Imports System.IO

''' <summary>File helpers of the reports (003): writing texts, creating and copying folders, console messages.</summary>
Partial Public Class Utils

    ''' <summary>Writes Text (XML or HTML) to FilePath, replacing the file; Nothing writes an empty file.</summary>
    Public Shared Sub WriteXMLToFile(ByVal Text As String, ByVal FilePath As String)
        File.WriteAllText(LocalPath(FilePath), If(Text, ""))
    End Sub

    ''' <summary>Writes Text to FilePath; False with the reason in ErrorInfo when it fails.</summary>
    Public Shared Function SaveTextToFile(ByVal Text As String, ByVal FilePath As String, ByRef ErrorInfo As String) As Boolean
        Try
            File.WriteAllText(LocalPath(FilePath), Text)
            Return True
        Catch ex As Exception
            ErrorInfo = ex.Message
            Return False
        End Try
    End Function

    Public Shared Sub CreateDirectory(ByVal DirPath As String)
        Directory.CreateDirectory(LocalPath(DirPath))
    End Sub

    ''' <summary>Copies the files and subfolders of Source into Target, replacing files of the same name.</summary>
    Public Shared Sub CopyDirectory(ByVal Source As String, ByVal Target As String)
        Dim Src As String = LocalPath(Source), Dst As String = LocalPath(Target)
        Directory.CreateDirectory(Dst)
        For Each FileName As String In Directory.GetFiles(Src)
            File.Copy(FileName, Path.Combine(Dst, Path.GetFileName(FileName)), True)
        Next
        For Each SubDir As String In Directory.GetDirectories(Src)
            CopyDirectory(SubDir, Path.Combine(Dst, Path.GetFileName(SubDir)))
        Next
    End Sub

    Public Shared Sub WriteConsoleMessage(ByVal Message As String, ByVal IsError As Boolean)
        If IsError Then Console.Error.WriteLine(Message) Else Console.WriteLine(Message)
    End Sub
End Class

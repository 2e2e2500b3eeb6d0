Imports System.IO

''' <summary>
''' Shared helpers used across the simulator family: error dialogs, text pasting and file work.
''' </summary>
Partial Public Class Utils

    Public Shared Sub ShowExceptionDialog(ByVal ex As Exception)
        ShowExceptionDialog(ex.Message)
    End Sub

    Public Shared Sub ShowExceptionDialog(ByVal Message As String)
        MessageBox.Show(Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Puts Text into a TextBox or ComboBox (late bound): in place of the selection, or in place of
    ''' the whole text when ReplaceAll is True.
    ''' </summary>
    Public Shared Sub PasteText(ByVal Control As Object, ByVal Text As String, ByVal ReplaceAll As Boolean)
        If Control Is Nothing Then Exit Sub
        If ReplaceAll Then
            Control.Text = Text
        Else
            Control.SelectedText = Text
        End If
    End Sub

    ''' <summary>Paths written with backslashes name the same file on this system.</summary>
    Private Shared Function LocalPath(ByVal FilePath As String) As String
        If Path.DirectorySeparatorChar = "/"c Then Return FilePath.Replace("\"c, "/"c)
        Return FilePath
    End Function

    Public Shared Function FileExists(ByVal FilePath As String) As Boolean
        Return FilePath IsNot Nothing AndAlso File.Exists(LocalPath(FilePath))
    End Function

    ''' <summary>Deletes the file if it exists; True when it is gone afterwards.</summary>
    Public Shared Function FileDelete(ByVal FilePath As String) As Boolean
        Try
            If FileExists(FilePath) Then File.Delete(LocalPath(FilePath))
            Return Not FileExists(FilePath)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Copies Source over Target; False when the copy fails.</summary>
    Public Shared Function FileCopy(ByVal Source As String, ByVal Target As String) As Boolean
        Try
            File.Copy(LocalPath(Source), LocalPath(Target), True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class

Imports System.IO

''' <summary>
''' Global variables: "Name=Value" lines given directly or read from files (one path a line);
''' the variables given directly win over those of the files.
''' </summary>
Public Class ContextFunctions
    Private Shared m_Files As String = ""
    Private Shared m_Variables As String = ""

    Public Shared Sub SetGlobalVariableFile(ByVal Files As String, ByVal Variables As String)
        m_Files = If(Files, "")
        m_Variables = If(Variables, "")
    End Sub

    Public Shared Function CreateGlobalVariableHash() As Hashtable
        Dim h As New Hashtable
        For Each f As String In m_Files.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If f.Trim.Length > 0 Then AddLines(h, Utils.GetFileContents(f.Trim))
        Next
        AddLines(h, m_Variables)
        Return h
    End Function

    Private Shared Sub AddLines(ByVal h As Hashtable, ByVal Text As String)
        For Each Line As String In Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim p As Integer = Line.IndexOf("="c)
            If p > 0 Then h(Line.Substring(0, p).Trim) = Line.Substring(p + 1).Trim
        Next
    End Sub
End Class

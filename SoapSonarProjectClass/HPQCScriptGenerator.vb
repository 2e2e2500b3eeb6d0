Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

''' <summary>
''' Dialog that produces a test script by rewriting an HTML template from the install directory, and
''' writes a companion library file into the project directory.
''' </summary>
Public Class HPQCScriptGenerator
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Must be set before the form is shown; Load copies it into the read-only project path box,
    ''' and btnGenerate_Click uses it as a directory when writing the library file.
    ''' </summary>
    Public M_ProjectFilename As String

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            Dim ScriptFile As String
            Dim Template As String

            Me.SaveFileDialog.RestoreDirectory = True
            If Me.SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
                ScriptFile = SaveFileDialog.FileName
                ' The install path is joined without a separator, so it must end with a backslash;
                ' "C:\App\" yields "C:\App\Scripts\QTPComponentTestTemplate.html".
                Template = txInstallPath.Text & "Scripts\QTPComponentTestTemplate.html"

                CopyFile(Template, ScriptFile)

                ' Browse opens ScriptFile with a new StreamWriter, which overwrites the copy just
                ' made with the processed template.
                Call Browse(Template, ScriptFile)
                Call Browse(txInstallPath.Text & "Scripts\QTPComponentTestLibraray.html", _
                            txProjectDirectory.Text & "\QTPComponentTestLibraray.html")
            End If
            ' Runs even when the save dialog was cancelled, so the caller gets OK either way.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads Template line by line, passes each line through CheckSetXMLTag, copies its characters
    ''' to the output while scanning for ¦ markers, and writes each result line to ScriptFile.
    ''' </summary>
    Private Sub Browse(ByVal Template As String, ByVal ScriptFile As String)
        Dim sr As StreamReader = Nothing
        Dim sw As StreamWriter = Nothing
        Try

            sr = New StreamReader(Template)

            Dim buffer As String
            Dim w_buffer As String
            Dim i As Integer
            Dim j As Integer
            Dim x As Integer

            Dim p_buffer As String
            Dim p_len As Integer
            Dim outstr As String
            Dim caption As String = ""
            Dim ObjectrepositoryParameters As XMLFile
            Dim paramLength As Integer
            Dim CodeDataObjectItem As String
            Dim switch As String

            sw = New StreamWriter(ScriptFile)

            buffer = sr.ReadLine()
            While buffer IsNot Nothing
                buffer = CheckSetXMLTag(buffer)
                w_buffer = ""
                ' i marks the 0-based start of the text not yet copied and j the scan position;
                ' Mid is 1-based, hence the +1 offsets.
                i = 0
                For j = 0 To Len(buffer) - 1

                    ' did we hit a key char?
                    If Mid(buffer, i + 1, 1) = "¦" Or (j >= i And Mid(buffer, j + 1, 1) = vbLf) Then

                        ' append some string?
                        If j > i Then
                            CodeDataObjectItem = Mid(buffer, i + 1, j - i)
                            w_buffer = w_buffer & CodeDataObjectItem
                            i = j
                        End If

                        If Mid(buffer, i + 1, 1) = "¦" Then
                            p_buffer = ""
                            p_len = 0

                            paramLength = Len(p_buffer)
                            caption = ""
                            If paramLength >= 0 Then
                                ' The relative path resolves against the process's current
                                ' directory, and the file is read again for every marker.
                                ObjectrepositoryParameters = ReadXMLfile("config\ObjectRepositoryParameters.xml")
                                If Not ObjectrepositoryParameters Is Nothing Then
                                    switch = Strings.Left(p_buffer, 1)

                                    Select Case switch
                                        Case "MAXStringObjectCount"
                                            caption = ObjectrepositoryParameters.MAXStringObjectCount
                                        Case "MAXDataObjectCount"
                                            caption = ObjectrepositoryParameters.MAXDataObjectCount
                                        Case "$"
                                            caption = "$"
                                        Case "C"
                                            caption = "C"
                                        Case "M"
                                            caption = "M"
                                        Case "n"
                                            caption = "n"
                                        Case "c"
                                            caption = "c"
                                        Case "m"
                                            caption = "m"
                                        Case "t"
                                            caption = "t"
                                        Case "T"
                                            caption = "T"
                                    End Select
                                End If
                            End If


                            i = i + CInt(DefaultStringTo(p_len))
                            For x = 1 To paramLength
                                w_buffer = w_buffer & CodeDataObjectItem
                            Next x
                        End If
                    End If
                    ' For a line "ab" with no markers, j = 0 appends "a" and j = 1 appends "b",
                    ' advancing i to 2.
                    i = i + 1
                    If i > j Then
                        w_buffer = w_buffer & Mid(buffer, i, 1)
                    End If


                Next j
                ' After the loop j equals Len(buffer), so this appends whatever remains from i; in
                ' the "ab" example i = j = 2 and it appends nothing.
                If j >= i Then
                    w_buffer = w_buffer & Mid(buffer, i + 1, j - i)
                End If

                ' ReadLine strips the original line ending, so every output line ends in CRLF
                ' regardless of the template's.
                w_buffer = w_buffer & vbCrLf ' add cr to the end of the buffer
                sw.Write(w_buffer)
                buffer = sr.ReadLine()
            End While
            sr.Close()
            sw.Close()
        Catch ex As Exception
            Throw
        Finally
            If sr IsNot Nothing Then sr.Close()
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub

    Private Sub HPQCScriptGenerator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' txInstallPath feeds the template paths built in btnGenerate_Click.
        txInstallPath.Text = GetInstallDir()
        txProjectDirectory.Text = M_ProjectFilename
    End Sub
End Class

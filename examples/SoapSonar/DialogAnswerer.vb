''' <summary>
''' Plays the user at the modal dialogs the example opens: prints each dialog's texts and presses the next queued
''' answer (a button text, or "file:PATH" to name a file in a save dialog).
''' </summary>
Public Class DialogAnswerer
    Public ReadOnly Answers As New Queue(Of String)
    Private ReadOnly m_Timer As New Timer With {.Interval = 300}
    Private ReadOnly m_Known As New List(Of Form)

    Public Sub New(ByVal ParamArray KnownForms As Form())
        m_Known.AddRange(KnownForms)
        AddHandler m_Timer.Tick, AddressOf Tick
        m_Timer.Start()
    End Sub

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        Dim list As New List(Of Control)
        For Each child As Control In c.Controls
            list.Add(child)
            list.AddRange(All(child))
        Next
        Return list
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If m_Known.Contains(f) OrElse Not f.Visible OrElse Not f.Modal OrElse Answers.Count = 0 Then Continue For
            Dim answer As String = Answers.Dequeue()
            Dim controls = All(f)
            Console.WriteLine("Dialog [" & f.Text & "]: " & String.Join(" | ", controls.OfType(Of Label)().Select(Function(l) l.Text).Where(Function(t) t <> "")) & " -> " & answer)
            If answer.StartsWith("file:") Then
                controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.Visible).Text = answer.Substring(5)
                answer = "Save"
            End If
            controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
            Return
        Next
    End Sub
End Class

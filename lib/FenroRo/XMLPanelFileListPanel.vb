''' <summary>A list of files: a click on one raises LinkClicked with its path, Delete raises DeleteClicked.</summary>
Public Class XMLPanelFileListPanel
    Inherits UserControl

    Public Event LinkClicked(ByVal ItemValue As String)
    Public Event DeleteClicked(ByVal ItemValue As String)

    Private WithEvents Files As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        Controls.Add(Files)
    End Sub

    ''' <summary>Shows the given files, by name; their paths are what the events pass.</summary>
    Public Sub UpdateSource(ByVal Paths() As String)
        Files.Items.Clear()
        For Each Path As String In Paths
            Files.Items.Add(New FileItem With {.Path = Path})
        Next
    End Sub

    Private Sub Files_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Files.Click
        If Not Files.SelectedItem Is Nothing Then RaiseEvent LinkClicked(CType(Files.SelectedItem, FileItem).Path)
    End Sub

    Private Sub Files_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Files.KeyDown
        If e.KeyCode = Keys.Delete AndAlso Not Files.SelectedItem Is Nothing Then RaiseEvent DeleteClicked(CType(Files.SelectedItem, FileItem).Path)
    End Sub

    Private Class FileItem
        Public Path As String
        Public Overrides Function ToString() As String
            Return IO.Path.GetFileName(Path)
        End Function
    End Class
End Class

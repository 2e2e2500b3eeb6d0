''' <summary>A list of files; it raises the link and delete clicks its host handles.</summary>
Public Class XMLPanelFileListPanel
    Inherits UserControl

    Public Event LinkClicked(ByVal ItemValue As String)
    Public Event DeleteClicked(ByVal ItemValue As String)
End Class

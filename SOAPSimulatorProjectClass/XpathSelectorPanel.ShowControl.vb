Partial Public Class XpathSelectorPanel

    ''' <summary>Brings the XPath rule panel into view: it and the panels holding it are shown and it is put in front.</summary>
    Public Sub ShowControl()
        Dim Ctl As Control = Me
        While Not Ctl Is Nothing
            Ctl.Visible = True
            Ctl = Ctl.Parent
        End While
        BringToFront()
    End Sub

End Class

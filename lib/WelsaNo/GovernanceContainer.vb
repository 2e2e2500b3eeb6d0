''' <summary>Shows a test case's success criteria, one row per rule.</summary>
Public Class GovernanceContainer
    Inherits UserControl

    Public M_SC As SuccessCriteria
    Private WithEvents ListRules As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        Controls.Add(ListRules)
    End Sub

    Public Sub PopulatePanel()
        ' Clearing first makes each call replace the rows rather than add to them; when M_SC is
        ' Nothing the list stays empty.
        ListRules.Items.Clear()
        If M_SC Is Nothing Then Exit Sub
        For Each Rule As Object In M_SC.Items
            ListRules.Items.Add(Rule)
        Next
    End Sub
End Class

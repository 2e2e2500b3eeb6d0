''' <summary>
''' Turns clicks on the link labels and their icons into a single Navigate event, so the host alone
''' decides what each section shows.
''' </summary>
Public Class ProjectWSDLMainNavigateOptions

    ''' <summary>
    ''' DataSources is the value raised by the network listeners link and icon, and EditWSDLComments
    ''' by the comments link.
    ''' </summary>
    Enum ProjectWSDLMainNavidateEnum
        Policy
        DataSources
        Documents
        UpgradeWSDL
        EditWSDLComments
        ScoreCard
        Preferences
    End Enum
    ''' <summary>
    ''' Never assigned, so it always holds Nothing, and the IsNot test in SetTooltips works as a
    ''' plain null check.
    ''' </summary>
    Private Null As DBNull
    Public Event Navigate(ByVal Section As ProjectWSDLMainNavidateEnum)

    ''' <summary>
    ''' Only the icons get tooltips; the labels and the scorecard and preferences icons get none.
    ''' Any exception is swallowed, so a failure partway, say in Policy.GetTooltip, leaves the title
    ''' set and the later tooltips unchanged.
    ''' </summary>
    Public Sub SetTooltips(ByVal WSDLRef As RenbeTor.WSDL)
        Try
            If WSDLRef IsNot Null Then
                Me.lbWSDLTitle.Text = WSDLRef.GetDisplayName()

                ToolTip1.SetToolTip(pbPolicy, "Current Policy: " & ControlChars.NewLine & ControlChars.NewLine & WSDLRef.Policy.GetTooltip())
                ToolTip1.SetToolTip(pbNetworkListeners, "Current Network Listeners: " & ControlChars.NewLine & ControlChars.NewLine & WSDLRef.ServerListeners.GetTooltipText())
                ToolTip1.SetToolTip(pbDocuments, "Current Documents: " & ControlChars.NewLine & ControlChars.NewLine & WSDLRef.GetDocumentsTooltip())

                ' The upgrade icon reuses the documents tooltip text.
                ToolTip1.SetToolTip(pbUpgradeWSDL, "Current Documents: " & ControlChars.NewLine & ControlChars.NewLine & WSDLRef.GetDocumentsTooltip())

                ' The comment text is appended as is, so an empty comment leaves only the heading
                ' and blank lines.
                ToolTip1.SetToolTip(pbComments, "Current Comments: " & ControlChars.NewLine & ControlChars.NewLine & WSDLRef.Comment)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all seven link labels; the cast holds because only Label controls are
    ''' wired here.
    ''' </summary>
    Private Sub lbPolicy_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbUpgradeWSDL.MouseEnter, lbComments.MouseEnter, lbDocuments.MouseEnter, lbDataSources.MouseEnter, lbPolicy.MouseEnter, lbScoreCard.MouseEnter, lbPreferences.MouseEnter

        CType(sender, Label).ForeColor = System.Drawing.Color.RoyalBlue
    End Sub

    ''' <summary>
    ''' Restores Black, the colour the control sets, so hover never leaves a label highlighted.
    ''' </summary>
    Private Sub lbComments_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbUpgradeWSDL.MouseLeave, lbComments.MouseLeave, lbDocuments.MouseLeave, lbDataSources.MouseLeave, lbPolicy.MouseLeave, lbScoreCard.MouseLeave, lbPreferences.MouseLeave
        CType(sender, Label).ForeColor = System.Drawing.Color.Black
    End Sub

    ''' <summary>
    ''' Each click handler is wired to both the icon and its label, so either raises Navigate once
    ''' with the same section.
    ''' </summary>
    Private Sub lbPolicy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPolicy.Click, lbPolicy.Click
        RaiseEvent Navigate(ProjectWSDLMainNavidateEnum.Policy)
    End Sub

    Private Sub lbDataSources_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNetworkListeners.Click, lbDataSources.Click
        RaiseEvent Navigate(ProjectWSDLMainNavidateEnum.DataSources)
    End Sub

    Private Sub lbDocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDocuments.Click, lbDocuments.Click
        RaiseEvent Navigate(ProjectWSDLMainNavidateEnum.Documents)
    End Sub

    Private Sub lbUpgradeWSDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbUpgradeWSDL.Click, lbUpgradeWSDL.Click
        RaiseEvent Navigate(ProjectWSDLMainNavidateEnum.UpgradeWSDL)
    End Sub

    Private Sub lbComments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbComments.Click, lbComments.Click
        RaiseEvent Navigate(ProjectWSDLMainNavidateEnum.EditWSDLComments)
    End Sub

    Private Sub lbScoreCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbScoreCard.Click, lbScoreCard.Click
        RaiseEvent Navigate(ProjectWSDLMainNavidateEnum.ScoreCard)
    End Sub


    Private Sub lbPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPreferences.Click, lbPreferences.Click
        RaiseEvent Navigate(ProjectWSDLMainNavidateEnum.Preferences)
    End Sub
End Class

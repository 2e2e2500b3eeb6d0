Public Class ProjectXMLMainNavigateOptions

  ''' <summary>
  ''' Never assigned, so it holds Nothing, and comparing GroupRef against it amounts to a Nothing
  ''' check.
  ''' </summary>
  Private Null As System.DBNull

#Region " Navigate Event "
  ''' <summary>
  ''' Raised by the click handlers below, and the host listens for it to choose which editor section
  ''' to open.
  ''' </summary>
  Public Event Navigate(ByVal Section As ProjectXMLMainNavidateEnum)

  Public Enum ProjectXMLMainNavidateEnum
    Policy
    DataSources
    Documents
    UpgradeWSDL
    EditXMLComments
    ScoreCard
    Preferences
  End Enum
#End Region

#Region " Make Tooltips "


  ''' <summary>
  ''' Fills the project title and the icon tooltips from GroupRef. The text is built once per call,
  ''' so call it again after settings change.
  ''' </summary>
  Public Sub SetTooltips(ByVal GroupRef As RenbeTor.CustomXML)
    ' Any exception is swallowed. Because the assignments run in order, a failure in the Policy
    ' tooltip, for example, leaves the new title in place but the older tooltips unchanged.
    Try
      If GroupRef Is Null Then
        Exit Sub
      End If

      Me.lbWSDLTitle.Text = GroupRef.Name
      Me.ToolTip1.SetToolTip(Me.pbPolicy, "Current Policy: " & vbCrLf & vbCrLf & GroupRef.Policy.GetTooltip)
      Me.ToolTip1.SetToolTip(Me.pbNetworkListeners, "Current Network Listeners: " & vbCrLf & vbCrLf & GroupRef.ServerListeners.GetTooltipText)
      Me.ToolTip1.SetToolTip(Me.pbDocuments, "Current Documents: " & vbCrLf & vbCrLf & GroupRef.GetDocumentsTooltip)
      Me.ToolTip1.SetToolTip(Me.pbComments, "Current Comments: " & vbCrLf & vbCrLf & GroupRef.Comment)

    Catch Ex As Exception

    End Try
  End Sub


#End Region

#Region " Format UI "

  ''' <summary>
  ''' Shared hover handler for the five link labels. Only labels are wired here, so the DirectCast
  ''' always holds.
  ''' </summary>
  Private Sub lbPolicy_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbPreferences.MouseEnter, lbPolicy.MouseEnter, lbDataSources.MouseEnter, lbDocuments.MouseEnter, lbComments.MouseEnter
    DirectCast(sender, Label).ForeColor = Color.RoyalBlue
  End Sub

  ''' <summary>
  ''' Restores black, the control's designer ForeColor.
  ''' </summary>
  Private Sub lbComments_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbPreferences.MouseLeave, lbPolicy.MouseLeave, lbDataSources.MouseLeave, lbDocuments.MouseLeave, lbComments.MouseLeave
    DirectCast(sender, Label).ForeColor = Color.Black
  End Sub

#End Region

  ''' <summary>
  ''' The label and its icon are wired to the same handler, so clicking either raises the same
  ''' section.
  ''' </summary>
  Private Sub lbPolicy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbPolicy.Click, pbPolicy.Click
    RaiseEvent Navigate(ProjectXMLMainNavidateEnum.Policy)
  End Sub

  ''' <summary>
  ''' The network listeners link reports the DataSources section.
  ''' </summary>
  Private Sub lbDataSources_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbDataSources.Click, pbNetworkListeners.Click
    RaiseEvent Navigate(ProjectXMLMainNavidateEnum.DataSources)
  End Sub

  Private Sub lbDocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbDocuments.Click, pbDocuments.Click
    RaiseEvent Navigate(ProjectXMLMainNavidateEnum.Documents)
  End Sub

  Private Sub lbComments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbComments.Click, pbComments.Click
    RaiseEvent Navigate(ProjectXMLMainNavidateEnum.EditXMLComments)
  End Sub

  Private Sub lbPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbPreferences.Click, pbPreferences.Click
    RaiseEvent Navigate(ProjectXMLMainNavidateEnum.Preferences)
  End Sub
End Class

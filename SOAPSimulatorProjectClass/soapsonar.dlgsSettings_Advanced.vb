''' <summary>
''' Ends this optimization dialog with OK or Cancel just as the auto-populate dialog does; the depth
''' and recursion boxes, preset to 5 and 0, are never read here.
''' </summary>
Public Class SoapSonarSettingsOptimizations

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Fires on each edit of the recursion limit text but does nothing, so the text is neither
    ''' checked nor changed.
    ''' </summary>
    Private Sub txElementRecursion_TextChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txElementRecursion.TextChanged

    End Sub
End Class

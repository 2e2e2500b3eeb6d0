''' <summary>
''' Ends the dialog from its Ok and Cancel buttons, each setting DialogResult before closing so the
''' caller of ShowDialog learns which one was pressed.
''' </summary>
Public Class SoapSonarSettingsAutopopulate

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

Partial Public Class Activation

    ''' <summary>
    ''' In licence-key mode the Activate button, disabled by lbActivate_LinkClicked, is usable once a key is typed.
    ''' </summary>
    Private Sub txCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txCode.TextChanged
        btnGetActivation.Enabled = txCode.Text.Trim.Length > 0
    End Sub
End Class

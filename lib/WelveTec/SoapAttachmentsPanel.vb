''' <summary>Lists the SOAP attachments of a message.</summary>
Public Class SoapAttachmentsPanel
    Inherits UserControl

    Private ListAttachments As New ListView With {.Dock = DockStyle.Fill, .View = View.Details}

    Public Sub New()
        ' Columns only show in the Details view set above; the widths are in pixels.
        ListAttachments.Columns.Add("Attachment", 200)
        ListAttachments.Columns.Add("Content Type", 150)
        Controls.Add(ListAttachments)
    End Sub
End Class

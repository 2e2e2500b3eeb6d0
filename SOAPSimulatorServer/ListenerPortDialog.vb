Imports FentaVan.Utils
''' <summary>
''' Fills PanelFill with one ConfigurePort row per PortHash value on load, each given the local IP
''' and marked not available until tested. PortHash must be set before the form is shown, since Load
''' reads its Values at once.
''' </summary>
Public Class ListenerPortDialog
    Inherits System.Windows.Forms.Form
    Public IP As String
    Private m_Available As Boolean

    Public PortHash As Hashtable

    Private Sub ListenerPortDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim localIP As String = Utilities.IPUtils.GetIP
        Me.IP = localIP

        PanelFill.Controls.Clear()
        Dim port As ConfigurePort
        Dim obj As Object

        Dim co As System.Collections.ICollection = PortHash.Values

        For Each obj In co
            port = New ConfigurePort
            port.IP = localIP
            port.Port = obj
            port.txPort.Text = obj
            port.Available = False
            ' Rows stack by their own height: at the designer height of 35, the third row (i = 2)
            ' sits at Top 70.
            port.Top = (i * port.Height)

            PanelFill.Controls.Add(port)
            i = i + 1
        Next obj
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim port As ConfigurePort
        Dim avail As Boolean

        For Each ctl As Control In PanelFill.Controls
            ' Every child of PanelFill is cast to ConfigurePort, so any other control added to the
            ' panel would throw here.
            port = CType(ctl, ConfigurePort)

            ' check for available port
            avail = port.Available
        Next ctl

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()

    End Sub
End Class

Public Class MPItemPanel

    ''' <summary>
    ''' Never assigned in this class, so it stays Nothing; SetPanelText compares against it as a
    ''' Nothing test.
    ''' </summary>
    Dim Null As DBNull
    ''' <summary>
    ''' Late-bound object set only by UpdateSource; SaveValues calls into it, so UpdateSource must
    ''' run first or SaveValues fails on Nothing.
    ''' </summary>
    Dim m_ADSForm As Object
    Dim IsSimulator As Boolean = False
    Dim m_Initializing As Boolean = True
    Dim m_Active As Boolean = False
    Dim m_ToolTip As ToolTip
    Dim m_ImageList As ImageList
    Dim m_ActiveTextControl As Object

    Public Enum MPItemPanelActions
        Edit = 0
        Delete = 1
        MoveUp = 2
        MoveDown = 3
    End Enum

    ''' <summary>
    ''' The entry this row shows and passes back with every ActionInitiated event.
    ''' </summary>
    Public M_Item As MessageProviderProperties
    ''' <summary>
    ''' Delete goes through this event, not ActionInitiated with MPItemPanelActions.Delete.
    ''' </summary>
    Public Event DeleteRequest(ByVal Sender As Object)
    Public Event ActionInitiated(ByVal Sender As Object, ByVal Item As MessageProviderProperties, ByVal Action As MPItemPanelActions)
    Public Event ItemChanged()

    Public Sub New(ByRef Item As MessageProviderProperties, ByRef Group As MessageProviderPropertiesCollection, ByRef IL As ImageList, ByRef TipCtl As ToolTip, ByVal InputSource As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        m_Initializing = True
        ' Any exception from SetPanelText is swallowed, so a bad item still yields a row showing
        ' the designer's placeholder text.
        Try
            M_Item = Item
            SetPanelText()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SetPanelText(Optional DisplayName As String = "")
        ' An empty or Nothing DisplayName falls back to the item's own display name.
        If DisplayName IsNot Null AndAlso DisplayName.Length > 0 Then
            Me.lbName.Text = DisplayName
        Else
            Me.lbName.Text = M_Item.GetDisplayName()
        End If
        ' The name and details labels share one tooltip: the item's tooltip, a blank line, then
        ' the edit hint.
        Dim tt As String = M_Item.GetTooltip() & vbCrLf & vbCrLf & "(click to edit settings)"
        ToolTip1.SetToolTip(Me.lbName, tt)

        'Details Label
        Me.lbDetails.Text = M_Item.GetDisplayDetails()
        ToolTip1.SetToolTip(Me.lbDetails, tt)
    End Sub


    Public Sub UpdateSource(ByRef ADSItem As Object, ByVal IsSimulator As Boolean)
        ' Members on ADSItem are resolved at run time; a failure partway leaves the labels partly
        ' updated, with no error raised.
        Try
            m_ADSForm = ADSItem
            lbName.Text = ADSItem.Name
            Dim tt As String = ADSItem.GetTooltip & vbCrLf & vbCrLf & "(click to edit settings)"
            ToolTip1.SetToolTip(Me.lbName, tt)

            'Details Label
            lbDetails.Text = ADSItem.GetDisplayDetails()
            ToolTip1.SetToolTip(Me.lbDetails, tt)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SaveValues()
        m_ADSForm.SaveValues()
    End Sub

    Public Sub ItemChangedHandler()
        ' Lets outside code raise ItemChanged through this row.
        RaiseEvent ItemChanged()
    End Sub

    Private Sub MIEditSettings_Click(sender As System.Object, e As System.EventArgs) Handles MIEditSettings.Click
        RaiseEvent ActionInitiated(Me, M_Item, MPItemPanelActions.Edit)
    End Sub

    Private Sub MIMoveUp_Click(sender As System.Object, e As System.EventArgs) Handles MIMoveUp.Click
        RaiseEvent ActionInitiated(Me, M_Item, MPItemPanelActions.MoveUp)
    End Sub

    Private Sub MIMoveDown_Click(sender As System.Object, e As System.EventArgs) Handles MIMoveDown.Click
        RaiseEvent ActionInitiated(Me, M_Item, MPItemPanelActions.MoveDown)
    End Sub

    Private Sub MIDelete_Click(sender As System.Object, e As System.EventArgs) Handles MIDelete.Click
        RaiseEvent DeleteRequest(Me)
    End Sub

    ''' <summary>
    ''' Clicking the name does the same as the Edit Settings menu item.
    ''' </summary>
    Private Sub lbName_Click(sender As System.Object, e As System.EventArgs) Handles lbName.Click
        RaiseEvent ActionInitiated(Me, M_Item, MPItemPanelActions.Edit)
    End Sub

    Private Sub lbName_MouseEnter(sender As Object, e As System.EventArgs) Handles lbName.MouseEnter
        lbName.ForeColor = Color.DarkOrange
    End Sub

    Private Sub lbName_MouseLeave(sender As Object, e As System.EventArgs) Handles lbName.MouseLeave
        ' Restores the designer's starting colour.
        lbName.ForeColor = Color.MidnightBlue
    End Sub

    Private Sub pbAction_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pbAction.MouseDown
        ' A left click opens the menu at the click point relative to the icon: a click at (5, 8)
        ' opens it 5 px right and 8 px down from the icon's corner. A right click uses the
        ' ContextMenuStrip set in the designer.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim pt As New Point(e.X, e.Y)
            Me.MenuActions.Show(sender, pt)
        End If
    End Sub

    Private Sub MICopyName_Click(sender As Object, e As EventArgs) Handles MICopyName.Click
        ' Clipboard errors, such as another process holding the clipboard or empty text, are
        ' ignored.
        Try
            Clipboard.SetText(Me.lbName.Text)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Load does nothing; all setup happens in the constructor.
    ''' </summary>
    Private Sub MPItemPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class

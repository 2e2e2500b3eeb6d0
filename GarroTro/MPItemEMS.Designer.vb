Partial Class MPItemEMS
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelSettings As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txAlias As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPersistence As System.Windows.Forms.ComboBox
    Friend WithEvents cxUseCorrelationId As System.Windows.Forms.CheckBox
    Friend WithEvents cxUseMsgExpiry As System.Windows.Forms.CheckBox
    Friend WithEvents txMsgExpiry As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txReadTimeout As System.Windows.Forms.TextBox
    Friend WithEvents LabelQueue As System.Windows.Forms.Label
    Friend WithEvents txEmsPutQueueName As System.Windows.Forms.TextBox
    Friend WithEvents txEmsGetQueueName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbMsgFormat As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnCopytoClipboard As System.Windows.Forms.Button
    Friend WithEvents cbGetQueueEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txMqPassword As System.Windows.Forms.TextBox
    Friend WithEvents txMqUser As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txMqPort As System.Windows.Forms.TextBox
    Friend WithEvents txMqHostName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbPort As System.Windows.Forms.Label
    Friend WithEvents cbMsgTracing As System.Windows.Forms.CheckBox
    Friend WithEvents lbTask As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OptionsMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuMoveUp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuMoveDown As System.Windows.Forms.MenuItem
    Friend WithEvents MenuRemove As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewSample As System.Windows.Forms.MenuItem
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MPItemEMS))
        Me.lbTask = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnCopytoClipboard = New System.Windows.Forms.Button
        Me.cbGetQueueEnabled = New System.Windows.Forms.CheckBox
        Me.OptionsMenu = New System.Windows.Forms.ContextMenu
        Me.MenuMoveUp = New System.Windows.Forms.MenuItem
        Me.MenuMoveDown = New System.Windows.Forms.MenuItem
        Me.MenuRemove = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewSample = New System.Windows.Forms.MenuItem
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog
        Me.PanelSettings = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txMqPassword = New System.Windows.Forms.TextBox
        Me.txMqUser = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txAlias = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txMqPort = New System.Windows.Forms.TextBox
        Me.txMqHostName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbPort = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txReadTimeout = New System.Windows.Forms.TextBox
        Me.LabelQueue = New System.Windows.Forms.Label
        Me.txEmsPutQueueName = New System.Windows.Forms.TextBox
        Me.txEmsGetQueueName = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbMsgFormat = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbPersistence = New System.Windows.Forms.ComboBox
        Me.cxUseCorrelationId = New System.Windows.Forms.CheckBox
        Me.cxUseMsgExpiry = New System.Windows.Forms.CheckBox
        Me.txMsgExpiry = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.cbMsgTracing = New System.Windows.Forms.CheckBox
        Me.PanelSettings.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbTask
        '
        Me.lbTask.AutoSize = True
        Me.lbTask.BackColor = System.Drawing.Color.Transparent
        Me.lbTask.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbTask.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTask.ForeColor = System.Drawing.Color.Black
        Me.lbTask.Location = New System.Drawing.Point(3, 4)
        Me.lbTask.Name = "lbTask"
        Me.lbTask.Size = New System.Drawing.Size(229, 17)
        Me.lbTask.TabIndex = 6
        Me.lbTask.Text = "Native Ems Connection Settings"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(545, 458)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(103, 26)
        Me.btnSave.TabIndex = 108
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "Export Settings "
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save Settings to File")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoad.Image = CType(resources.GetObject("btnLoad.Image"), System.Drawing.Image)
        Me.btnLoad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLoad.Location = New System.Drawing.Point(648, 458)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Padding = New System.Windows.Forms.Padding(2)
        Me.btnLoad.Size = New System.Drawing.Size(105, 26)
        Me.btnLoad.TabIndex = 109
        Me.btnLoad.TabStop = False
        Me.btnLoad.Text = "Import Settings"
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnLoad, "Load Settings from File")
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnCopytoClipboard
        '
        Me.btnCopytoClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopytoClipboard.ForeColor = System.Drawing.Color.Transparent
        Me.btnCopytoClipboard.Image = CType(resources.GetObject("btnCopytoClipboard.Image"), System.Drawing.Image)
        Me.btnCopytoClipboard.Location = New System.Drawing.Point(742, 4)
        Me.btnCopytoClipboard.Name = "btnCopytoClipboard"
        Me.btnCopytoClipboard.Size = New System.Drawing.Size(30, 30)
        Me.btnCopytoClipboard.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.btnCopytoClipboard, "Copy Policy Name to Clipboard")
        Me.btnCopytoClipboard.UseVisualStyleBackColor = True
        '
        'cbGetQueueEnabled
        '
        Me.cbGetQueueEnabled.AutoSize = True
        Me.cbGetQueueEnabled.Checked = True
        Me.cbGetQueueEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGetQueueEnabled.Location = New System.Drawing.Point(31, 84)
        Me.cbGetQueueEnabled.Name = "cbGetQueueEnabled"
        Me.cbGetQueueEnabled.Size = New System.Drawing.Size(104, 17)
        Me.cbGetQueueEnabled.TabIndex = 98
        Me.cbGetQueueEnabled.Text = "Receive Queue:"
        Me.ToolTip1.SetToolTip(Me.cbGetQueueEnabled, "Will read message from selected Queue when checked.  Otherwise, Read Queue is dis" & _
                "abled.")
        Me.cbGetQueueEnabled.UseVisualStyleBackColor = True
        '
        'OptionsMenu
        '
        Me.OptionsMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuMoveUp, Me.MenuMoveDown, Me.MenuRemove, Me.MenuItem1, Me.ViewSample})
        '
        'MenuMoveUp
        '
        Me.MenuMoveUp.Index = 0
        Me.MenuMoveUp.Text = "Move Up"
        '
        'MenuMoveDown
        '
        Me.MenuMoveDown.Index = 1
        Me.MenuMoveDown.Text = "Move Down"
        '
        'MenuRemove
        '
        Me.MenuRemove.Index = 2
        Me.MenuRemove.Text = "Remove"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'ViewSample
        '
        Me.ViewSample.Index = 4
        Me.ViewSample.Text = "View Data"
        '
        'PanelSettings
        '
        Me.PanelSettings.AutoScroll = True
        Me.PanelSettings.Controls.Add(Me.GroupBox2)
        Me.PanelSettings.Controls.Add(Me.btnCopytoClipboard)
        Me.PanelSettings.Controls.Add(Me.btnLoad)
        Me.PanelSettings.Controls.Add(Me.btnSave)
        Me.PanelSettings.Controls.Add(Me.txAlias)
        Me.PanelSettings.Controls.Add(Me.GroupBox1)
        Me.PanelSettings.Controls.Add(Me.GroupBox3)
        Me.PanelSettings.Controls.Add(Me.Label7)
        Me.PanelSettings.Location = New System.Drawing.Point(35, 26)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(791, 488)
        Me.PanelSettings.TabIndex = 104
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txMqPassword)
        Me.GroupBox2.Controls.Add(Me.txMqUser)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(734, 81)
        Me.GroupBox2.TabIndex = 114
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Credentials"
        '
        'txMqPassword
        '
        Me.txMqPassword.AccessibleDescription = ""
        Me.txMqPassword.AccessibleName = ""
        Me.txMqPassword.BackColor = System.Drawing.Color.White
        Me.txMqPassword.ForeColor = System.Drawing.Color.Black
        Me.txMqPassword.Location = New System.Drawing.Point(140, 46)
        Me.txMqPassword.Name = "txMqPassword"
        Me.txMqPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txMqPassword.Size = New System.Drawing.Size(564, 20)
        Me.txMqPassword.TabIndex = 35
        Me.txMqPassword.Text = "password"
        '
        'txMqUser
        '
        Me.txMqUser.AccessibleDescription = ""
        Me.txMqUser.AccessibleName = ""
        Me.txMqUser.BackColor = System.Drawing.Color.White
        Me.txMqUser.ForeColor = System.Drawing.Color.Black
        Me.txMqUser.Location = New System.Drawing.Point(140, 19)
        Me.txMqUser.Name = "txMqUser"
        Me.txMqUser.Size = New System.Drawing.Size(564, 20)
        Me.txMqUser.TabIndex = 30
        Me.txMqUser.Text = "user"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = "Queue Manager label"
        Me.Label5.AccessibleName = "Queue Manager label"
        Me.Label5.Location = New System.Drawing.Point(22, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Username"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = "Queue Manager label"
        Me.Label6.AccessibleName = "Queue Manager label"
        Me.Label6.Location = New System.Drawing.Point(22, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 20)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "Password"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txAlias
        '
        Me.txAlias.AccessibleDescription = ""
        Me.txAlias.AccessibleName = ""
        Me.txAlias.Location = New System.Drawing.Point(104, 9)
        Me.txAlias.Name = "txAlias"
        Me.txAlias.Size = New System.Drawing.Size(633, 20)
        Me.txAlias.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txMqPort)
        Me.GroupBox1.Controls.Add(Me.txMqHostName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lbPort)
        Me.GroupBox1.Controls.Add(Me.cbGetQueueEnabled)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txReadTimeout)
        Me.GroupBox1.Controls.Add(Me.LabelQueue)
        Me.GroupBox1.Controls.Add(Me.txEmsPutQueueName)
        Me.GroupBox1.Controls.Add(Me.txEmsGetQueueName)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(734, 159)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Server and Queue Properties"
        '
        'txMqPort
        '
        Me.txMqPort.AccessibleDescription = ""
        Me.txMqPort.AccessibleName = ""
        Me.txMqPort.BackColor = System.Drawing.Color.White
        Me.txMqPort.ForeColor = System.Drawing.Color.Black
        Me.txMqPort.Location = New System.Drawing.Point(600, 30)
        Me.txMqPort.Name = "txMqPort"
        Me.txMqPort.Size = New System.Drawing.Size(103, 20)
        Me.txMqPort.TabIndex = 104
        Me.txMqPort.Text = "1414"
        '
        'txMqHostName
        '
        Me.txMqHostName.AccessibleDescription = ""
        Me.txMqHostName.AccessibleName = ""
        Me.txMqHostName.BackColor = System.Drawing.Color.White
        Me.txMqHostName.ForeColor = System.Drawing.Color.Black
        Me.txMqHostName.Location = New System.Drawing.Point(140, 30)
        Me.txMqHostName.Name = "txMqHostName"
        Me.txMqHostName.Size = New System.Drawing.Size(417, 20)
        Me.txMqHostName.TabIndex = 102
        Me.txMqHostName.Text = "10.5.1.17"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = "Queue Manager label"
        Me.Label3.AccessibleName = "Queue Manager label"
        Me.Label3.Location = New System.Drawing.Point(20, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 20)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Server"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPort
        '
        Me.lbPort.AccessibleDescription = "Port"
        Me.lbPort.AccessibleName = "Port"
        Me.lbPort.Location = New System.Drawing.Point(550, 30)
        Me.lbPort.Name = "lbPort"
        Me.lbPort.Size = New System.Drawing.Size(44, 20)
        Me.lbPort.TabIndex = 105
        Me.lbPort.Text = "Port"
        Me.lbPort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = ""
        Me.Label8.AccessibleName = ""
        Me.Label8.Location = New System.Drawing.Point(23, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 20)
        Me.Label8.TabIndex = 93
        Me.Label8.Text = "Read Timeout (ms)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txReadTimeout
        '
        Me.txReadTimeout.AccessibleDescription = ""
        Me.txReadTimeout.AccessibleName = ""
        Me.txReadTimeout.ForeColor = System.Drawing.Color.Black
        Me.txReadTimeout.Location = New System.Drawing.Point(140, 108)
        Me.txReadTimeout.Name = "txReadTimeout"
        Me.txReadTimeout.Size = New System.Drawing.Size(564, 20)
        Me.txReadTimeout.TabIndex = 55
        Me.txReadTimeout.Text = "5000"
        '
        'LabelQueue
        '
        Me.LabelQueue.AccessibleDescription = ""
        Me.LabelQueue.AccessibleName = ""
        Me.LabelQueue.Location = New System.Drawing.Point(20, 56)
        Me.LabelQueue.Name = "LabelQueue"
        Me.LabelQueue.Size = New System.Drawing.Size(112, 20)
        Me.LabelQueue.TabIndex = 79
        Me.LabelQueue.Text = "Publish Queue:"
        Me.LabelQueue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txEmsPutQueueName
        '
        Me.txEmsPutQueueName.AccessibleDescription = ""
        Me.txEmsPutQueueName.AccessibleName = ""
        Me.txEmsPutQueueName.ForeColor = System.Drawing.Color.Black
        Me.txEmsPutQueueName.Location = New System.Drawing.Point(140, 56)
        Me.txEmsPutQueueName.Name = "txEmsPutQueueName"
        Me.txEmsPutQueueName.Size = New System.Drawing.Size(564, 20)
        Me.txEmsPutQueueName.TabIndex = 45
        Me.txEmsPutQueueName.Text = "queue1"
        '
        'txEmsGetQueueName
        '
        Me.txEmsGetQueueName.AccessibleDescription = ""
        Me.txEmsGetQueueName.AccessibleName = ""
        Me.txEmsGetQueueName.ForeColor = System.Drawing.Color.Black
        Me.txEmsGetQueueName.Location = New System.Drawing.Point(140, 82)
        Me.txEmsGetQueueName.Name = "txEmsGetQueueName"
        Me.txEmsGetQueueName.Size = New System.Drawing.Size(564, 20)
        Me.txEmsGetQueueName.TabIndex = 50
        Me.txEmsGetQueueName.Text = "queue1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbMsgTracing)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cbMsgFormat)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cbPersistence)
        Me.GroupBox3.Controls.Add(Me.cxUseCorrelationId)
        Me.GroupBox3.Controls.Add(Me.cxUseMsgExpiry)
        Me.GroupBox3.Controls.Add(Me.txMsgExpiry)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 292)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(733, 153)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Message Properties"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = ""
        Me.Label2.AccessibleName = ""
        Me.Label2.Location = New System.Drawing.Point(22, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 20)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Format"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMsgFormat
        '
        Me.cbMsgFormat.BackColor = System.Drawing.Color.White
        Me.cbMsgFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMsgFormat.ForeColor = System.Drawing.Color.Black
        Me.cbMsgFormat.FormattingEnabled = True
        Me.cbMsgFormat.Items.AddRange(New Object() {"Map Message", "Text Message"})
        Me.cbMsgFormat.Location = New System.Drawing.Point(140, 110)
        Me.cbMsgFormat.Name = "cbMsgFormat"
        Me.cbMsgFormat.Size = New System.Drawing.Size(564, 21)
        Me.cbMsgFormat.TabIndex = 80
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = ""
        Me.Label9.AccessibleName = ""
        Me.Label9.Location = New System.Drawing.Point(22, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 20)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Persistence"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbPersistence
        '
        Me.cbPersistence.BackColor = System.Drawing.Color.White
        Me.cbPersistence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPersistence.ForeColor = System.Drawing.Color.Black
        Me.cbPersistence.FormattingEnabled = True
        Me.cbPersistence.Items.AddRange(New Object() {"Non Persistent", "Persistent"})
        Me.cbPersistence.Location = New System.Drawing.Point(140, 83)
        Me.cbPersistence.Name = "cbPersistence"
        Me.cbPersistence.Size = New System.Drawing.Size(564, 21)
        Me.cbPersistence.TabIndex = 75
        '
        'cxUseCorrelationId
        '
        Me.cxUseCorrelationId.AutoSize = True
        Me.cxUseCorrelationId.Location = New System.Drawing.Point(140, 41)
        Me.cxUseCorrelationId.Name = "cxUseCorrelationId"
        Me.cxUseCorrelationId.Size = New System.Drawing.Size(112, 17)
        Me.cxUseCorrelationId.TabIndex = 70
        Me.cxUseCorrelationId.Text = "Use Correlation ID"
        Me.cxUseCorrelationId.UseVisualStyleBackColor = True
        '
        'cxUseMsgExpiry
        '
        Me.cxUseMsgExpiry.AutoSize = True
        Me.cxUseMsgExpiry.Location = New System.Drawing.Point(140, 18)
        Me.cxUseMsgExpiry.Name = "cxUseMsgExpiry"
        Me.cxUseMsgExpiry.Size = New System.Drawing.Size(141, 17)
        Me.cxUseMsgExpiry.TabIndex = 60
        Me.cxUseMsgExpiry.Text = "Set Message Expiry (ms)"
        Me.cxUseMsgExpiry.UseVisualStyleBackColor = True
        '
        'txMsgExpiry
        '
        Me.txMsgExpiry.AccessibleDescription = ""
        Me.txMsgExpiry.AccessibleName = ""
        Me.txMsgExpiry.ForeColor = System.Drawing.Color.Black
        Me.txMsgExpiry.Location = New System.Drawing.Point(284, 16)
        Me.txMsgExpiry.Name = "txMsgExpiry"
        Me.txMsgExpiry.Size = New System.Drawing.Size(57, 20)
        Me.txMsgExpiry.TabIndex = 65
        Me.txMsgExpiry.Text = "5000"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = ""
        Me.Label7.AccessibleName = ""
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 20)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "Policy Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMsgTracing
        '
        Me.cbMsgTracing.AutoSize = True
        Me.cbMsgTracing.Location = New System.Drawing.Point(140, 63)
        Me.cbMsgTracing.Name = "cbMsgTracing"
        Me.cbMsgTracing.Size = New System.Drawing.Size(144, 17)
        Me.cbMsgTracing.TabIndex = 101
        Me.cbMsgTracing.Text = "Enable Message Tracing"
        Me.ToolTip1.SetToolTip(Me.cbMsgTracing, "Sets the JMS_TIBCO_MSG_TRACE property on the message")
        Me.cbMsgTracing.UseVisualStyleBackColor = True
        '
        'MPItemEMS
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContextMenu = Me.OptionsMenu
        Me.Controls.Add(Me.PanelSettings)
        Me.Controls.Add(Me.lbTask)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MPItemEMS"
        Me.Size = New System.Drawing.Size(839, 527)
        Me.PanelSettings.ResumeLayout(False)
        Me.PanelSettings.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

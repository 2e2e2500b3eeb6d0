Partial Class MPSimulatorMQ
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbTask As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OptionsMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuMoveUp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuMoveDown As System.Windows.Forms.MenuItem
    Friend WithEvents MenuRemove As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewSample As System.Windows.Forms.MenuItem
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MPSimulatorMQ))
        Me.lbTask = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.OptionsMenu = New System.Windows.Forms.ContextMenu
        Me.MenuMoveUp = New System.Windows.Forms.MenuItem
        Me.MenuMoveDown = New System.Windows.Forms.MenuItem
        Me.MenuRemove = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewSample = New System.Windows.Forms.MenuItem
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog
        Me.PanelSettings = New System.Windows.Forms.Panel
        Me.txAlias = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbPersistence = New System.Windows.Forms.ComboBox
        Me.cxUseCorrelationId = New System.Windows.Forms.CheckBox
        Me.cxUseMsgExpiry = New System.Windows.Forms.CheckBox
        Me.txMsgExpiry = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txMqPassword = New System.Windows.Forms.TextBox
        Me.txMqUser = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txMqHostName = New System.Windows.Forms.TextBox
        Me.txMqQueueManagerName = New System.Windows.Forms.TextBox
        Me.LabelQueue = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txMqGetQueueName = New System.Windows.Forms.TextBox
        Me.txMqPutQueueName1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txMqChannelName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.txMqPort = New System.Windows.Forms.TextBox
        Me.lbPort = New System.Windows.Forms.Label
        Me.cxUseCCSID = New System.Windows.Forms.CheckBox
        Me.txMsgCCSID = New System.Windows.Forms.TextBox
        Me.PanelSettings.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbTask
        '
        Me.lbTask.AutoSize = True
        Me.lbTask.BackColor = System.Drawing.Color.Transparent
        Me.lbTask.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbTask.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTask.ForeColor = System.Drawing.Color.Black
        Me.lbTask.Location = New System.Drawing.Point(22, 11)
        Me.lbTask.Name = "lbTask"
        Me.lbTask.Size = New System.Drawing.Size(185, 17)
        Me.lbTask.TabIndex = 6
        Me.lbTask.Text = "IBM MQ Queue Processor"
        '
        'btnLoad
        '
        Me.btnLoad.Image = CType(resources.GetObject("btnLoad.Image"), System.Drawing.Image)
        Me.btnLoad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLoad.Location = New System.Drawing.Point(653, 479)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Padding = New System.Windows.Forms.Padding(2)
        Me.btnLoad.Size = New System.Drawing.Size(105, 26)
        Me.btnLoad.TabIndex = 111
        Me.btnLoad.TabStop = False
        Me.btnLoad.Text = "Import Settings"
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnLoad, "Load Settings from File")
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(550, 479)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2)
        Me.btnSave.Size = New System.Drawing.Size(103, 26)
        Me.btnSave.TabIndex = 110
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "Export Settings"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save Settings to File")
        Me.btnSave.UseVisualStyleBackColor = True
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
        Me.PanelSettings.Controls.Add(Me.txAlias)
        Me.PanelSettings.Controls.Add(Me.Label7)
        Me.PanelSettings.Controls.Add(Me.btnLoad)
        Me.PanelSettings.Controls.Add(Me.lbTask)
        Me.PanelSettings.Controls.Add(Me.btnSave)
        Me.PanelSettings.Controls.Add(Me.GroupBox3)
        Me.PanelSettings.Controls.Add(Me.GroupBox2)
        Me.PanelSettings.Controls.Add(Me.GroupBox1)
        Me.PanelSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSettings.Location = New System.Drawing.Point(0, 0)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(839, 562)
        Me.PanelSettings.TabIndex = 104
        '
        'txAlias
        '
        Me.txAlias.AccessibleDescription = ""
        Me.txAlias.AccessibleName = ""
        Me.txAlias.Location = New System.Drawing.Point(113, 47)
        Me.txAlias.Name = "txAlias"
        Me.txAlias.Size = New System.Drawing.Size(633, 20)
        Me.txAlias.TabIndex = 112
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = ""
        Me.Label7.AccessibleName = ""
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(28, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 20)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "Policy Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txMsgCCSID)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cbPersistence)
        Me.GroupBox3.Controls.Add(Me.cxUseCorrelationId)
        Me.GroupBox3.Controls.Add(Me.cxUseMsgExpiry)
        Me.GroupBox3.Controls.Add(Me.txMsgExpiry)
        Me.GroupBox3.Controls.Add(Me.cxUseCCSID)
        Me.GroupBox3.Location = New System.Drawing.Point(23, 339)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(733, 130)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Message Properties"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = "Queue Manager label"
        Me.Label9.AccessibleName = "Queue Manager label"
        Me.Label9.Location = New System.Drawing.Point(22, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 20)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Persistence"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbPersistence
        '
        Me.cbPersistence.BackColor = System.Drawing.Color.White
        Me.cbPersistence.ForeColor = System.Drawing.Color.Black
        Me.cbPersistence.FormattingEnabled = True
        Me.cbPersistence.Items.AddRange(New Object() {"Non Persistent", "Persistent", "Use Queue Default Persistence"})
        Me.cbPersistence.Location = New System.Drawing.Point(140, 88)
        Me.cbPersistence.Name = "cbPersistence"
        Me.cbPersistence.Size = New System.Drawing.Size(564, 21)
        Me.cbPersistence.TabIndex = 60
        '
        'cxUseCorrelationId
        '
        Me.cxUseCorrelationId.AutoSize = True
        Me.cxUseCorrelationId.Location = New System.Drawing.Point(140, 64)
        Me.cxUseCorrelationId.Name = "cxUseCorrelationId"
        Me.cxUseCorrelationId.Size = New System.Drawing.Size(112, 17)
        Me.cxUseCorrelationId.TabIndex = 50
        Me.cxUseCorrelationId.Text = "Use Correlation ID"
        Me.cxUseCorrelationId.UseVisualStyleBackColor = True
        '
        'cxUseMsgExpiry
        '
        Me.cxUseMsgExpiry.AutoSize = True
        Me.cxUseMsgExpiry.Location = New System.Drawing.Point(140, 18)
        Me.cxUseMsgExpiry.Name = "cxUseMsgExpiry"
        Me.cxUseMsgExpiry.Size = New System.Drawing.Size(141, 17)
        Me.cxUseMsgExpiry.TabIndex = 40
        Me.cxUseMsgExpiry.Text = "Set Message Expiry (ms)"
        Me.cxUseMsgExpiry.UseVisualStyleBackColor = True
        '
        'txMsgExpiry
        '
        Me.txMsgExpiry.AccessibleDescription = ""
        Me.txMsgExpiry.AccessibleName = ""
        Me.txMsgExpiry.Enabled = False
        Me.txMsgExpiry.ForeColor = System.Drawing.Color.Black
        Me.txMsgExpiry.Location = New System.Drawing.Point(316, 16)
        Me.txMsgExpiry.Name = "txMsgExpiry"
        Me.txMsgExpiry.Size = New System.Drawing.Size(57, 20)
        Me.txMsgExpiry.TabIndex = 45
        Me.txMsgExpiry.Text = "5000"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txMqPassword)
        Me.GroupBox2.Controls.Add(Me.txMqUser)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 253)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(734, 81)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Credentials"
        '
        'txMqPassword
        '
        Me.txMqPassword.AccessibleDescription = ""
        Me.txMqPassword.AccessibleName = ""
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
        Me.txMqUser.ForeColor = System.Drawing.Color.Black
        Me.txMqUser.Location = New System.Drawing.Point(140, 19)
        Me.txMqUser.Name = "txMqUser"
        Me.txMqUser.Size = New System.Drawing.Size(564, 20)
        Me.txMqUser.TabIndex = 30
        Me.txMqUser.Text = "mquser"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txMqPort)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txMqHostName)
        Me.GroupBox1.Controls.Add(Me.txMqQueueManagerName)
        Me.GroupBox1.Controls.Add(Me.LabelQueue)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txMqGetQueueName)
        Me.GroupBox1.Controls.Add(Me.txMqPutQueueName1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txMqChannelName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbPort)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 85)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(734, 165)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Server and Queue Properties"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = ""
        Me.Label1.AccessibleName = ""
        Me.Label1.Location = New System.Drawing.Point(20, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Receive from Queue:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txMqHostName
        '
        Me.txMqHostName.AccessibleDescription = ""
        Me.txMqHostName.AccessibleName = ""
        Me.txMqHostName.ForeColor = System.Drawing.Color.Black
        Me.txMqHostName.Location = New System.Drawing.Point(140, 29)
        Me.txMqHostName.Name = "txMqHostName"
        Me.txMqHostName.Size = New System.Drawing.Size(416, 20)
        Me.txMqHostName.TabIndex = 7
        Me.txMqHostName.Text = "10.5.1.17"
        '
        'txMqQueueManagerName
        '
        Me.txMqQueueManagerName.AccessibleDescription = ""
        Me.txMqQueueManagerName.AccessibleName = ""
        Me.txMqQueueManagerName.ForeColor = System.Drawing.Color.Black
        Me.txMqQueueManagerName.Location = New System.Drawing.Point(140, 81)
        Me.txMqQueueManagerName.Name = "txMqQueueManagerName"
        Me.txMqQueueManagerName.Size = New System.Drawing.Size(564, 20)
        Me.txMqQueueManagerName.TabIndex = 11
        Me.txMqQueueManagerName.Text = "QM_winxp"
        '
        'LabelQueue
        '
        Me.LabelQueue.AccessibleDescription = "Queue label"
        Me.LabelQueue.AccessibleName = "Queue label"
        Me.LabelQueue.Location = New System.Drawing.Point(20, 134)
        Me.LabelQueue.Name = "LabelQueue"
        Me.LabelQueue.Size = New System.Drawing.Size(112, 20)
        Me.LabelQueue.TabIndex = 79
        Me.LabelQueue.Text = "Publish to Queue:"
        Me.LabelQueue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = "Queue Manager label"
        Me.Label2.AccessibleName = "Queue Manager label"
        Me.Label2.Location = New System.Drawing.Point(20, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 20)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Queue &Manager:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txMqGetQueueName
        '
        Me.txMqGetQueueName.AccessibleDescription = ""
        Me.txMqGetQueueName.AccessibleName = ""
        Me.txMqGetQueueName.ForeColor = System.Drawing.Color.Black
        Me.txMqGetQueueName.Location = New System.Drawing.Point(140, 108)
        Me.txMqGetQueueName.Name = "txMqGetQueueName"
        Me.txMqGetQueueName.Size = New System.Drawing.Size(564, 20)
        Me.txMqGetQueueName.TabIndex = 15
        Me.txMqGetQueueName.Text = "DemoQueue"
        '
        'txMqPutQueueName1
        '
        Me.txMqPutQueueName1.AccessibleDescription = ""
        Me.txMqPutQueueName1.AccessibleName = ""
        Me.txMqPutQueueName1.ForeColor = System.Drawing.Color.Black
        Me.txMqPutQueueName1.Location = New System.Drawing.Point(140, 134)
        Me.txMqPutQueueName1.Name = "txMqPutQueueName1"
        Me.txMqPutQueueName1.Size = New System.Drawing.Size(564, 20)
        Me.txMqPutQueueName1.TabIndex = 13
        Me.txMqPutQueueName1.Text = "DemoQueue"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = "Queue Manager label"
        Me.Label3.AccessibleName = "Queue Manager label"
        Me.Label3.Location = New System.Drawing.Point(20, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 20)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Server"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txMqChannelName
        '
        Me.txMqChannelName.AccessibleDescription = ""
        Me.txMqChannelName.AccessibleName = ""
        Me.txMqChannelName.ForeColor = System.Drawing.Color.Black
        Me.txMqChannelName.Location = New System.Drawing.Point(140, 55)
        Me.txMqChannelName.Name = "txMqChannelName"
        Me.txMqChannelName.Size = New System.Drawing.Size(564, 20)
        Me.txMqChannelName.TabIndex = 9
        Me.txMqChannelName.Text = "S_winxp"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = "Queue Manager label"
        Me.Label4.AccessibleName = "Queue Manager label"
        Me.Label4.Location = New System.Drawing.Point(22, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 20)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Channel"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txMqPort
        '
        Me.txMqPort.AccessibleDescription = ""
        Me.txMqPort.AccessibleName = ""
        Me.txMqPort.BackColor = System.Drawing.Color.White
        Me.txMqPort.ForeColor = System.Drawing.Color.Black
        Me.txMqPort.Location = New System.Drawing.Point(600, 29)
        Me.txMqPort.Name = "txMqPort"
        Me.txMqPort.Size = New System.Drawing.Size(103, 20)
        Me.txMqPort.TabIndex = 102
        Me.txMqPort.Text = "1414"
        '
        'lbPort
        '
        Me.lbPort.AccessibleDescription = "Port"
        Me.lbPort.AccessibleName = "Port"
        Me.lbPort.Location = New System.Drawing.Point(550, 29)
        Me.lbPort.Name = "lbPort"
        Me.lbPort.Size = New System.Drawing.Size(44, 20)
        Me.lbPort.TabIndex = 103
        Me.lbPort.Text = "Port"
        Me.lbPort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cxUseCCSID
        '
        Me.cxUseCCSID.AutoSize = True
        Me.cxUseCCSID.Location = New System.Drawing.Point(140, 41)
        Me.cxUseCCSID.Name = "cxUseCCSID"
        Me.cxUseCCSID.Size = New System.Drawing.Size(169, 17)
        Me.cxUseCCSID.TabIndex = 90
        Me.cxUseCCSID.Text = "Override CCSID Character Set"
        Me.ToolTip1.SetToolTip(Me.cxUseCCSID, "Override default CCSID with integer value representing character set")
        Me.cxUseCCSID.UseVisualStyleBackColor = True
        '
        'txMsgCCSID
        '
        Me.txMsgCCSID.AccessibleDescription = ""
        Me.txMsgCCSID.AccessibleName = ""
        Me.txMsgCCSID.ForeColor = System.Drawing.Color.Black
        Me.txMsgCCSID.Location = New System.Drawing.Point(316, 39)
        Me.txMsgCCSID.Name = "txMsgCCSID"
        Me.txMsgCCSID.Size = New System.Drawing.Size(57, 20)
        Me.txMsgCCSID.TabIndex = 91
        Me.txMsgCCSID.Text = "437"
        '
        'MPSimulatorMQ
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContextMenu = Me.OptionsMenu
        Me.Controls.Add(Me.PanelSettings)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MPSimulatorMQ"
        Me.Size = New System.Drawing.Size(839, 562)
        Me.PanelSettings.ResumeLayout(False)
        Me.PanelSettings.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSettings As System.Windows.Forms.Panel
    Friend WithEvents txMqGetQueueName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txMqPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txMqUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txMqChannelName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txMqHostName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txMqPutQueueName1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelQueue As System.Windows.Forms.Label
    Friend WithEvents txMqQueueManagerName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cxUseMsgExpiry As System.Windows.Forms.CheckBox
    Friend WithEvents txMsgExpiry As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPersistence As System.Windows.Forms.ComboBox
    Friend WithEvents cxUseCorrelationId As System.Windows.Forms.CheckBox
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txAlias As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txMqPort As System.Windows.Forms.TextBox
    Friend WithEvents lbPort As System.Windows.Forms.Label
    Friend WithEvents txMsgCCSID As System.Windows.Forms.TextBox
    Friend WithEvents cxUseCCSID As System.Windows.Forms.CheckBox
End Class

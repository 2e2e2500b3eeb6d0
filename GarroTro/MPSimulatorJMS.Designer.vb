Partial Class MPSimulatorJMS
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MPSimulatorJMS))
        Me.lbTask = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txDebugFile = New System.Windows.Forms.TextBox
        Me.cbDebug = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbJvmSetting = New System.Windows.Forms.ComboBox
        Me.txJvmPath = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txJmsClasspath = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbJmsFactoryType = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txJmsConnectionFactory = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txJmsNamingFactoryInitial = New System.Windows.Forms.TextBox
        Me.LabelQueue = New System.Windows.Forms.Label
        Me.txJmsGetQueueName = New System.Windows.Forms.TextBox
        Me.txJmsPutQueueName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txJmsNamingProviderUrl = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbMsgFormat = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbPersistence = New System.Windows.Forms.ComboBox
        Me.cxUseCorrelationId = New System.Windows.Forms.CheckBox
        Me.cxUseMsgExpiry = New System.Windows.Forms.CheckBox
        Me.txMsgExpiry = New System.Windows.Forms.TextBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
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
        Me.lbTask.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lbTask.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTask.ForeColor = System.Drawing.Color.Black
        Me.lbTask.Location = New System.Drawing.Point(22, 11)
        Me.lbTask.Name = "lbTask"
        Me.lbTask.Size = New System.Drawing.Size(205, 17)
        Me.lbTask.TabIndex = 6
        Me.lbTask.Text = "Native JMS Queue Processor"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(545, 575)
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
        Me.btnLoad.Image = CType(resources.GetObject("btnLoad.Image"), System.Drawing.Image)
        Me.btnLoad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLoad.Location = New System.Drawing.Point(648, 575)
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
        Me.PanelSettings.Controls.Add(Me.GroupBox2)
        Me.PanelSettings.Controls.Add(Me.GroupBox1)
        Me.PanelSettings.Controls.Add(Me.GroupBox3)
        Me.PanelSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSettings.Location = New System.Drawing.Point(0, 0)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(839, 614)
        Me.PanelSettings.TabIndex = 104
        '
        'txAlias
        '
        Me.txAlias.AccessibleDescription = ""
        Me.txAlias.AccessibleName = ""
        Me.txAlias.Location = New System.Drawing.Point(119, 40)
        Me.txAlias.Name = "txAlias"
        Me.txAlias.Size = New System.Drawing.Size(633, 20)
        Me.txAlias.TabIndex = 110
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = ""
        Me.Label7.AccessibleName = ""
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(34, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 20)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "Policy Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txDebugFile)
        Me.GroupBox2.Controls.Add(Me.cbDebug)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.cbJvmSetting)
        Me.GroupBox2.Controls.Add(Me.txJvmPath)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txJmsClasspath)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(733, 158)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "JVM Settings"
        '
        'txDebugFile
        '
        Me.txDebugFile.AccessibleDescription = ""
        Me.txDebugFile.AccessibleName = ""
        Me.txDebugFile.ForeColor = System.Drawing.Color.Black
        Me.txDebugFile.Location = New System.Drawing.Point(228, 132)
        Me.txDebugFile.Name = "txDebugFile"
        Me.txDebugFile.Size = New System.Drawing.Size(476, 20)
        Me.txDebugFile.TabIndex = 93
        '
        'cbDebug
        '
        Me.cbDebug.AutoSize = True
        Me.cbDebug.Location = New System.Drawing.Point(142, 134)
        Me.cbDebug.Name = "cbDebug"
        Me.cbDebug.Size = New System.Drawing.Size(76, 17)
        Me.cbDebug.TabIndex = 92
        Me.cbDebug.Text = "Trace File:"
        Me.cbDebug.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = ""
        Me.Label12.AccessibleName = ""
        Me.Label12.Location = New System.Drawing.Point(13, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 20)
        Me.Label12.TabIndex = 91
        Me.Label12.Text = "Enable Java Debugging"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbJvmSetting
        '
        Me.cbJvmSetting.BackColor = System.Drawing.Color.White
        Me.cbJvmSetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbJvmSetting.ForeColor = System.Drawing.Color.Black
        Me.cbJvmSetting.FormattingEnabled = True
        Me.cbJvmSetting.Items.AddRange(New Object() {"Use Default", "Specify"})
        Me.cbJvmSetting.Location = New System.Drawing.Point(140, 18)
        Me.cbJvmSetting.Name = "cbJvmSetting"
        Me.cbJvmSetting.Size = New System.Drawing.Size(564, 21)
        Me.cbJvmSetting.TabIndex = 10
        '
        'txJvmPath
        '
        Me.txJvmPath.AccessibleDescription = ""
        Me.txJvmPath.AccessibleName = ""
        Me.txJvmPath.ForeColor = System.Drawing.Color.Black
        Me.txJvmPath.Location = New System.Drawing.Point(140, 41)
        Me.txJvmPath.Name = "txJvmPath"
        Me.txJvmPath.Size = New System.Drawing.Size(564, 20)
        Me.txJvmPath.TabIndex = 15
        Me.txJvmPath.Text = "10.5.1.17"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = ""
        Me.Label5.AccessibleName = ""
        Me.Label5.Location = New System.Drawing.Point(20, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "JVM Path"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txJmsClasspath
        '
        Me.txJmsClasspath.AccessibleDescription = ""
        Me.txJmsClasspath.AccessibleName = ""
        Me.txJmsClasspath.ForeColor = System.Drawing.Color.Black
        Me.txJmsClasspath.Location = New System.Drawing.Point(140, 68)
        Me.txJmsClasspath.Multiline = True
        Me.txJmsClasspath.Name = "txJmsClasspath"
        Me.txJmsClasspath.Size = New System.Drawing.Size(564, 58)
        Me.txJmsClasspath.TabIndex = 20
        Me.txJmsClasspath.Text = "S_winxp"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = ""
        Me.Label6.AccessibleName = ""
        Me.Label6.Location = New System.Drawing.Point(12, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 20)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "JMS Provider Classpath"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbJmsFactoryType)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txJmsConnectionFactory)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txJmsNamingFactoryInitial)
        Me.GroupBox1.Controls.Add(Me.LabelQueue)
        Me.GroupBox1.Controls.Add(Me.txJmsGetQueueName)
        Me.GroupBox1.Controls.Add(Me.txJmsPutQueueName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txJmsNamingProviderUrl)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 239)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(734, 193)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "JNDI and Queue Properties"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = ""
        Me.Label1.AccessibleName = ""
        Me.Label1.Location = New System.Drawing.Point(20, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Receive from Queue:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbJmsFactoryType
        '
        Me.cbJmsFactoryType.BackColor = System.Drawing.Color.White
        Me.cbJmsFactoryType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbJmsFactoryType.ForeColor = System.Drawing.Color.Black
        Me.cbJmsFactoryType.FormattingEnabled = True
        Me.cbJmsFactoryType.Items.AddRange(New Object() {"Queue"})
        Me.cbJmsFactoryType.Location = New System.Drawing.Point(140, 107)
        Me.cbJmsFactoryType.Name = "cbJmsFactoryType"
        Me.cbJmsFactoryType.Size = New System.Drawing.Size(564, 21)
        Me.cbJmsFactoryType.TabIndex = 40
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = ""
        Me.Label11.AccessibleName = ""
        Me.Label11.Location = New System.Drawing.Point(20, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 20)
        Me.Label11.TabIndex = 97
        Me.Label11.Text = "Factory Type:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txJmsConnectionFactory
        '
        Me.txJmsConnectionFactory.AccessibleDescription = ""
        Me.txJmsConnectionFactory.AccessibleName = ""
        Me.txJmsConnectionFactory.ForeColor = System.Drawing.Color.Black
        Me.txJmsConnectionFactory.Location = New System.Drawing.Point(140, 81)
        Me.txJmsConnectionFactory.Name = "txJmsConnectionFactory"
        Me.txJmsConnectionFactory.Size = New System.Drawing.Size(564, 20)
        Me.txJmsConnectionFactory.TabIndex = 35
        Me.txJmsConnectionFactory.Text = "ConnectionFactory"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = ""
        Me.Label10.AccessibleName = ""
        Me.Label10.Location = New System.Drawing.Point(20, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 20)
        Me.Label10.TabIndex = 95
        Me.Label10.Text = "Connection Factory:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txJmsNamingFactoryInitial
        '
        Me.txJmsNamingFactoryInitial.AccessibleDescription = ""
        Me.txJmsNamingFactoryInitial.AccessibleName = ""
        Me.txJmsNamingFactoryInitial.ForeColor = System.Drawing.Color.Black
        Me.txJmsNamingFactoryInitial.Location = New System.Drawing.Point(140, 29)
        Me.txJmsNamingFactoryInitial.Name = "txJmsNamingFactoryInitial"
        Me.txJmsNamingFactoryInitial.Size = New System.Drawing.Size(564, 20)
        Me.txJmsNamingFactoryInitial.TabIndex = 25
        Me.txJmsNamingFactoryInitial.Text = "org.exolab.jms.jndi.InitialContextFactory"
        '
        'LabelQueue
        '
        Me.LabelQueue.AccessibleDescription = ""
        Me.LabelQueue.AccessibleName = ""
        Me.LabelQueue.Location = New System.Drawing.Point(20, 161)
        Me.LabelQueue.Name = "LabelQueue"
        Me.LabelQueue.Size = New System.Drawing.Size(112, 20)
        Me.LabelQueue.TabIndex = 79
        Me.LabelQueue.Text = "Publish to Queue:"
        Me.LabelQueue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txJmsGetQueueName
        '
        Me.txJmsGetQueueName.AccessibleDescription = ""
        Me.txJmsGetQueueName.AccessibleName = ""
        Me.txJmsGetQueueName.ForeColor = System.Drawing.Color.Black
        Me.txJmsGetQueueName.Location = New System.Drawing.Point(140, 135)
        Me.txJmsGetQueueName.Name = "txJmsGetQueueName"
        Me.txJmsGetQueueName.Size = New System.Drawing.Size(564, 20)
        Me.txJmsGetQueueName.TabIndex = 50
        Me.txJmsGetQueueName.Text = "queue1"
        '
        'txJmsPutQueueName
        '
        Me.txJmsPutQueueName.AccessibleDescription = ""
        Me.txJmsPutQueueName.AccessibleName = ""
        Me.txJmsPutQueueName.ForeColor = System.Drawing.Color.Black
        Me.txJmsPutQueueName.Location = New System.Drawing.Point(140, 161)
        Me.txJmsPutQueueName.Name = "txJmsPutQueueName"
        Me.txJmsPutQueueName.Size = New System.Drawing.Size(564, 20)
        Me.txJmsPutQueueName.TabIndex = 45
        Me.txJmsPutQueueName.Text = "queue1"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = ""
        Me.Label3.AccessibleName = ""
        Me.Label3.Location = New System.Drawing.Point(6, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 20)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "java.naming.factory.initial"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txJmsNamingProviderUrl
        '
        Me.txJmsNamingProviderUrl.AccessibleDescription = ""
        Me.txJmsNamingProviderUrl.AccessibleName = ""
        Me.txJmsNamingProviderUrl.ForeColor = System.Drawing.Color.Black
        Me.txJmsNamingProviderUrl.Location = New System.Drawing.Point(140, 55)
        Me.txJmsNamingProviderUrl.Name = "txJmsNamingProviderUrl"
        Me.txJmsNamingProviderUrl.Size = New System.Drawing.Size(564, 20)
        Me.txJmsNamingProviderUrl.TabIndex = 30
        Me.txJmsNamingProviderUrl.Text = "tcp://127.0.0.1:3035"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = ""
        Me.Label4.AccessibleName = ""
        Me.Label4.Location = New System.Drawing.Point(6, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 20)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "java.naming.provider.url"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cbMsgFormat)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cbPersistence)
        Me.GroupBox3.Controls.Add(Me.cxUseCorrelationId)
        Me.GroupBox3.Controls.Add(Me.cxUseMsgExpiry)
        Me.GroupBox3.Controls.Add(Me.txMsgExpiry)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 441)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(733, 128)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Message Properties"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = ""
        Me.Label2.AccessibleName = ""
        Me.Label2.Location = New System.Drawing.Point(22, 92)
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
        Me.cbMsgFormat.Location = New System.Drawing.Point(140, 92)
        Me.cbMsgFormat.Name = "cbMsgFormat"
        Me.cbMsgFormat.Size = New System.Drawing.Size(564, 21)
        Me.cbMsgFormat.TabIndex = 80
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = ""
        Me.Label9.AccessibleName = ""
        Me.Label9.Location = New System.Drawing.Point(22, 65)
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
        Me.cbPersistence.Location = New System.Drawing.Point(140, 65)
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
        'MPSimulatorJMS
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContextMenu = Me.OptionsMenu
        Me.Controls.Add(Me.PanelSettings)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MPSimulatorJMS"
        Me.Size = New System.Drawing.Size(839, 614)
        Me.PanelSettings.ResumeLayout(False)
        Me.PanelSettings.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSettings As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPersistence As System.Windows.Forms.ComboBox
    Friend WithEvents cxUseCorrelationId As System.Windows.Forms.CheckBox
    Friend WithEvents cxUseMsgExpiry As System.Windows.Forms.CheckBox
    Friend WithEvents txMsgExpiry As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txJvmPath As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txJmsClasspath As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txJmsNamingFactoryInitial As System.Windows.Forms.TextBox
    Friend WithEvents LabelQueue As System.Windows.Forms.Label
    Friend WithEvents txJmsPutQueueName As System.Windows.Forms.TextBox
    Friend WithEvents txJmsGetQueueName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txJmsNamingProviderUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbJvmSetting As System.Windows.Forms.ComboBox
    Friend WithEvents txJmsConnectionFactory As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbMsgFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cbJmsFactoryType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txDebugFile As System.Windows.Forms.TextBox
    Friend WithEvents cbDebug As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txAlias As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbTask As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OptionsMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuMoveUp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuMoveDown As System.Windows.Forms.MenuItem
    Friend WithEvents MenuRemove As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewSample As System.Windows.Forms.MenuItem
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
End Class

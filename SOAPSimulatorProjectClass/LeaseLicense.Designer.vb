<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LeaseLicense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LeaseLicense))
        Me.PanelLease = New System.Windows.Forms.Panel()
        Me.btnLocalInstance = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txLicenseServerPort = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txLicenseServerIP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbAutoRelease = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbShowLicenses = New System.Windows.Forms.RadioButton()
        Me.rbReleaseLease = New System.Windows.Forms.RadioButton()
        Me.rbNewLease = New System.Windows.Forms.RadioButton()
        Me.PanelLeaseActions = New System.Windows.Forms.Panel()
        Me.GroupBoxNewLease = New System.Windows.Forms.GroupBox()
        Me.btnRequestLease = New System.Windows.Forms.Button()
        Me.txLeaseDuration = New System.Windows.Forms.TextBox()
        Me.cbKeyTypeNew = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBoxShowLeased = New System.Windows.Forms.GroupBox()
        Me.ListInUse = New System.Windows.Forms.ListView()
        Me.Instance = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TimeRemaining = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnShowUsers = New System.Windows.Forms.Button()
        Me.cbKeyTypeShow = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBoxReleaseLease = New System.Windows.Forms.GroupBox()
        Me.btnRelease = New System.Windows.Forms.Button()
        Me.tabLeaseActions = New ActiproSoftware.TabStripPanel.FitTabStripPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lbDaysRemaining = New System.Windows.Forms.Label()
        Me.LabelProduct = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelLease.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelLeaseActions.SuspendLayout()
        Me.GroupBoxNewLease.SuspendLayout()
        Me.GroupBoxShowLeased.SuspendLayout()
        Me.GroupBoxReleaseLease.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelLease
        '
        Me.PanelLease.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelLease.Controls.Add(Me.btnLocalInstance)
        Me.PanelLease.Controls.Add(Me.GroupBox2)
        Me.PanelLease.Controls.Add(Me.cbAutoRelease)
        Me.PanelLease.Controls.Add(Me.GroupBox1)
        Me.PanelLease.Controls.Add(Me.PanelLeaseActions)
        Me.PanelLease.Controls.Add(Me.tabLeaseActions)
        Me.PanelLease.Controls.Add(Me.btnOK)
        Me.PanelLease.Controls.Add(Me.lbDaysRemaining)
        Me.PanelLease.Controls.Add(Me.LabelProduct)
        Me.PanelLease.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLease.Location = New System.Drawing.Point(0, 0)
        Me.PanelLease.Name = "PanelLease"
        Me.PanelLease.Size = New System.Drawing.Size(719, 625)
        Me.PanelLease.TabIndex = 108
        '
        'btnLocalInstance
        '
        Me.btnLocalInstance.BackColor = System.Drawing.Color.Transparent
        Me.btnLocalInstance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocalInstance.Location = New System.Drawing.Point(363, 585)
        Me.btnLocalInstance.Name = "btnLocalInstance"
        Me.btnLocalInstance.Size = New System.Drawing.Size(184, 28)
        Me.btnLocalInstance.TabIndex = 123
        Me.btnLocalInstance.Text = "Change To Instance License"
        Me.ToolTip1.SetToolTip(Me.btnLocalInstance, "Open the Local Instance Based License Activation Dialog")
        Me.btnLocalInstance.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txLicenseServerPort)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txLicenseServerIP)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(51, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(623, 67)
        Me.GroupBox2.TabIndex = 122
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "License Server Location"
        '
        'txLicenseServerPort
        '
        Me.txLicenseServerPort.Location = New System.Drawing.Point(489, 25)
        Me.txLicenseServerPort.Name = "txLicenseServerPort"
        Me.txLicenseServerPort.Size = New System.Drawing.Size(72, 20)
        Me.txLicenseServerPort.TabIndex = 117
        Me.txLicenseServerPort.Text = "9550"
        Me.txLicenseServerPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(447, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 20)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Port"
        '
        'txLicenseServerIP
        '
        Me.txLicenseServerIP.Location = New System.Drawing.Point(88, 25)
        Me.txLicenseServerIP.Name = "txLicenseServerIP"
        Me.txLicenseServerIP.Size = New System.Drawing.Size(348, 20)
        Me.txLicenseServerIP.TabIndex = 115
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 20)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Server"
        '
        'cbAutoRelease
        '
        Me.cbAutoRelease.AutoSize = True
        Me.cbAutoRelease.Location = New System.Drawing.Point(51, 549)
        Me.cbAutoRelease.Name = "cbAutoRelease"
        Me.cbAutoRelease.Size = New System.Drawing.Size(370, 17)
        Me.cbAutoRelease.TabIndex = 121
        Me.cbAutoRelease.Text = "Automatically attempt to return license to server when SOAPSimulator closes"
        Me.cbAutoRelease.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbShowLicenses)
        Me.GroupBox1.Controls.Add(Me.rbReleaseLease)
        Me.GroupBox1.Controls.Add(Me.rbNewLease)
        Me.GroupBox1.Location = New System.Drawing.Point(51, 173)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(623, 95)
        Me.GroupBox1.TabIndex = 120
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "License Actions"
        '
        'rbShowLicenses
        '
        Me.rbShowLicenses.AutoSize = True
        Me.rbShowLicenses.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbShowLicenses.ForeColor = System.Drawing.Color.Black
        Me.rbShowLicenses.Location = New System.Drawing.Point(30, 69)
        Me.rbShowLicenses.Name = "rbShowLicenses"
        Me.rbShowLicenses.Size = New System.Drawing.Size(156, 18)
        Me.rbShowLicenses.TabIndex = 2
        Me.rbShowLicenses.TabStop = True
        Me.rbShowLicenses.Text = "Show Licenses In Use"
        Me.rbShowLicenses.UseVisualStyleBackColor = True
        '
        'rbReleaseLease
        '
        Me.rbReleaseLease.AutoSize = True
        Me.rbReleaseLease.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReleaseLease.ForeColor = System.Drawing.Color.Black
        Me.rbReleaseLease.Location = New System.Drawing.Point(30, 45)
        Me.rbReleaseLease.Name = "rbReleaseLease"
        Me.rbReleaseLease.Size = New System.Drawing.Size(209, 18)
        Me.rbReleaseLease.TabIndex = 1
        Me.rbReleaseLease.TabStop = True
        Me.rbReleaseLease.Text = "Return License Back to Server"
        Me.rbReleaseLease.UseVisualStyleBackColor = True
        '
        'rbNewLease
        '
        Me.rbNewLease.AutoSize = True
        Me.rbNewLease.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNewLease.ForeColor = System.Drawing.Color.Black
        Me.rbNewLease.Location = New System.Drawing.Point(30, 20)
        Me.rbNewLease.Name = "rbNewLease"
        Me.rbNewLease.Size = New System.Drawing.Size(192, 18)
        Me.rbNewLease.TabIndex = 0
        Me.rbNewLease.TabStop = True
        Me.rbNewLease.Text = "Request New License Lease"
        Me.rbNewLease.UseVisualStyleBackColor = True
        '
        'PanelLeaseActions
        '
        Me.PanelLeaseActions.Controls.Add(Me.GroupBoxNewLease)
        Me.PanelLeaseActions.Controls.Add(Me.GroupBoxShowLeased)
        Me.PanelLeaseActions.Controls.Add(Me.GroupBoxReleaseLease)
        Me.PanelLeaseActions.Location = New System.Drawing.Point(51, 274)
        Me.PanelLeaseActions.Name = "PanelLeaseActions"
        Me.PanelLeaseActions.Size = New System.Drawing.Size(623, 262)
        Me.PanelLeaseActions.TabIndex = 119
        '
        'GroupBoxNewLease
        '
        Me.GroupBoxNewLease.Controls.Add(Me.btnRequestLease)
        Me.GroupBoxNewLease.Controls.Add(Me.txLeaseDuration)
        Me.GroupBoxNewLease.Controls.Add(Me.cbKeyTypeNew)
        Me.GroupBoxNewLease.Controls.Add(Me.Label9)
        Me.GroupBoxNewLease.Controls.Add(Me.Label7)
        Me.GroupBoxNewLease.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxNewLease.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxNewLease.Name = "GroupBoxNewLease"
        Me.GroupBoxNewLease.Size = New System.Drawing.Size(623, 262)
        Me.GroupBoxNewLease.TabIndex = 115
        Me.GroupBoxNewLease.TabStop = False
        Me.GroupBoxNewLease.Text = "New License Lease"
        '
        'btnRequestLease
        '
        Me.btnRequestLease.BackColor = System.Drawing.Color.Transparent
        Me.btnRequestLease.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRequestLease.Location = New System.Drawing.Point(40, 111)
        Me.btnRequestLease.Name = "btnRequestLease"
        Me.btnRequestLease.Size = New System.Drawing.Size(134, 28)
        Me.btnRequestLease.TabIndex = 116
        Me.btnRequestLease.Text = "Request License"
        Me.btnRequestLease.UseVisualStyleBackColor = False
        '
        'txLeaseDuration
        '
        Me.txLeaseDuration.Location = New System.Drawing.Point(210, 66)
        Me.txLeaseDuration.Name = "txLeaseDuration"
        Me.txLeaseDuration.Size = New System.Drawing.Size(198, 20)
        Me.txLeaseDuration.TabIndex = 114
        '
        'cbKeyTypeNew
        '
        Me.cbKeyTypeNew.BackColor = System.Drawing.Color.White
        Me.cbKeyTypeNew.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKeyTypeNew.ForeColor = System.Drawing.Color.Black
        Me.cbKeyTypeNew.FormattingEnabled = True
        Me.cbKeyTypeNew.Items.AddRange(New Object() {"Standard Edition", "Automation Edition", "Platinum Edition"})
        Me.cbKeyTypeNew.Location = New System.Drawing.Point(210, 32)
        Me.cbKeyTypeNew.Name = "cbKeyTypeNew"
        Me.cbKeyTypeNew.Size = New System.Drawing.Size(198, 21)
        Me.cbKeyTypeNew.TabIndex = 111
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(37, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(167, 20)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = "Lease Duration (minutes)"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(37, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 20)
        Me.Label7.TabIndex = 112
        Me.Label7.Text = "Key Type"
        '
        'GroupBoxShowLeased
        '
        Me.GroupBoxShowLeased.Controls.Add(Me.ListInUse)
        Me.GroupBoxShowLeased.Controls.Add(Me.btnShowUsers)
        Me.GroupBoxShowLeased.Controls.Add(Me.cbKeyTypeShow)
        Me.GroupBoxShowLeased.Controls.Add(Me.Label12)
        Me.GroupBoxShowLeased.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxShowLeased.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxShowLeased.Name = "GroupBoxShowLeased"
        Me.GroupBoxShowLeased.Size = New System.Drawing.Size(623, 262)
        Me.GroupBoxShowLeased.TabIndex = 116
        Me.GroupBoxShowLeased.TabStop = False
        Me.GroupBoxShowLeased.Text = "Show Licenses Currently In Use"
        '
        'ListInUse
        '
        Me.ListInUse.AllowDrop = True
        Me.ListInUse.BackColor = System.Drawing.Color.White
        Me.ListInUse.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Instance, Me.TimeRemaining})
        Me.ListInUse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListInUse.ForeColor = System.Drawing.Color.Black
        Me.ListInUse.FullRowSelect = True
        Me.ListInUse.HideSelection = False
        Me.ListInUse.Location = New System.Drawing.Point(40, 66)
        Me.ListInUse.Name = "ListInUse"
        Me.ListInUse.Size = New System.Drawing.Size(559, 179)
        Me.ListInUse.TabIndex = 118
        Me.ListInUse.UseCompatibleStateImageBehavior = False
        Me.ListInUse.View = System.Windows.Forms.View.Details
        '
        'Instance
        '
        Me.Instance.Text = "Instance"
        Me.Instance.Width = 428
        '
        'TimeRemaining
        '
        Me.TimeRemaining.Text = "Minutes Remaining"
        Me.TimeRemaining.Width = 124
        '
        'btnShowUsers
        '
        Me.btnShowUsers.BackColor = System.Drawing.Color.Transparent
        Me.btnShowUsers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowUsers.Location = New System.Drawing.Point(341, 28)
        Me.btnShowUsers.Name = "btnShowUsers"
        Me.btnShowUsers.Size = New System.Drawing.Size(95, 28)
        Me.btnShowUsers.TabIndex = 116
        Me.btnShowUsers.Text = "Query Server"
        Me.btnShowUsers.UseVisualStyleBackColor = False
        '
        'cbKeyTypeShow
        '
        Me.cbKeyTypeShow.BackColor = System.Drawing.Color.White
        Me.cbKeyTypeShow.ForeColor = System.Drawing.Color.Black
        Me.cbKeyTypeShow.FormattingEnabled = True
        Me.cbKeyTypeShow.Items.AddRange(New Object() {"Standard Edition", "Automation Edition", "Platinum Edition"})
        Me.cbKeyTypeShow.Location = New System.Drawing.Point(121, 32)
        Me.cbKeyTypeShow.Name = "cbKeyTypeShow"
        Me.cbKeyTypeShow.Size = New System.Drawing.Size(198, 21)
        Me.cbKeyTypeShow.TabIndex = 111
        Me.cbKeyTypeShow.Text = "Standard Edition"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(37, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 20)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "Key Type"
        '
        'GroupBoxReleaseLease
        '
        Me.GroupBoxReleaseLease.Controls.Add(Me.btnRelease)
        Me.GroupBoxReleaseLease.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxReleaseLease.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxReleaseLease.Name = "GroupBoxReleaseLease"
        Me.GroupBoxReleaseLease.Size = New System.Drawing.Size(623, 262)
        Me.GroupBoxReleaseLease.TabIndex = 119
        Me.GroupBoxReleaseLease.TabStop = False
        Me.GroupBoxReleaseLease.Text = "Return License Back to Server"
        '
        'btnRelease
        '
        Me.btnRelease.BackColor = System.Drawing.Color.Transparent
        Me.btnRelease.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRelease.Location = New System.Drawing.Point(30, 36)
        Me.btnRelease.Name = "btnRelease"
        Me.btnRelease.Size = New System.Drawing.Size(134, 28)
        Me.btnRelease.TabIndex = 116
        Me.btnRelease.Text = "Return License"
        Me.btnRelease.UseVisualStyleBackColor = False
        '
        'tabLeaseActions
        '
        Me.tabLeaseActions.BackColor = System.Drawing.Color.LightGray
        Me.tabLeaseActions.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabLeaseActions.Items.AddRange(New ActiproSoftware.TabStripPanel.TabStripPanelItem() {New ActiproSoftware.TabStripPanel.TabStripPanelItem("New", -1, Nothing, Me.GroupBoxNewLease), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Release", -1, Nothing, Me.GroupBoxReleaseLease), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Show", -1, Nothing, Me.GroupBoxShowLeased)})
        Me.tabLeaseActions.Location = New System.Drawing.Point(558, 68)
        Me.tabLeaseActions.Name = "tabLeaseActions"
        Me.tabLeaseActions.SelectedBackColor = System.Drawing.Color.Gainsboro
        Me.tabLeaseActions.SelectedTextColor = System.Drawing.Color.Black
        Me.tabLeaseActions.SeparatorColor = System.Drawing.Color.Gray
        Me.tabLeaseActions.Size = New System.Drawing.Size(149, 26)
        Me.tabLeaseActions.TabBorderDarkColor = System.Drawing.Color.Gray
        Me.tabLeaseActions.TabBorderLightColor = System.Drawing.Color.WhiteSmoke
        Me.tabLeaseActions.TabIndex = 117
        Me.tabLeaseActions.TextColor = System.Drawing.Color.Black
        Me.tabLeaseActions.Visible = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(199, 585)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(158, 28)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "Close"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lbDaysRemaining
        '
        Me.lbDaysRemaining.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDaysRemaining.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbDaysRemaining.Location = New System.Drawing.Point(17, 48)
        Me.lbDaysRemaining.Name = "lbDaysRemaining"
        Me.lbDaysRemaining.Size = New System.Drawing.Size(633, 17)
        Me.lbDaysRemaining.TabIndex = 4
        Me.lbDaysRemaining.Text = "Your current License key lease expires "
        Me.lbDaysRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelProduct
        '
        Me.LabelProduct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProduct.Location = New System.Drawing.Point(13, 14)
        Me.LabelProduct.Name = "LabelProduct"
        Me.LabelProduct.Size = New System.Drawing.Size(634, 21)
        Me.LabelProduct.TabIndex = 1
        Me.LabelProduct.Text = "Thank you for choosing Lanvabex Networks SOAPSimulator"
        Me.LabelProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5000
        '
        'LeaseLicense
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(719, 625)
        Me.Controls.Add(Me.PanelLease)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LeaseLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License Server Options"
        Me.PanelLease.ResumeLayout(False)
        Me.PanelLease.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelLeaseActions.ResumeLayout(False)
        Me.GroupBoxNewLease.ResumeLayout(False)
        Me.GroupBoxNewLease.PerformLayout()
        Me.GroupBoxShowLeased.ResumeLayout(False)
        Me.GroupBoxReleaseLease.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelLease As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbKeyTypeNew As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lbDaysRemaining As System.Windows.Forms.Label
    Friend WithEvents LabelProduct As System.Windows.Forms.Label
    Friend WithEvents GroupBoxShowLeased As System.Windows.Forms.GroupBox
    Friend WithEvents btnShowUsers As System.Windows.Forms.Button
    Friend WithEvents cbKeyTypeShow As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxNewLease As System.Windows.Forms.GroupBox
    Friend WithEvents btnRequestLease As System.Windows.Forms.Button
    Friend WithEvents txLeaseDuration As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tabLeaseActions As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents PanelLeaseActions As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxReleaseLease As System.Windows.Forms.GroupBox
    Friend WithEvents btnRelease As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbShowLicenses As System.Windows.Forms.RadioButton
    Friend WithEvents rbReleaseLease As System.Windows.Forms.RadioButton
    Friend WithEvents rbNewLease As System.Windows.Forms.RadioButton
    Friend WithEvents cbAutoRelease As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txLicenseServerPort As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txLicenseServerIP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListInUse As System.Windows.Forms.ListView
    Friend WithEvents Instance As System.Windows.Forms.ColumnHeader
    Friend WithEvents TimeRemaining As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnLocalInstance As System.Windows.Forms.Button
End Class

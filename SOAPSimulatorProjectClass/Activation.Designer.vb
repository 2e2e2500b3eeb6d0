Partial Public Class Activation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents PanelInstance As System.Windows.Forms.Panel
    Friend WithEvents LabelInstructions As System.Windows.Forms.Label
    Friend WithEvents txName As System.Windows.Forms.TextBox
    Friend WithEvents txCompany As System.Windows.Forms.TextBox
    Friend WithEvents txEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnGetActivation As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnLicenseServer As System.Windows.Forms.Button
    Friend WithEvents lbActivate As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbDaysRemaining As System.Windows.Forms.Label
    Friend WithEvents LinkLabelProxy As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelProduct As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Activation))
        Me.PanelInstance = New System.Windows.Forms.Panel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LabelProduct = New System.Windows.Forms.Label
        Me.txCode = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnGetActivation = New System.Windows.Forms.Button
        Me.lbActivate = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.lbDaysRemaining = New System.Windows.Forms.Label
        Me.btnLicenseServer = New System.Windows.Forms.Button
        Me.txName = New System.Windows.Forms.TextBox
        Me.LinkLabelProxy = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.txCompany = New System.Windows.Forms.TextBox
        Me.LabelInstructions = New System.Windows.Forms.Label
        Me.txEmail = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelInstance.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelInstance
        '
        Me.PanelInstance.Controls.Add(Me.LinkLabel2)
        Me.PanelInstance.Controls.Add(Me.LabelProduct)
        Me.PanelInstance.Controls.Add(Me.txCode)
        Me.PanelInstance.Controls.Add(Me.btnCancel)
        Me.PanelInstance.Controls.Add(Me.btnGetActivation)
        Me.PanelInstance.Controls.Add(Me.lbActivate)
        Me.PanelInstance.Controls.Add(Me.LinkLabel1)
        Me.PanelInstance.Controls.Add(Me.lbDaysRemaining)
        Me.PanelInstance.Controls.Add(Me.btnLicenseServer)
        Me.PanelInstance.Controls.Add(Me.txName)
        Me.PanelInstance.Controls.Add(Me.LinkLabelProxy)
        Me.PanelInstance.Controls.Add(Me.Label6)
        Me.PanelInstance.Controls.Add(Me.txCompany)
        Me.PanelInstance.Controls.Add(Me.LabelInstructions)
        Me.PanelInstance.Controls.Add(Me.txEmail)
        Me.PanelInstance.Controls.Add(Me.Label4)
        Me.PanelInstance.Controls.Add(Me.Label2)
        Me.PanelInstance.Controls.Add(Me.Label5)
        Me.PanelInstance.Controls.Add(Me.Label3)
        Me.PanelInstance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInstance.Location = New System.Drawing.Point(0, 0)
        Me.PanelInstance.Name = "PanelInstance"
        Me.PanelInstance.Size = New System.Drawing.Size(719, 399)
        Me.PanelInstance.TabIndex = 107
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel2.Location = New System.Drawing.Point(575, 178)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(132, 19)
        Me.LinkLabel2.TabIndex = 111
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Register Online"
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "Register Online")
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
        'txCode
        '
        Me.txCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCode.Location = New System.Drawing.Point(182, 260)
        Me.txCode.Name = "txCode"
        Me.txCode.Size = New System.Drawing.Size(387, 22)
        Me.txCode.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(292, 317)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(134, 28)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnGetActivation
        '
        Me.btnGetActivation.BackColor = System.Drawing.Color.Transparent
        Me.btnGetActivation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetActivation.Location = New System.Drawing.Point(149, 317)
        Me.btnGetActivation.Name = "btnGetActivation"
        Me.btnGetActivation.Size = New System.Drawing.Size(133, 28)
        Me.btnGetActivation.TabIndex = 5
        Me.btnGetActivation.Text = "Activate"
        Me.btnGetActivation.UseVisualStyleBackColor = False
        '
        'lbActivate
        '
        Me.lbActivate.Location = New System.Drawing.Point(218, 286)
        Me.lbActivate.Name = "lbActivate"
        Me.lbActivate.Size = New System.Drawing.Size(387, 20)
        Me.lbActivate.TabIndex = 105
        Me.lbActivate.TabStop = True
        Me.lbActivate.Text = "Activation Problems?  Click here to launch the Manual Activation Wizard"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(357, 359)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(87, 19)
        Me.LinkLabel1.TabIndex = 20
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Privacy Policy"
        '
        'lbDaysRemaining
        '
        Me.lbDaysRemaining.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDaysRemaining.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbDaysRemaining.Location = New System.Drawing.Point(17, 48)
        Me.lbDaysRemaining.Name = "lbDaysRemaining"
        Me.lbDaysRemaining.Size = New System.Drawing.Size(633, 17)
        Me.lbDaysRemaining.TabIndex = 4
        Me.lbDaysRemaining.Text = "You have N days remaining for your current license key."
        Me.lbDaysRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLicenseServer
        '
        Me.btnLicenseServer.BackColor = System.Drawing.Color.Transparent
        Me.btnLicenseServer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLicenseServer.Location = New System.Drawing.Point(436, 317)
        Me.btnLicenseServer.Name = "btnLicenseServer"
        Me.btnLicenseServer.Size = New System.Drawing.Size(133, 28)
        Me.btnLicenseServer.TabIndex = 7
        Me.btnLicenseServer.Text = "Use License Server"
        Me.btnLicenseServer.UseVisualStyleBackColor = False
        '
        'txName
        '
        Me.txName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txName.Location = New System.Drawing.Point(182, 176)
        Me.txName.Name = "txName"
        Me.txName.Size = New System.Drawing.Size(387, 22)
        Me.txName.TabIndex = 1
        '
        'LinkLabelProxy
        '
        Me.LinkLabelProxy.AutoSize = True
        Me.LinkLabelProxy.Location = New System.Drawing.Point(274, 359)
        Me.LinkLabelProxy.Name = "LinkLabelProxy"
        Me.LinkLabelProxy.Size = New System.Drawing.Size(80, 13)
        Me.LinkLabelProxy.TabIndex = 110
        Me.LinkLabelProxy.TabStop = True
        Me.LinkLabelProxy.Text = "Proxy Settings"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(646, 28)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "An internet connection is required to activate your license key."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txCompany
        '
        Me.txCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txCompany.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCompany.Location = New System.Drawing.Point(182, 203)
        Me.txCompany.Name = "txCompany"
        Me.txCompany.Size = New System.Drawing.Size(387, 22)
        Me.txCompany.TabIndex = 2
        '
        'LabelInstructions
        '
        Me.LabelInstructions.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInstructions.Location = New System.Drawing.Point(7, 76)
        Me.LabelInstructions.Name = "LabelInstructions"
        Me.LabelInstructions.Size = New System.Drawing.Size(646, 35)
        Me.LabelInstructions.TabIndex = 2
        Me.LabelInstructions.Text = "To apply a new license key please enter the information below and press the Activ" & _
            "ate button."
        Me.LabelInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txEmail
        '
        Me.txEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txEmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEmail.Location = New System.Drawing.Point(182, 231)
        Me.txEmail.Name = "txEmail"
        Me.txEmail.Size = New System.Drawing.Size(387, 22)
        Me.txEmail.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(102, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Email"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Name"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(102, 261)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 20)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "License Key"
        Me.ToolTip1.SetToolTip(Me.Label5, "Enter your license key (format: XXXXXX-XXXXXX-XXXXXX-XXXXXX-XXXXXX-XXXXXX)")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(102, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Company"
        '
        'Activation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(719, 399)
        Me.Controls.Add(Me.PanelInstance)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Activation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License Activation"
        Me.PanelInstance.ResumeLayout(False)
        Me.PanelInstance.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

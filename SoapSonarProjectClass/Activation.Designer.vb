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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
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
    Friend WithEvents LabelProduct As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Activation))
        Me.PanelInstance = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelInstructions = New System.Windows.Forms.Label()
        Me.txName = New System.Windows.Forms.TextBox()
        Me.txCompany = New System.Windows.Forms.TextBox()
        Me.txEmail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txCode = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnGetActivation = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.btnLicenseServer = New System.Windows.Forms.Button()
        Me.lbActivate = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbDaysRemaining = New System.Windows.Forms.Label()
        Me.LinkLabelProxy = New System.Windows.Forms.LinkLabel()
        Me.LabelProduct = New System.Windows.Forms.Label()
        Me.PanelInstance.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelInstance
        '
        Me.PanelInstance.BackColor = System.Drawing.Color.Transparent
        Me.PanelInstance.Controls.Add(Me.LabelProduct)
        Me.PanelInstance.Controls.Add(Me.Label3)
        Me.PanelInstance.Controls.Add(Me.Label2)
        Me.PanelInstance.Controls.Add(Me.Label4)
        Me.PanelInstance.Controls.Add(Me.txEmail)
        Me.PanelInstance.Controls.Add(Me.txCompany)
        Me.PanelInstance.Controls.Add(Me.txName)
        Me.PanelInstance.Location = New System.Drawing.Point(24, 136)
        Me.PanelInstance.Name = "PanelInstance"
        Me.PanelInstance.Size = New System.Drawing.Size(448, 70)
        Me.PanelInstance.TabIndex = 0
        Me.PanelInstance.Visible = False
        '
        'LabelInstructions
        '
        Me.LabelInstructions.BackColor = System.Drawing.Color.Transparent
        Me.LabelInstructions.Location = New System.Drawing.Point(24, 24)
        Me.LabelInstructions.Name = "LabelInstructions"
        Me.LabelInstructions.Size = New System.Drawing.Size(448, 56)
        Me.LabelInstructions.TabIndex = 0
        Me.LabelInstructions.Text = "Label1"
        '
        'txName
        '
        Me.txName.Location = New System.Drawing.Point(80, 8)
        Me.txName.Name = "txName"
        Me.txName.Size = New System.Drawing.Size(360, 20)
        Me.txName.TabIndex = 3
        Me.txName.Text = ""
        '
        'txCompany
        '
        Me.txCompany.Location = New System.Drawing.Point(80, 32)
        Me.txCompany.Name = "txCompany"
        Me.txCompany.Size = New System.Drawing.Size(360, 20)
        Me.txCompany.TabIndex = 4
        Me.txCompany.Text = ""
        '
        'txEmail
        '
        Me.txEmail.Location = New System.Drawing.Point(80, 56)
        Me.txEmail.Name = "txEmail"
        Me.txEmail.Size = New System.Drawing.Size(360, 20)
        Me.txEmail.TabIndex = 5
        Me.txEmail.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Company:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Email:"
        '
        'txCode
        '
        Me.txCode.Location = New System.Drawing.Point(88, 120)
        Me.txCode.Name = "txCode"
        Me.txCode.Size = New System.Drawing.Size(384, 20)
        Me.txCode.TabIndex = 6
        Me.txCode.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Code:"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(168, 280)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'btnGetActivation
        '
        Me.btnGetActivation.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGetActivation.Location = New System.Drawing.Point(24, 280)
        Me.btnGetActivation.Name = "btnGetActivation"
        Me.btnGetActivation.Size = New System.Drawing.Size(120, 23)
        Me.btnGetActivation.TabIndex = 8
        Me.btnGetActivation.Text = "Activate"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(280, 224)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(192, 32)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Or, request login credentials and instructions to activate using a browser"
        Me.LinkLabel1.Visible = False
        '
        'btnLicenseServer
        '
        Me.btnLicenseServer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnLicenseServer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLicenseServer.Location = New System.Drawing.Point(24, 216)
        Me.btnLicenseServer.Name = "btnLicenseServer"
        Me.btnLicenseServer.Size = New System.Drawing.Size(232, 32)
        Me.btnLicenseServer.TabIndex = 9
        Me.btnLicenseServer.Text = "Request login credentials and instructions to activate."
        '
        'lbActivate
        '
        Me.lbActivate.ActiveLinkColor = System.Drawing.Color.Black
        Me.lbActivate.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbActivate.Location = New System.Drawing.Point(24, 264)
        Me.lbActivate.Name = "lbActivate"
        Me.lbActivate.Size = New System.Drawing.Size(216, 16)
        Me.lbActivate.TabIndex = 10
        Me.lbActivate.TabStop = True
        Me.lbActivate.Text = "Activate with Licence Key"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(328, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Days Remaining:"
        '
        'lbDaysRemaining
        '
        Me.lbDaysRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lbDaysRemaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.3478279!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDaysRemaining.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbDaysRemaining.Location = New System.Drawing.Point(328, 8)
        Me.lbDaysRemaining.Name = "lbDaysRemaining"
        Me.lbDaysRemaining.Size = New System.Drawing.Size(144, 40)
        Me.lbDaysRemaining.TabIndex = 0
        Me.lbDaysRemaining.Text = "120"
        Me.lbDaysRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabelProxy
        '
        Me.LinkLabelProxy.Location = New System.Drawing.Point(280, 64)
        Me.LinkLabelProxy.Name = "LinkLabelProxy"
        Me.LinkLabelProxy.Size = New System.Drawing.Size(168, 16)
        Me.LinkLabelProxy.TabIndex = 12
        Me.LinkLabelProxy.TabStop = True
        Me.LinkLabelProxy.Text = "Proxy Authentication Required?"
        '
        'LabelProduct
        '
        Me.LabelProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelProduct.Location = New System.Drawing.Point(0, 0)
        Me.LabelProduct.Name = "LabelProduct"
        Me.LabelProduct.Size = New System.Drawing.Size(440, 16)
        Me.LabelProduct.TabIndex = 6
        Me.LabelProduct.Text = "Product:"
        '
        'Activation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.LinkLabelProxy)
        Me.Controls.Add(Me.lbDaysRemaining)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbActivate)
        Me.Controls.Add(Me.btnLicenseServer)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.btnGetActivation)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txCode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PanelInstance)
        Me.Controls.Add(Me.LabelInstructions)
        Me.DockPadding.Top = 20
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Activation"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activation"
        Me.PanelInstance.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

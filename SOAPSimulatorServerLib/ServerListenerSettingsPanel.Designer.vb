<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerListenerSettingsPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ServerListenerSettingsPanel))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txURI = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txPort = New System.Windows.Forms.TextBox()
        Me.txName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbID = New System.Windows.Forms.Label()
        Me.PanelSettings = New System.Windows.Forms.Panel()
        Me.lbName = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelServer = New System.Windows.Forms.Panel()
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbIP = New System.Windows.Forms.ComboBox()
        Me.btnTestPort = New System.Windows.Forms.Button()
        Me.cbListeners = New System.Windows.Forms.ComboBox()
        Me.lbActiveListeners = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbProtocol = New System.Windows.Forms.ComboBox()
        Me.PanelSSL = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSelectKeyPair = New System.Windows.Forms.Button()
        Me.txCertHash = New System.Windows.Forms.TextBox()
        Me.cbSSLX509Auth = New System.Windows.Forms.CheckBox()
        Me.tabPolicyType = New ActiproSoftware.TabStripPanel.FitTabStripPanel()
        Me.PanelHTTP = New System.Windows.Forms.Panel()
        Me.PanelMQ = New System.Windows.Forms.Panel()
        Me.PanelJMS = New System.Windows.Forms.Panel()
        Me.MpSimulatorMQ1 = New GarroTro.MPSimulatorMQ()
        Me.MpSimulatorJMS1 = New GarroTro.MPSimulatorJMS()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbJMS = New System.Windows.Forms.RadioButton()
        Me.rbMQ = New System.Windows.Forms.RadioButton()
        Me.rbHTTP = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelSettings.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelServer.SuspendLayout()
        Me.PanelSSL.SuspendLayout()
        CType(Me.tabPolicyType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPolicyType.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(372, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 18)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "IP Address"
        Me.ToolTip1.SetToolTip(Me.Label5, "This should contain the IP address that the listener will be associated with. Ent" & _
                "er the default '0.0.0.0' IP address to listen on all available IP addresses.")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        '
        'txURI
        '
        Me.txURI.Enabled = False
        Me.txURI.Location = New System.Drawing.Point(180, 10)
        Me.txURI.Name = "txURI"
        Me.txURI.Size = New System.Drawing.Size(308, 20)
        Me.txURI.TabIndex = 0
        Me.txURI.Text = ""
        Me.ToolTip1.SetToolTip(Me.txURI, "Auto-generated URI for this listener.")
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(138, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "URI"
        '
        'txPort
        '
        Me.txPort.Location = New System.Drawing.Point(180, 201)
        Me.txPort.Name = "txPort"
        Me.txPort.ReadOnly = True
        Me.txPort.Size = New System.Drawing.Size(188, 20)
        Me.txPort.TabIndex = 30
        Me.txPort.Text = ""
        Me.ToolTip1.SetToolTip(Me.txPort, "This should contain the port that the listener will be associated with.")
        '
        'txName
        '
        Me.txName.Location = New System.Drawing.Point(46, 10)
        Me.txName.Name = "txName"
        Me.txName.Size = New System.Drawing.Size(86, 20)
        Me.txName.TabIndex = 1
        Me.txName.Text = ""
        Me.ToolTip1.SetToolTip(Me.txName, "This should contain the name of the listener.")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(136, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Port"
        '
        'lbID
        '
        Me.lbID.Location = New System.Drawing.Point(-36, 0)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(27, 16)
        Me.lbID.TabIndex = 2
        Me.lbID.Text = "ID"
        '
        'PanelSettings
        '
        Me.PanelSettings.Controls.Add(Me.lbName)
        Me.PanelSettings.Controls.Add(Me.PictureBox1)
        Me.PanelSettings.Controls.Add(Me.PanelServer)
        Me.PanelSettings.Controls.Add(Me.lbTitle)
        Me.PanelSettings.Location = New System.Drawing.Point(0, 0)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(616, 392)
        Me.PanelSettings.TabIndex = 0
        '
        'lbName
        '
        Me.lbName.BackColor = System.Drawing.Color.White
        Me.lbName.Location = New System.Drawing.Point(48, -12)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(36, 16)
        Me.lbName.TabIndex = 1
        Me.lbName.Text = "Name"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, -16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PanelServer
        '
        Me.PanelServer.Controls.Add(Me.GroupBox2)
        Me.PanelServer.Controls.Add(Me.GroupBox1)
        Me.PanelServer.Controls.Add(Me.PanelTop)
        Me.PanelServer.Controls.Add(Me.txPort)
        Me.PanelServer.Controls.Add(Me.Label2)
        Me.PanelServer.Controls.Add(Me.Label5)
        Me.PanelServer.Controls.Add(Me.cbIP)
        Me.PanelServer.Controls.Add(Me.btnTestPort)
        Me.PanelServer.Controls.Add(Me.cbListeners)
        Me.PanelServer.Controls.Add(Me.lbActiveListeners)
        Me.PanelServer.Controls.Add(Me.Label3)
        Me.PanelServer.Controls.Add(Me.cbProtocol)
        Me.PanelServer.Controls.Add(Me.PanelSSL)
        Me.PanelServer.Controls.Add(Me.tabPolicyType)
        Me.PanelServer.Location = New System.Drawing.Point(16, 0)
        Me.PanelServer.Name = "PanelServer"
        Me.PanelServer.Size = New System.Drawing.Size(600, 392)
        Me.PanelServer.TabIndex = 2
        '
        'lbTitle
        '
        Me.lbTitle.BackColor = System.Drawing.Color.White
        Me.lbTitle.Location = New System.Drawing.Point(1, -9)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(80, 16)
        Me.lbTitle.TabIndex = 0
        Me.lbTitle.Text = "Server Listener"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(374, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Network Interface"
        Me.ToolTip1.SetToolTip(Me.Label6, "This should contain the IP address that the listener will be associated with. Ent" & _
                "er the default '0.0.0.0' IP address to listen on all available IP addresses.")
        '
        'cbIP
        '
        Me.cbIP.Location = New System.Drawing.Point(180, 225)
        Me.cbIP.Name = "cbIP"
        Me.cbIP.Size = New System.Drawing.Size(184, 21)
        Me.cbIP.TabIndex = 32
        '
        'btnTestPort
        '
        Me.btnTestPort.Location = New System.Drawing.Point(288, 253)
        Me.btnTestPort.Name = "btnTestPort"
        Me.btnTestPort.Size = New System.Drawing.Size(76, 24)
        Me.btnTestPort.TabIndex = 34
        Me.btnTestPort.Text = "Test Port"
        '
        'cbListeners
        '
        Me.cbListeners.Location = New System.Drawing.Point(180, 25)
        Me.cbListeners.Name = "cbListeners"
        Me.cbListeners.Size = New System.Drawing.Size(184, 21)
        Me.cbListeners.TabIndex = 1
        '
        'lbActiveListeners
        '
        Me.lbActiveListeners.Location = New System.Drawing.Point(316, 29)
        Me.lbActiveListeners.Name = "lbActiveListeners"
        Me.lbActiveListeners.Size = New System.Drawing.Size(112, 16)
        Me.lbActiveListeners.TabIndex = 47
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Listener"
        '
        'cbProtocol
        '
        Me.cbProtocol.Location = New System.Drawing.Point(180, 174)
        Me.cbProtocol.Name = "cbProtocol"
        Me.cbProtocol.Size = New System.Drawing.Size(184, 21)
        Me.cbProtocol.TabIndex = 28
        '
        'PanelSSL
        '
        Me.PanelSSL.Controls.Add(Me.Label7)
        Me.PanelSSL.Controls.Add(Me.btnSelectKeyPair)
        Me.PanelSSL.Controls.Add(Me.txCertHash)
        Me.PanelSSL.Controls.Add(Me.cbSSLX509Auth)
        Me.PanelSSL.Location = New System.Drawing.Point(8, 306)
        Me.PanelSSL.Name = "PanelSSL"
        Me.PanelSSL.Size = New System.Drawing.Size(592, 80)
        Me.PanelSSL.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "SSL Options:"
        '
        'btnSelectKeyPair
        '
        Me.btnSelectKeyPair.Location = New System.Drawing.Point(368, 48)
        Me.btnSelectKeyPair.Name = "btnSelectKeyPair"
        Me.btnSelectKeyPair.Size = New System.Drawing.Size(97, 22)
        Me.btnSelectKeyPair.TabIndex = 40
        Me.btnSelectKeyPair.Text = "Set Key Pair"
        Me.ToolTip1.SetToolTip(Me.btnSelectKeyPair, "Specify self signed key pair to perform the SSL connection with the service.")
        '
        'txCertHash
        '
        Me.txCertHash.Enabled = False
        Me.txCertHash.Location = New System.Drawing.Point(188, 24)
        Me.txCertHash.Name = "txCertHash"
        Me.txCertHash.ReadOnly = True
        Me.txCertHash.Size = New System.Drawing.Size(292, 20)
        Me.txCertHash.TabIndex = 38
        Me.txCertHash.Text = ""
        '
        'cbSSLX509Auth
        '
        Me.cbSSLX509Auth.Location = New System.Drawing.Point(36, 28)
        Me.cbSSLX509Auth.Name = "cbSSLX509Auth"
        Me.cbSSLX509Auth.Size = New System.Drawing.Size(152, 16)
        Me.cbSSLX509Auth.TabIndex = 37
        Me.cbSSLX509Auth.Text = "X.509 Client Authentication"
        '
        'tabPolicyType
        '
        Me.tabPolicyType.Controls.Add(Me.PanelHTTP)
        Me.tabPolicyType.Controls.Add(Me.PanelMQ)
        Me.tabPolicyType.Controls.Add(Me.PanelJMS)
        Me.tabPolicyType.Location = New System.Drawing.Point(0, 97)
        Me.tabPolicyType.Name = "tabPolicyType"
        Me.tabPolicyType.PanelStyle = ActiproSoftware.TabStripPanel.TabStripPanelStyle.Office2003
        Me.tabPolicyType.SelectedIndex = 0
        Me.tabPolicyType.SelectedPanel = Me.PanelHTTP
        Me.tabPolicyType.Size = New System.Drawing.Size(598, 205)
        Me.tabPolicyType.TabIndex = 44
        Me.tabPolicyType.TabStop = False
        '
        'PanelHTTP
        '
        Me.PanelHTTP.AutoScroll = True
        Me.PanelHTTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelHTTP.Location = New System.Drawing.Point(1, 26)
        Me.PanelHTTP.Name = "PanelHTTP"
        Me.PanelHTTP.Size = New System.Drawing.Size(596, 178)
        Me.PanelHTTP.TabIndex = 0
        '
        'PanelMQ
        '
        Me.PanelMQ.Location = New System.Drawing.Point(1, 26)
        Me.PanelMQ.Name = "PanelMQ"
        Me.PanelMQ.Size = New System.Drawing.Size(596, 178)
        Me.PanelMQ.TabIndex = 0
        '
        'PanelJMS
        '
        Me.PanelJMS.Location = New System.Drawing.Point(1, 26)
        Me.PanelJMS.Name = "PanelJMS"
        Me.PanelJMS.Size = New System.Drawing.Size(596, 178)
        Me.PanelJMS.TabIndex = 0
        '
        'MpSimulatorMQ1
        '
        Me.MpSimulatorMQ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MpSimulatorMQ1.Location = New System.Drawing.Point(169, 29)
        Me.MpSimulatorMQ1.Name = "MpSimulatorMQ1"
        Me.MpSimulatorMQ1.Size = New System.Drawing.Size(390, 142)
        Me.MpSimulatorMQ1.TabIndex = 1
        '
        'MpSimulatorJMS1
        '
        Me.MpSimulatorJMS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MpSimulatorJMS1.Location = New System.Drawing.Point(169, 29)
        Me.MpSimulatorJMS1.Name = "MpSimulatorJMS1"
        Me.MpSimulatorJMS1.Size = New System.Drawing.Size(390, 142)
        Me.MpSimulatorJMS1.TabIndex = 2
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.Label6)
        Me.PanelTop.Controls.Add(Me.txURI)
        Me.PanelTop.Controls.Add(Me.Label4)
        Me.PanelTop.Controls.Add(Me.txName)
        Me.PanelTop.Controls.Add(Me.Label1)
        Me.PanelTop.Location = New System.Drawing.Point(16, 46)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(560, 40)
        Me.PanelTop.TabIndex = 40
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbJMS)
        Me.GroupBox1.Controls.Add(Me.rbMQ)
        Me.GroupBox1.Controls.Add(Me.rbHTTP)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 66)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        '
        'rbJMS
        '
        Me.rbJMS.Location = New System.Drawing.Point(12, 42)
        Me.rbJMS.Name = "rbJMS"
        Me.rbJMS.Size = New System.Drawing.Size(148, 18)
        Me.rbJMS.TabIndex = 2
        Me.rbJMS.Text = "Message-Oriented Middleware"
        '
        'rbMQ
        '
        Me.rbMQ.Location = New System.Drawing.Point(12, 24)
        Me.rbMQ.Name = "rbMQ"
        Me.rbMQ.Size = New System.Drawing.Size(148, 18)
        Me.rbMQ.TabIndex = 1
        Me.rbMQ.Text = "Message-Oriented Middleware"
        '
        'rbHTTP
        '
        Me.rbHTTP.Location = New System.Drawing.Point(12, 8)
        Me.rbHTTP.Name = "rbHTTP"
        Me.rbHTTP.Size = New System.Drawing.Size(144, 18)
        Me.rbHTTP.TabIndex = 0
        Me.rbHTTP.Text = "HTTP 1.0 / HTTP 1.1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MpSimulatorJMS1)
        Me.GroupBox2.Controls.Add(Me.MpSimulatorMQ1)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 142)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        '
        'ServerListenerSettingsPanel
        '
        Me.Controls.Add(Me.PanelSettings)
        Me.Name = "ServerListenerSettingsPanel"
        Me.Size = New System.Drawing.Size(616, 392)
        Me.PanelSettings.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelServer.ResumeLayout(False)
        Me.PanelSSL.ResumeLayout(False)
        CType(Me.tabPolicyType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPolicyType.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txURI As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txPort As System.Windows.Forms.TextBox
    Friend WithEvents txName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents PanelSettings As System.Windows.Forms.Panel
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelServer As System.Windows.Forms.Panel
    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbIP As System.Windows.Forms.ComboBox
    Friend WithEvents btnTestPort As System.Windows.Forms.Button
    Friend WithEvents cbListeners As System.Windows.Forms.ComboBox
    Friend WithEvents lbActiveListeners As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents PanelSSL As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSelectKeyPair As System.Windows.Forms.Button
    Friend WithEvents txCertHash As System.Windows.Forms.TextBox
    Friend WithEvents cbSSLX509Auth As System.Windows.Forms.CheckBox
    Friend WithEvents tabPolicyType As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents PanelHTTP As System.Windows.Forms.Panel
    Friend WithEvents PanelMQ As System.Windows.Forms.Panel
    Friend WithEvents PanelJMS As System.Windows.Forms.Panel
    Friend WithEvents MpSimulatorMQ1 As GarroTro.MPSimulatorMQ
    Friend WithEvents MpSimulatorJMS1 As GarroTro.MPSimulatorJMS
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbJMS As System.Windows.Forms.RadioButton
    Friend WithEvents rbMQ As System.Windows.Forms.RadioButton
    Friend WithEvents rbHTTP As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

End Class

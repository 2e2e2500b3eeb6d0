<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RuntimeServerPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RuntimeServerPanel))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbName = New System.Windows.Forms.Label()
        Me.PBIdle = New System.Windows.Forms.PictureBox()
        Me.PBActive = New System.Windows.Forms.PictureBox()
        Me.PBActive2 = New System.Windows.Forms.PictureBox()
        Me.TimerAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.linkWSDL = New System.Windows.Forms.LinkLabel()
        Me.lbWSDL = New System.Windows.Forms.Label()
        Me.cbListeners = New System.Windows.Forms.ComboBox()
        Me.lbActiveListeners = New System.Windows.Forms.Label()
        Me.ContextMenuLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pbCopyClipboard = New System.Windows.Forms.PictureBox()
        Me.IconCollapse = New System.Windows.Forms.PictureBox()
        Me.IconExpand = New System.Windows.Forms.PictureBox()
        Me.ListenerTree = New System.Windows.Forms.TreeView()
        Me.PanelWSDLLink = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbFail = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbPass = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbRequestBytes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbResponseBytes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelHTTP = New System.Windows.Forms.Panel()
        Me.PanelMQ = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbMqPutQueue = New System.Windows.Forms.Label()
        Me.lbMqGetQueue = New System.Windows.Forms.Label()
        Me.lbMqQueueManager = New System.Windows.Forms.Label()
        Me.lbMqChannel = New System.Windows.Forms.Label()
        Me.lbMqServer = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabPolicyType = New ActiproSoftware.TabStripPanel.FitTabStripPanel()
        Me.PanelJMS = New System.Windows.Forms.Panel()
        Me.lbJMSPutQueue = New System.Windows.Forms.Label()
        Me.lbJmsGetQueue = New System.Windows.Forms.Label()
        Me.lbJmsProviderUri = New System.Windows.Forms.Label()
        Me.lbJmsNaming = New System.Windows.Forms.Label()
        Me.lbJmsJvm = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbStatusMessage = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.PBIdle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBActive2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuLink.SuspendLayout()
        CType(Me.pbCopyClipboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconCollapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconExpand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWSDLLink.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelMQ.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPolicyType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPolicyType.SuspendLayout()
        Me.PanelJMS.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lbName
        '
        Me.lbName.BackColor = System.Drawing.Color.Transparent
        Me.lbName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbName.Location = New System.Drawing.Point(35, -2)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(296, 19)
        Me.lbName.TabIndex = 18
        Me.lbName.Text = "Listener Name"
        Me.lbName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lbName, "This is the simulation endpoint name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "XSI " & _
        "uses this name in URI")
        '
        'PBIdle
        '
        Me.PBIdle.BackColor = System.Drawing.Color.Transparent
        Me.PBIdle.Image = CType(resources.GetObject("PBIdle.Image"), System.Drawing.Image)
        Me.PBIdle.Location = New System.Drawing.Point(4, -2)
        Me.PBIdle.Name = "PBIdle"
        Me.PBIdle.Size = New System.Drawing.Size(24, 24)
        Me.PBIdle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBIdle.TabIndex = 163
        Me.PBIdle.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBIdle, "Listener Idle")
        '
        'PBActive
        '
        Me.PBActive.BackColor = System.Drawing.Color.Transparent
        Me.PBActive.Image = CType(resources.GetObject("PBActive.Image"), System.Drawing.Image)
        Me.PBActive.Location = New System.Drawing.Point(4, -2)
        Me.PBActive.Name = "PBActive"
        Me.PBActive.Size = New System.Drawing.Size(24, 24)
        Me.PBActive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBActive.TabIndex = 164
        Me.PBActive.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBActive, "Listener Active")
        Me.PBActive.Visible = False
        '
        'PBActive2
        '
        Me.PBActive2.BackColor = System.Drawing.Color.Transparent
        Me.PBActive2.Image = CType(resources.GetObject("PBActive2.Image"), System.Drawing.Image)
        Me.PBActive2.Location = New System.Drawing.Point(4, -2)
        Me.PBActive2.Name = "PBActive2"
        Me.PBActive2.Size = New System.Drawing.Size(24, 24)
        Me.PBActive2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBActive2.TabIndex = 165
        Me.PBActive2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBActive2, "Listener Active")
        Me.PBActive2.Visible = False
        '
        'TimerAnimation
        '
        '
        'linkWSDL
        '
        Me.linkWSDL.AutoSize = True
        Me.linkWSDL.BackColor = System.Drawing.Color.Transparent
        Me.linkWSDL.Location = New System.Drawing.Point(68, 8)
        Me.linkWSDL.Name = "linkWSDL"
        Me.linkWSDL.Size = New System.Drawing.Size(12, 13)
        Me.linkWSDL.TabIndex = 183
        Me.linkWSDL.TabStop = True
        Me.linkWSDL.Tag = ""
        Me.linkWSDL.Text = "..."
        Me.ToolTip1.SetToolTip(Me.linkWSDL, "Right click to copy link")
        '
        'lbWSDL
        '
        Me.lbWSDL.AutoSize = True
        Me.lbWSDL.BackColor = System.Drawing.Color.Transparent
        Me.lbWSDL.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbWSDL.Location = New System.Drawing.Point(4, 2)
        Me.lbWSDL.Name = "lbWSDL"
        Me.lbWSDL.Size = New System.Drawing.Size(59, 17)
        Me.lbWSDL.TabIndex = 182
        Me.lbWSDL.Text = "WSDL:"
        '
        'cbListeners
        '
        Me.cbListeners.Location = New System.Drawing.Point(467, 24)
        Me.cbListeners.Name = "cbListeners"
        Me.cbListeners.Size = New System.Drawing.Size(94, 21)
        Me.cbListeners.TabIndex = 169
        Me.ToolTip1.SetToolTip(Me.cbListeners, "These are the end points created after viewing the transport settings")
        '
        'lbActiveListeners
        '
        Me.lbActiveListeners.AutoSize = True
        Me.lbActiveListeners.BackColor = System.Drawing.Color.Transparent
        Me.lbActiveListeners.Location = New System.Drawing.Point(358, 27)
        Me.lbActiveListeners.Name = "lbActiveListeners"
        Me.lbActiveListeners.Size = New System.Drawing.Size(102, 13)
        Me.lbActiveListeners.TabIndex = 168
        Me.lbActiveListeners.Text = "Active Listeners: 0"
        '
        'ContextMenuLink
        '
        Me.ContextMenuLink.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyLinkToolStripMenuItem})
        Me.ContextMenuLink.Name = "ContextMenuLink"
        Me.ContextMenuLink.Size = New System.Drawing.Size(139, 26)
        '
        'CopyLinkToolStripMenuItem
        '
        Me.CopyLinkToolStripMenuItem.Name = "CopyLinkToolStripMenuItem"
        Me.CopyLinkToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.CopyLinkToolStripMenuItem.Text = "Copy &Link"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(4, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 17)
        Me.Label3.TabIndex = 180
        Me.Label3.Text = "HTTP"
        '
        'pbCopyClipboard
        '
        Me.pbCopyClipboard.Image = CType(resources.GetObject("pbCopyClipboard.Image"), System.Drawing.Image)
        Me.pbCopyClipboard.Location = New System.Drawing.Point(88, 5)
        Me.pbCopyClipboard.Name = "pbCopyClipboard"
        Me.pbCopyClipboard.Size = New System.Drawing.Size(22, 22)
        Me.pbCopyClipboard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCopyClipboard.TabIndex = 184
        Me.pbCopyClipboard.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbCopyClipboard, "Copy WSDL to clipboard")
        '
        'IconCollapse
        '
        Me.IconCollapse.BackColor = System.Drawing.Color.Transparent
        Me.IconCollapse.Image = CType(resources.GetObject("IconCollapse.Image"), System.Drawing.Image)
        Me.IconCollapse.Location = New System.Drawing.Point(4, -2)
        Me.IconCollapse.Name = "IconCollapse"
        Me.IconCollapse.Size = New System.Drawing.Size(24, 24)
        Me.IconCollapse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconCollapse.TabIndex = 139
        Me.IconCollapse.TabStop = False
        Me.ToolTip1.SetToolTip(Me.IconCollapse, "Collapse everything")
        Me.IconCollapse.Visible = False
        '
        'IconExpand
        '
        Me.IconExpand.BackColor = System.Drawing.Color.Transparent
        Me.IconExpand.Image = CType(resources.GetObject("IconExpand.Image"), System.Drawing.Image)
        Me.IconExpand.Location = New System.Drawing.Point(4, -2)
        Me.IconExpand.Name = "IconExpand"
        Me.IconExpand.Size = New System.Drawing.Size(24, 24)
        Me.IconExpand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconExpand.TabIndex = 142
        Me.IconExpand.TabStop = False
        Me.ToolTip1.SetToolTip(Me.IconExpand, "Expand everything")
        '
        'ListenerTree
        '
        Me.ListenerTree.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.ListenerTree.Location = New System.Drawing.Point(24, 3)
        Me.ListenerTree.Name = "ListenerTree"
        Me.ListenerTree.Size = New System.Drawing.Size(633, 15)
        Me.ListenerTree.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ListenerTree, "This shows all the operations of the Conversational WSDL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This only manif" & _
        "ests during runtime")
        '
        'PanelWSDLLink
        '
        Me.PanelWSDLLink.BackColor = System.Drawing.Color.Transparent
        Me.PanelWSDLLink.Controls.Add(Me.pbCopyClipboard)
        Me.PanelWSDLLink.Controls.Add(Me.linkWSDL)
        Me.PanelWSDLLink.Controls.Add(Me.lbWSDL)
        Me.PanelWSDLLink.Location = New System.Drawing.Point(89, 3)
        Me.PanelWSDLLink.Name = "PanelWSDLLink"
        Me.PanelWSDLLink.Size = New System.Drawing.Size(112, 21)
        Me.PanelWSDLLink.TabIndex = 186
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbFail, Me.lbPass, Me.lbRequestBytes, Me.lbResponseBytes, Me.lbStatusMessage})
        Me.StatusStrip1.Location = New System.Drawing.Point(1, 197)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(588, 27)
        Me.StatusStrip1.TabIndex = 187
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbFail
        '
        Me.lbFail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbFail.Image = CType(resources.GetObject("lbFail.Image"), System.Drawing.Image)
        Me.lbFail.Name = "lbFail"
        Me.lbFail.Size = New System.Drawing.Size(46, 22)
        Me.lbFail.Text = "Fail: 0"
        Me.lbFail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lbPass
        '
        Me.lbPass.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbPass.Image = CType(resources.GetObject("lbPass.Image"), System.Drawing.Image)
        Me.lbPass.Name = "lbPass"
        Me.lbPass.Size = New System.Drawing.Size(47, 22)
        Me.lbPass.Text = "Pass: 0"
        Me.lbPass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lbRequestBytes
        '
        Me.lbRequestBytes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbRequestBytes.Image = CType(resources.GetObject("lbRequestBytes.Image"), System.Drawing.Image)
        Me.lbRequestBytes.Name = "lbRequestBytes"
        Me.lbRequestBytes.Size = New System.Drawing.Size(53, 22)
        Me.lbRequestBytes.Text = "Req: 0"
        Me.lbRequestBytes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lbResponseBytes
        '
        Me.lbResponseBytes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbResponseBytes.Image = CType(resources.GetObject("lbResponseBytes.Image"), System.Drawing.Image)
        Me.lbResponseBytes.Name = "lbResponseBytes"
        Me.lbResponseBytes.Size = New System.Drawing.Size(54, 22)
        Me.lbResponseBytes.Text = "Res: 0"
        '
        'PanelHTTP
        '
        Me.PanelHTTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.PanelHTTP.Location = New System.Drawing.Point(4, 2)
        Me.PanelHTTP.Name = "PanelHTTP"
        Me.PanelHTTP.Size = New System.Drawing.Size(581, 51)
        Me.PanelHTTP.TabIndex = 189
        '
        'PanelMQ
        '
        Me.PanelMQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.PanelMQ.Controls.Add(Me.PictureBox1)
        Me.PanelMQ.Controls.Add(Me.Label1)
        Me.PanelMQ.Controls.Add(Me.Label4)
        Me.PanelMQ.Controls.Add(Me.Label5)
        Me.PanelMQ.Controls.Add(Me.Label2)
        Me.PanelMQ.Controls.Add(Me.lbMqPutQueue)
        Me.PanelMQ.Controls.Add(Me.lbMqGetQueue)
        Me.PanelMQ.Controls.Add(Me.lbMqQueueManager)
        Me.PanelMQ.Controls.Add(Me.lbMqChannel)
        Me.PanelMQ.Controls.Add(Me.lbMqServer)
        Me.PanelMQ.Controls.Add(Me.Label6)
        Me.PanelMQ.Location = New System.Drawing.Point(4, 6)
        Me.PanelMQ.Name = "PanelMQ"
        Me.PanelMQ.Size = New System.Drawing.Size(581, 115)
        Me.PanelMQ.TabIndex = 190
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(148, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(14, 33)
        Me.PictureBox1.TabIndex = 173
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 163
        Me.Label1.Text = "GET QUEUE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(13, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 166
        Me.Label4.Text = "PUT QUEUE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(13, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 167
        Me.Label5.Text = "QUEUE MANAGER"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(13, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 172
        Me.Label2.Text = "CHANNEL"
        '
        'lbMqPutQueue
        '
        Me.lbMqPutQueue.AutoSize = True
        Me.lbMqPutQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbMqPutQueue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbMqPutQueue.Location = New System.Drawing.Point(173, 59)
        Me.lbMqPutQueue.Name = "lbMqPutQueue"
        Me.lbMqPutQueue.Size = New System.Drawing.Size(85, 14)
        Me.lbMqPutQueue.TabIndex = 171
        Me.lbMqPutQueue.Text = "lbMqPutQueue"
        '
        'lbMqGetQueue
        '
        Me.lbMqGetQueue.AutoSize = True
        Me.lbMqGetQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbMqGetQueue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbMqGetQueue.Location = New System.Drawing.Point(173, 81)
        Me.lbMqGetQueue.Name = "lbMqGetQueue"
        Me.lbMqGetQueue.Size = New System.Drawing.Size(87, 14)
        Me.lbMqGetQueue.TabIndex = 170
        Me.lbMqGetQueue.Text = "lbMqGetQueue"
        '
        'lbMqQueueManager
        '
        Me.lbMqQueueManager.AutoSize = True
        Me.lbMqQueueManager.BackColor = System.Drawing.Color.Transparent
        Me.lbMqQueueManager.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbMqQueueManager.Location = New System.Drawing.Point(173, 104)
        Me.lbMqQueueManager.Name = "lbMqQueueManager"
        Me.lbMqQueueManager.Size = New System.Drawing.Size(115, 14)
        Me.lbMqQueueManager.TabIndex = 169
        Me.lbMqQueueManager.Text = "lbMqQueueManager"
        '
        'lbMqChannel
        '
        Me.lbMqChannel.AutoSize = True
        Me.lbMqChannel.BackColor = System.Drawing.Color.Transparent
        Me.lbMqChannel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbMqChannel.Location = New System.Drawing.Point(173, 125)
        Me.lbMqChannel.Name = "lbMqChannel"
        Me.lbMqChannel.Size = New System.Drawing.Size(74, 14)
        Me.lbMqChannel.TabIndex = 174
        Me.lbMqChannel.Text = "lbMqChannel"
        '
        'lbMqServer
        '
        Me.lbMqServer.AutoSize = True
        Me.lbMqServer.BackColor = System.Drawing.Color.Transparent
        Me.lbMqServer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbMqServer.Location = New System.Drawing.Point(173, 38)
        Me.lbMqServer.Name = "lbMqServer"
        Me.lbMqServer.Size = New System.Drawing.Size(68, 14)
        Me.lbMqServer.TabIndex = 165
        Me.lbMqServer.Text = "lbMqServer"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "MQ Setup"
        '
        'tabPolicyType
        '
        Me.tabPolicyType.Controls.Add(Me.PanelJMS)
        Me.tabPolicyType.Controls.Add(Me.PanelHTTP)
        Me.tabPolicyType.Controls.Add(Me.PanelMQ)
        Me.tabPolicyType.Location = New System.Drawing.Point(2, 49)
        Me.tabPolicyType.Name = "tabPolicyType"
        Me.tabPolicyType.Size = New System.Drawing.Size(588, 130)
        Me.tabPolicyType.TabIndex = 202
        '
        'PanelJMS
        '
        Me.PanelJMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.PanelJMS.Controls.Add(Me.lbJMSPutQueue)
        Me.PanelJMS.Controls.Add(Me.lbJmsGetQueue)
        Me.PanelJMS.Controls.Add(Me.lbJmsProviderUri)
        Me.PanelJMS.Controls.Add(Me.lbJmsNaming)
        Me.PanelJMS.Controls.Add(Me.lbJmsJvm)
        Me.PanelJMS.Controls.Add(Me.Label12)
        Me.PanelJMS.Controls.Add(Me.Label13)
        Me.PanelJMS.Controls.Add(Me.Label14)
        Me.PanelJMS.Controls.Add(Me.Label15)
        Me.PanelJMS.Controls.Add(Me.PictureBox2)
        Me.PanelJMS.Controls.Add(Me.Label16)
        Me.PanelJMS.Location = New System.Drawing.Point(4, 5)
        Me.PanelJMS.Name = "PanelJMS"
        Me.PanelJMS.Size = New System.Drawing.Size(581, 115)
        Me.PanelJMS.TabIndex = 190
        '
        'lbJMSPutQueue
        '
        Me.lbJMSPutQueue.AutoSize = True
        Me.lbJMSPutQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbJMSPutQueue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbJMSPutQueue.Location = New System.Drawing.Point(200, 77)
        Me.lbJMSPutQueue.Name = "lbJMSPutQueue"
        Me.lbJMSPutQueue.Size = New System.Drawing.Size(85, 14)
        Me.lbJMSPutQueue.TabIndex = 171
        Me.lbJMSPutQueue.Text = "lbMqPutQueue"
        '
        'lbJmsGetQueue
        '
        Me.lbJmsGetQueue.AutoSize = True
        Me.lbJmsGetQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsGetQueue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbJmsGetQueue.Location = New System.Drawing.Point(200, 99)
        Me.lbJmsGetQueue.Name = "lbJmsGetQueue"
        Me.lbJmsGetQueue.Size = New System.Drawing.Size(87, 14)
        Me.lbJmsGetQueue.TabIndex = 170
        Me.lbJmsGetQueue.Text = "lbMqGetQueue"
        '
        'lbJmsProviderUri
        '
        Me.lbJmsProviderUri.AutoSize = True
        Me.lbJmsProviderUri.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsProviderUri.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbJmsProviderUri.Location = New System.Drawing.Point(200, 59)
        Me.lbJmsProviderUri.Name = "lbJmsProviderUri"
        Me.lbJmsProviderUri.Size = New System.Drawing.Size(90, 14)
        Me.lbJmsProviderUri.TabIndex = 169
        Me.lbJmsProviderUri.Text = "lbMqPutQueue"
        '
        'lbJmsNaming
        '
        Me.lbJmsNaming.AutoSize = True
        Me.lbJmsNaming.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsNaming.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbJmsNaming.Location = New System.Drawing.Point(200, 44)
        Me.lbJmsNaming.Name = "lbJmsNaming"
        Me.lbJmsNaming.Size = New System.Drawing.Size(85, 14)
        Me.lbJmsNaming.TabIndex = 174
        Me.lbJmsNaming.Text = "lbMqPutQueue"
        '
        'lbJmsJvm
        '
        Me.lbJmsJvm.AutoSize = True
        Me.lbJmsJvm.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsJvm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbJmsJvm.Location = New System.Drawing.Point(200, 29)
        Me.lbJmsJvm.Name = "lbJmsJvm"
        Me.lbJmsJvm.Size = New System.Drawing.Size(75, 14)
        Me.lbJmsJvm.TabIndex = 165
        Me.lbJmsJvm.Text = "lbMqServer"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(12, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 13)
        Me.Label12.TabIndex = 163
        Me.Label12.Text = "PutLogicalDestination"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(12, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(109, 13)
        Me.Label13.TabIndex = 172
        Me.Label13.Text = "GetLogicalDestination"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(12, 58)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 13)
        Me.Label14.TabIndex = 167
        Me.Label14.Text = "JmsProviderUri"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(12, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 13)
        Me.Label15.TabIndex = 166
        Me.Label15.Text = "JmsNamingClass"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(147, 45)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(14, 33)
        Me.PictureBox2.TabIndex = 173
        Me.PictureBox2.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(156, 15)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "JMS Setup"
        '
        'lbStatusMessage
        '
        Me.lbStatusMessage.Name = "lbStatusMessage"
        Me.lbStatusMessage.Size = New System.Drawing.Size(100, 22)
        Me.lbStatusMessage.Text = "Status Message"
        '
        'RuntimeServerPanel
        '
        Me.Controls.Add(Me.ListenerTree)
        Me.Controls.Add(Me.cbListeners)
        Me.Controls.Add(Me.lbActiveListeners)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.IconCollapse)
        Me.Controls.Add(Me.IconExpand)
        Me.Controls.Add(Me.lbName)
        Me.Controls.Add(Me.PBIdle)
        Me.Controls.Add(Me.PBActive)
        Me.Controls.Add(Me.PBActive2)
        Me.Controls.Add(Me.tabPolicyType)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PanelWSDLLink)
        Me.Name = "RuntimeServerPanel"
        Me.Size = New System.Drawing.Size(592, 249)
        CType(Me.PBIdle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBActive2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuLink.ResumeLayout(False)
        CType(Me.pbCopyClipboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconCollapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconExpand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWSDLLink.ResumeLayout(False)
        Me.PanelWSDLLink.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelMQ.ResumeLayout(False)
        Me.PanelMQ.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPolicyType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPolicyType.ResumeLayout(False)
        Me.PanelJMS.ResumeLayout(False)
        Me.PanelJMS.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents PBIdle As System.Windows.Forms.PictureBox
    Friend WithEvents PBActive As System.Windows.Forms.PictureBox
    Friend WithEvents PBActive2 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerAnimation As System.Windows.Forms.Timer
    Friend WithEvents linkWSDL As System.Windows.Forms.LinkLabel
    Friend WithEvents lbWSDL As System.Windows.Forms.Label
    Friend WithEvents cbListeners As System.Windows.Forms.ComboBox
    Friend WithEvents lbActiveListeners As System.Windows.Forms.Label
    Friend WithEvents ContextMenuLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbCopyClipboard As System.Windows.Forms.PictureBox
    Friend WithEvents IconCollapse As System.Windows.Forms.PictureBox
    Friend WithEvents IconExpand As System.Windows.Forms.PictureBox
    Friend WithEvents ListenerTree As System.Windows.Forms.TreeView
    Friend WithEvents PanelWSDLLink As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbFail As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbPass As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbRequestBytes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbResponseBytes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PanelHTTP As System.Windows.Forms.Panel
    Friend WithEvents PanelMQ As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbMqPutQueue As System.Windows.Forms.Label
    Friend WithEvents lbMqGetQueue As System.Windows.Forms.Label
    Friend WithEvents lbMqQueueManager As System.Windows.Forms.Label
    Friend WithEvents lbMqChannel As System.Windows.Forms.Label
    Friend WithEvents lbMqServer As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tabPolicyType As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents PanelJMS As System.Windows.Forms.Panel
    Friend WithEvents lbJMSPutQueue As System.Windows.Forms.Label
    Friend WithEvents lbJmsGetQueue As System.Windows.Forms.Label
    Friend WithEvents lbJmsProviderUri As System.Windows.Forms.Label
    Friend WithEvents lbJmsNaming As System.Windows.Forms.Label
    Friend WithEvents lbJmsJvm As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbStatusMessage As System.Windows.Forms.ToolStripStatusLabel

End Class

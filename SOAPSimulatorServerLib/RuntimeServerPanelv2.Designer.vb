<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RuntimeServerPanelv2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RuntimeServerPanelv2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbName = New System.Windows.Forms.Label
        Me.PBIdle = New System.Windows.Forms.PictureBox
        Me.PBActive = New System.Windows.Forms.PictureBox
        Me.PBActive2 = New System.Windows.Forms.PictureBox
        Me.TimerAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.linkWSDL = New System.Windows.Forms.LinkLabel
        Me.lbWSDL = New System.Windows.Forms.Label
        Me.lbActiveListeners = New System.Windows.Forms.Label
        Me.ContextMenuLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pbCopyClipboard = New System.Windows.Forms.PictureBox
        Me.IconCollapse = New System.Windows.Forms.PictureBox
        Me.IconExpand = New System.Windows.Forms.PictureBox
        Me.PanelWSDLLink = New System.Windows.Forms.Panel
        Me.PanelHTTP = New System.Windows.Forms.Panel
        Me.PanelMQ = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbMqPutQueue = New System.Windows.Forms.Label
        Me.lbMqGetQueue = New System.Windows.Forms.Label
        Me.lbMqQueueManager = New System.Windows.Forms.Label
        Me.lbMqChannel = New System.Windows.Forms.Label
        Me.lbMqServer = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tabPolicyType = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.PanelJMS = New System.Windows.Forms.Panel
        Me.lbJMSPutQueue = New System.Windows.Forms.Label
        Me.lbJmsGetQueue = New System.Windows.Forms.Label
        Me.lbJmsProviderUri = New System.Windows.Forms.Label
        Me.lbJmsNaming = New System.Windows.Forms.Label
        Me.lbJmsJvm = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.ProjectImages = New System.Windows.Forms.ImageList(Me.components)
        Me.SimulatorTestCaseView1 = New SOAPSimulatorServerLib.SimulatorTestCaseView
        Me.lbRequestBytes = New System.Windows.Forms.Label
        Me.lbFail = New System.Windows.Forms.Label
        Me.lbPass = New System.Windows.Forms.Label
        Me.lbResponseBytes = New System.Windows.Forms.Label
        Me.lbStatusMessage = New System.Windows.Forms.Label
        Me.PanelBottomBorder = New System.Windows.Forms.Panel
        Me.PanelActiveListeners = New System.Windows.Forms.Panel
        Me.txListener = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.PBIdle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBActive2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuLink.SuspendLayout()
        CType(Me.pbCopyClipboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconCollapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconExpand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWSDLLink.SuspendLayout()
        Me.PanelHTTP.SuspendLayout()
        Me.PanelMQ.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPolicyType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelJMS.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        '
        'Timer1
        '
        '
        'lbName
        '
        Me.lbName.AutoEllipsis = True
        Me.lbName.BackColor = System.Drawing.Color.Transparent
        Me.lbName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbName.ForeColor = System.Drawing.Color.White
        Me.lbName.Location = New System.Drawing.Point(56, 8)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(308, 24)
        Me.lbName.TabIndex = 0
        Me.lbName.Text = "Name of service"
        Me.lbName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PBIdle
        '
        Me.PBIdle.Image = CType(resources.GetObject("PBIdle.Image"), System.Drawing.Image)
        Me.PBIdle.Location = New System.Drawing.Point(8, 8)
        Me.PBIdle.Name = "PBIdle"
        Me.PBIdle.Size = New System.Drawing.Size(41, 40)
        Me.PBIdle.TabIndex = 1
        Me.PBIdle.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBIdle, "Service is idle")
        Me.PBIdle.Visible = False
        '
        'PBActive
        '
        Me.PBActive.Image = CType(resources.GetObject("PBActive.Image"), System.Drawing.Image)
        Me.PBActive.Location = New System.Drawing.Point(8, 8)
        Me.PBActive.Name = "PBActive"
        Me.PBActive.Size = New System.Drawing.Size(41, 40)
        Me.PBActive.TabIndex = 2
        Me.PBActive.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBActive, "Incoming message!")
        '
        'PBActive2
        '
        Me.PBActive2.Image = CType(resources.GetObject("PBActive2.Image"), System.Drawing.Image)
        Me.PBActive2.Location = New System.Drawing.Point(8, 8)
        Me.PBActive2.Name = "PBActive2"
        Me.PBActive2.Size = New System.Drawing.Size(41, 40)
        Me.PBActive2.TabIndex = 3
        Me.PBActive2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBActive2, "Incoming message!")
        Me.PBActive2.Visible = False
        '
        'TimerAnimation
        '
        '
        'linkWSDL
        '
        Me.linkWSDL.AutoEllipsis = True
        Me.linkWSDL.BackColor = System.Drawing.Color.Transparent
        Me.linkWSDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.linkWSDL.Location = New System.Drawing.Point(96, 21)
        Me.linkWSDL.Name = "linkWSDL"
        Me.linkWSDL.Size = New System.Drawing.Size(393, 16)
        Me.linkWSDL.TabIndex = 1
        Me.linkWSDL.TabStop = True
        Me.linkWSDL.Text = "None"
        Me.ToolTip1.SetToolTip(Me.linkWSDL, "Service URI")
        '
        'lbWSDL
        '
        Me.lbWSDL.AutoEllipsis = True
        Me.lbWSDL.BackColor = System.Drawing.Color.Transparent
        Me.lbWSDL.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbWSDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbWSDL.ForeColor = System.Drawing.Color.Black
        Me.lbWSDL.Location = New System.Drawing.Point(8, 14)
        Me.lbWSDL.Name = "lbWSDL"
        Me.lbWSDL.Size = New System.Drawing.Size(88, 24)
        Me.lbWSDL.TabIndex = 2
        Me.lbWSDL.Text = "Service URI:"
        Me.lbWSDL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbActiveListeners
        '
        Me.lbActiveListeners.ContextMenuStrip = Me.ContextMenuLink
        Me.lbActiveListeners.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbActiveListeners.Location = New System.Drawing.Point(104, 35)
        Me.lbActiveListeners.Name = "lbActiveListeners"
        Me.lbActiveListeners.Size = New System.Drawing.Size(336, 34)
        Me.lbActiveListeners.TabIndex = 13
        Me.lbActiveListeners.Text = "Label1"
        '
        'ContextMenuLink
        '
        Me.ContextMenuLink.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyLinkToolStripMenuItem})
        Me.ContextMenuLink.Name = "ContextMenuLink"
        Me.ContextMenuLink.Size = New System.Drawing.Size(160, 26)
        '
        'CopyLinkToolStripMenuItem
        '
        Me.CopyLinkToolStripMenuItem.Name = "CopyLinkToolStripMenuItem"
        Me.CopyLinkToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CopyLinkToolStripMenuItem.Text = "Copy link to clipboard"
        '
        'pbCopyClipboard
        '
        Me.pbCopyClipboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCopyClipboard.Image = Global.SOAPSimulatorServerLib.My.Resources.Resources.Copy
        Me.pbCopyClipboard.Location = New System.Drawing.Point(496, 17)
        Me.pbCopyClipboard.Name = "pbCopyClipboard"
        Me.pbCopyClipboard.Size = New System.Drawing.Size(24, 24)
        Me.pbCopyClipboard.TabIndex = 3
        Me.pbCopyClipboard.TabStop = False
        '
        'IconCollapse
        '
        Me.IconCollapse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IconCollapse.Image = CType(resources.GetObject("IconCollapse.Image"), System.Drawing.Image)
        Me.IconCollapse.Location = New System.Drawing.Point(408, 80)
        Me.IconCollapse.Name = "IconCollapse"
        Me.IconCollapse.Size = New System.Drawing.Size(16, 16)
        Me.IconCollapse.TabIndex = 4
        Me.IconCollapse.TabStop = False
        Me.IconCollapse.Visible = False
        '
        'IconExpand
        '
        Me.IconExpand.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IconExpand.Image = CType(resources.GetObject("IconExpand.Image"), System.Drawing.Image)
        Me.IconExpand.Location = New System.Drawing.Point(408, 80)
        Me.IconExpand.Name = "IconExpand"
        Me.IconExpand.Size = New System.Drawing.Size(16, 16)
        Me.IconExpand.TabIndex = 5
        Me.IconExpand.TabStop = False
        '
        'PanelWSDLLink
        '
        Me.PanelWSDLLink.Controls.Add(Me.pbCopyClipboard)
        Me.PanelWSDLLink.Controls.Add(Me.lbWSDL)
        Me.PanelWSDLLink.Controls.Add(Me.linkWSDL)
        Me.PanelWSDLLink.Location = New System.Drawing.Point(8, 192)
        Me.PanelWSDLLink.Name = "PanelWSDLLink"
        Me.PanelWSDLLink.Size = New System.Drawing.Size(567, 64)
        Me.PanelWSDLLink.TabIndex = 7
        '
        'PanelHTTP
        '
        Me.PanelHTTP.BackColor = System.Drawing.Color.Transparent
        Me.PanelHTTP.Controls.Add(Me.lbActiveListeners)
        Me.PanelHTTP.Controls.Add(Me.Label5)
        Me.PanelHTTP.Location = New System.Drawing.Point(0, 0)
        Me.PanelHTTP.Name = "PanelHTTP"
        Me.PanelHTTP.Size = New System.Drawing.Size(560, 64)
        Me.PanelHTTP.TabIndex = 0
        '
        'PanelMQ
        '
        Me.PanelMQ.BackColor = System.Drawing.Color.Transparent
        Me.PanelMQ.Controls.Add(Me.PictureBox1)
        Me.PanelMQ.Controls.Add(Me.Label1)
        Me.PanelMQ.Controls.Add(Me.Label4)
        Me.PanelMQ.Controls.Add(Me.Label2)
        Me.PanelMQ.Controls.Add(Me.lbMqPutQueue)
        Me.PanelMQ.Controls.Add(Me.lbMqGetQueue)
        Me.PanelMQ.Controls.Add(Me.lbMqQueueManager)
        Me.PanelMQ.Controls.Add(Me.lbMqChannel)
        Me.PanelMQ.Controls.Add(Me.lbMqServer)
        Me.PanelMQ.Controls.Add(Me.Label6)
        Me.PanelMQ.Location = New System.Drawing.Point(0, 1)
        Me.PanelMQ.Name = "PanelMQ"
        Me.PanelMQ.Size = New System.Drawing.Size(560, 64)
        Me.PanelMQ.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.SOAPSimulatorServerLib.My.Resources.Resources.HRLock_16x16_h
        Me.PictureBox1.Location = New System.Drawing.Point(80, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(104, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "MQ put queue:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(104, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "MQ queue manager:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 24)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Active listeners:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(104, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "MQ channel:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMqPutQueue
        '
        Me.lbMqPutQueue.AutoEllipsis = True
        Me.lbMqPutQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbMqPutQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbMqPutQueue.ForeColor = System.Drawing.Color.Transparent
        Me.lbMqPutQueue.Location = New System.Drawing.Point(336, 43)
        Me.lbMqPutQueue.Name = "lbMqPutQueue"
        Me.lbMqPutQueue.Size = New System.Drawing.Size(216, 16)
        Me.lbMqPutQueue.TabIndex = 11
        Me.lbMqPutQueue.Text = "None"
        '
        'lbMqGetQueue
        '
        Me.lbMqGetQueue.AutoEllipsis = True
        Me.lbMqGetQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbMqGetQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbMqGetQueue.ForeColor = System.Drawing.Color.Transparent
        Me.lbMqGetQueue.Location = New System.Drawing.Point(336, 27)
        Me.lbMqGetQueue.Name = "lbMqGetQueue"
        Me.lbMqGetQueue.Size = New System.Drawing.Size(216, 16)
        Me.lbMqGetQueue.TabIndex = 10
        Me.lbMqGetQueue.Text = "None"
        '
        'lbMqQueueManager
        '
        Me.lbMqQueueManager.AutoEllipsis = True
        Me.lbMqQueueManager.BackColor = System.Drawing.Color.Transparent
        Me.lbMqQueueManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbMqQueueManager.ForeColor = System.Drawing.Color.Transparent
        Me.lbMqQueueManager.Location = New System.Drawing.Point(225, 27)
        Me.lbMqQueueManager.Name = "lbMqQueueManager"
        Me.lbMqQueueManager.Size = New System.Drawing.Size(112, 16)
        Me.lbMqQueueManager.TabIndex = 8
        Me.lbMqQueueManager.Text = "None"
        '
        'lbMqChannel
        '
        Me.lbMqChannel.AutoEllipsis = True
        Me.lbMqChannel.BackColor = System.Drawing.Color.Transparent
        Me.lbMqChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbMqChannel.ForeColor = System.Drawing.Color.Transparent
        Me.lbMqChannel.Location = New System.Drawing.Point(336, 0)
        Me.lbMqChannel.Name = "lbMqChannel"
        Me.lbMqChannel.Size = New System.Drawing.Size(216, 16)
        Me.lbMqChannel.TabIndex = 7
        Me.lbMqChannel.Text = "None"
        '
        'lbMqServer
        '
        Me.lbMqServer.AutoEllipsis = True
        Me.lbMqServer.BackColor = System.Drawing.Color.Transparent
        Me.lbMqServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbMqServer.ForeColor = System.Drawing.Color.Transparent
        Me.lbMqServer.Location = New System.Drawing.Point(96, 0)
        Me.lbMqServer.Name = "lbMqServer"
        Me.lbMqServer.Size = New System.Drawing.Size(128, 16)
        Me.lbMqServer.TabIndex = 9
        Me.lbMqServer.Text = "None"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 10)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "MQ server:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabPolicyType
        '
        Me.tabPolicyType.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tabPolicyType.BackColor = System.Drawing.SystemColors.Control
        Me.tabPolicyType.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.tabPolicyType.Location = New System.Drawing.Point(8, 136)
        Me.tabPolicyType.MinimumPanelSize = New System.Drawing.Size(0, 0)
        Me.tabPolicyType.Name = "tabPolicyType"
        Me.tabPolicyType.Panel1.Color = System.Drawing.SystemColors.Window
        Me.tabPolicyType.Panel1.Controls.Add(Me.PanelHTTP)
        Me.tabPolicyType.Panel1.Text = "HTTP listeners"
        Me.tabPolicyType.Panel1.Visible = True
        Me.tabPolicyType.Panel2.Color = System.Drawing.Color.WhiteSmoke
        Me.tabPolicyType.Panel2.Controls.Add(Me.PanelMQ)
        Me.tabPolicyType.Panel2.Text = "MQ consumers"
        Me.tabPolicyType.Panel2.Visible = False
        Me.tabPolicyType.Panel3.Color = System.Drawing.Color.WhiteSmoke
        Me.tabPolicyType.Panel3.Controls.Add(Me.PanelJMS)
        Me.tabPolicyType.Panel3.Text = "JMS consumers"
        Me.tabPolicyType.Panel3.Visible = False
        Me.tabPolicyType.Panel4.Color = System.Drawing.SystemColors.Window
        Me.tabPolicyType.Panel4.Text = "Panel4"
        Me.tabPolicyType.Panel4.Visible = False
        Me.tabPolicyType.Panel5.Color = System.Drawing.SystemColors.Window
        Me.tabPolicyType.Panel5.Text = "Panel5"
        Me.tabPolicyType.Panel5.Visible = False
        Me.tabPolicyType.SelectedTabIndex = 0
        '
        '
        '
        Me.tabPolicyType.ShortcutsPanel.BackColor = System.Drawing.SystemColors.Control
        Me.tabPolicyType.ShortcutsPanel.ForeColor = System.Drawing.Color.Black
        Me.tabPolicyType.ShortcutsPanel.Location = New System.Drawing.Point(3, 2)
        Me.tabPolicyType.ShortcutsPanel.Size = New System.Drawing.Size(554, 24)
        Me.tabPolicyType.Size = New System.Drawing.Size(568, 88)
        Me.tabPolicyType.TabIndex = 10
        Me.tabPolicyType.TabSizeMode = ActiproSoftware.TabStripPanel.SharedTabSizeMode.Fit
        Me.tabPolicyType.Text = "FitTabStripPanel1"
        '
        'PanelJMS
        '
        Me.PanelJMS.BackColor = System.Drawing.Color.Transparent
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
        Me.PanelJMS.Location = New System.Drawing.Point(3, 0)
        Me.PanelJMS.Name = "PanelJMS"
        Me.PanelJMS.Size = New System.Drawing.Size(560, 64)
        Me.PanelJMS.TabIndex = 11
        '
        'lbJMSPutQueue
        '
        Me.lbJMSPutQueue.AutoEllipsis = True
        Me.lbJMSPutQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbJMSPutQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbJMSPutQueue.ForeColor = System.Drawing.Color.Transparent
        Me.lbJMSPutQueue.Location = New System.Drawing.Point(336, 43)
        Me.lbJMSPutQueue.Name = "lbJMSPutQueue"
        Me.lbJMSPutQueue.Size = New System.Drawing.Size(216, 16)
        Me.lbJMSPutQueue.TabIndex = 11
        Me.lbJMSPutQueue.Text = "None"
        '
        'lbJmsGetQueue
        '
        Me.lbJmsGetQueue.AutoEllipsis = True
        Me.lbJmsGetQueue.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsGetQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbJmsGetQueue.ForeColor = System.Drawing.Color.Transparent
        Me.lbJmsGetQueue.Location = New System.Drawing.Point(336, 27)
        Me.lbJmsGetQueue.Name = "lbJmsGetQueue"
        Me.lbJmsGetQueue.Size = New System.Drawing.Size(216, 16)
        Me.lbJmsGetQueue.TabIndex = 10
        Me.lbJmsGetQueue.Text = "None"
        '
        'lbJmsProviderUri
        '
        Me.lbJmsProviderUri.AutoEllipsis = True
        Me.lbJmsProviderUri.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsProviderUri.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbJmsProviderUri.ForeColor = System.Drawing.Color.Transparent
        Me.lbJmsProviderUri.Location = New System.Drawing.Point(336, 0)
        Me.lbJmsProviderUri.Name = "lbJmsProviderUri"
        Me.lbJmsProviderUri.Size = New System.Drawing.Size(216, 16)
        Me.lbJmsProviderUri.TabIndex = 7
        Me.lbJmsProviderUri.Text = "None"
        '
        'lbJmsNaming
        '
        Me.lbJmsNaming.AutoEllipsis = True
        Me.lbJmsNaming.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsNaming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbJmsNaming.ForeColor = System.Drawing.Color.Black
        Me.lbJmsNaming.Location = New System.Drawing.Point(104, 0)
        Me.lbJmsNaming.Name = "lbJmsNaming"
        Me.lbJmsNaming.Size = New System.Drawing.Size(224, 16)
        Me.lbJmsNaming.TabIndex = 9
        Me.lbJmsNaming.Text = "None"
        '
        'lbJmsJvm
        '
        Me.lbJmsJvm.AutoEllipsis = True
        Me.lbJmsJvm.BackColor = System.Drawing.Color.Transparent
        Me.lbJmsJvm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbJmsJvm.ForeColor = System.Drawing.Color.Transparent
        Me.lbJmsJvm.Location = New System.Drawing.Point(225, 27)
        Me.lbJmsJvm.Name = "lbJmsJvm"
        Me.lbJmsJvm.Size = New System.Drawing.Size(112, 16)
        Me.lbJmsJvm.TabIndex = 8
        Me.lbJmsJvm.Text = "None"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(104, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 16)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "JMS put queue:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(104, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 16)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "JMS JVM:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(8, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 24)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Active listeners:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(336, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "JMS provider URI:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.SOAPSimulatorServerLib.My.Resources.Resources.HRLock_16x16_h
        Me.PictureBox2.Location = New System.Drawing.Point(80, 21)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 10)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "JMS naming:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.Color.Transparent
        Me.PanelBottom.Controls.Add(Me.tabPolicyType)
        Me.PanelBottom.Controls.Add(Me.PanelWSDLLink)
        Me.PanelBottom.Controls.Add(Me.lbName)
        Me.PanelBottom.Controls.Add(Me.PBIdle)
        Me.PanelBottom.Controls.Add(Me.PBActive)
        Me.PanelBottom.Controls.Add(Me.PBActive2)
        Me.PanelBottom.Location = New System.Drawing.Point(0, 0)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(583, 267)
        Me.PanelBottom.TabIndex = 12
        '
        'ProjectImages
        '
        Me.ProjectImages.ImageStream = CType(resources.GetObject("ProjectImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ProjectImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ProjectImages.Images.SetKeyName(0, "")
        Me.ProjectImages.Images.SetKeyName(1, "")
        '
        'SimulatorTestCaseView1
        '
        Me.SimulatorTestCaseView1.AllowDrop = True
        Me.SimulatorTestCaseView1.BackColor = System.Drawing.Color.White
        Me.SimulatorTestCaseView1.BorderStyle = ActiproSoftware.UIStudio.Dock.PanelBorderStyle.None
        Me.SimulatorTestCaseView1.Location = New System.Drawing.Point(1, 8)
        Me.SimulatorTestCaseView1.Name = "SimulatorTestCaseView1"
        Me.SimulatorTestCaseView1.OperationView = True
        Me.SimulatorTestCaseView1.Size = New System.Drawing.Size(581, 24)
        Me.SimulatorTestCaseView1.TabIndex = 0
        '
        'lbRequestBytes
        '
        Me.lbRequestBytes.BackColor = System.Drawing.Color.Transparent
        Me.lbRequestBytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbRequestBytes.Location = New System.Drawing.Point(408, 40)
        Me.lbRequestBytes.Name = "lbRequestBytes"
        Me.lbRequestBytes.Size = New System.Drawing.Size(16, 16)
        Me.lbRequestBytes.TabIndex = 11
        '
        'lbFail
        '
        Me.lbFail.BackColor = System.Drawing.Color.Transparent
        Me.lbFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbFail.Location = New System.Drawing.Point(384, 24)
        Me.lbFail.Name = "lbFail"
        Me.lbFail.Size = New System.Drawing.Size(16, 16)
        Me.lbFail.TabIndex = 9
        '
        'lbPass
        '
        Me.lbPass.BackColor = System.Drawing.Color.Transparent
        Me.lbPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbPass.Location = New System.Drawing.Point(408, 24)
        Me.lbPass.Name = "lbPass"
        Me.lbPass.Size = New System.Drawing.Size(16, 16)
        Me.lbPass.TabIndex = 8
        '
        'lbResponseBytes
        '
        Me.lbResponseBytes.BackColor = System.Drawing.Color.Transparent
        Me.lbResponseBytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbResponseBytes.Location = New System.Drawing.Point(408, 56)
        Me.lbResponseBytes.Name = "lbResponseBytes"
        Me.lbResponseBytes.Size = New System.Drawing.Size(16, 16)
        Me.lbResponseBytes.TabIndex = 12
        '
        'lbStatusMessage
        '
        Me.lbStatusMessage.BackColor = System.Drawing.Color.Transparent
        Me.lbStatusMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lbStatusMessage.ForeColor = System.Drawing.Color.Transparent
        Me.lbStatusMessage.Location = New System.Drawing.Point(80, 286)
        Me.lbStatusMessage.Name = "lbStatusMessage"
        Me.lbStatusMessage.Size = New System.Drawing.Size(525, 16)
        Me.lbStatusMessage.TabIndex = 3
        Me.lbStatusMessage.Text = "Last Status: waiting for incoming transactions"
        '
        'PanelBottomBorder
        '
        Me.PanelBottomBorder.BackColor = System.Drawing.Color.Transparent
        Me.PanelBottomBorder.Location = New System.Drawing.Point(0, 0)
        Me.PanelBottomBorder.Name = "PanelBottomBorder"
        Me.PanelBottomBorder.Size = New System.Drawing.Size(1, 267)
        Me.PanelBottomBorder.TabIndex = 0
        '
        'PanelActiveListeners
        '
        Me.PanelActiveListeners.BackColor = System.Drawing.Color.Transparent
        Me.PanelActiveListeners.Location = New System.Drawing.Point(1, 235)
        Me.PanelActiveListeners.Name = "PanelActiveListeners"
        Me.PanelActiveListeners.Size = New System.Drawing.Size(583, 50)
        Me.PanelActiveListeners.TabIndex = 15
        '
        'txListener
        '
        Me.txListener.Location = New System.Drawing.Point(187, 160)
        Me.txListener.Name = "txListener"
        Me.txListener.Size = New System.Drawing.Size(360, 20)
        Me.txListener.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(96, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Listeners path:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RuntimeServerPanelv2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PanelActiveListeners)
        Me.Controls.Add(Me.SimulatorTestCaseView1)
        Me.Controls.Add(Me.lbRequestBytes)
        Me.Controls.Add(Me.lbFail)
        Me.Controls.Add(Me.lbPass)
        Me.Controls.Add(Me.lbResponseBytes)
        Me.Controls.Add(Me.lbStatusMessage)
        Me.Controls.Add(Me.IconExpand)
        Me.Controls.Add(Me.IconCollapse)
        Me.Controls.Add(Me.txListener)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelBottomBorder)
        Me.Name = "RuntimeServerPanelv2"
        Me.Size = New System.Drawing.Size(584, 304)
        CType(Me.PBIdle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBActive2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuLink.ResumeLayout(False)
        CType(Me.pbCopyClipboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconCollapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconExpand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWSDLLink.ResumeLayout(False)
        Me.PanelHTTP.ResumeLayout(False)
        Me.PanelMQ.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPolicyType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelJMS.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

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
    Friend WithEvents lbActiveListeners As System.Windows.Forms.Label
    Friend WithEvents ContextMenuLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbCopyClipboard As System.Windows.Forms.PictureBox
    Friend WithEvents IconCollapse As System.Windows.Forms.PictureBox
    Friend WithEvents IconExpand As System.Windows.Forms.PictureBox
    Friend WithEvents PanelWSDLLink As System.Windows.Forms.Panel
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
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents ProjectImages As System.Windows.Forms.ImageList
    Friend WithEvents SimulatorTestCaseView1 As SOAPSimulatorServerLib.SimulatorTestCaseView
    Friend WithEvents lbRequestBytes As System.Windows.Forms.Label
    Friend WithEvents lbFail As System.Windows.Forms.Label
    Friend WithEvents lbPass As System.Windows.Forms.Label
    Friend WithEvents lbResponseBytes As System.Windows.Forms.Label
    Friend WithEvents lbStatusMessage As System.Windows.Forms.Label
    Friend WithEvents PanelBottomBorder As System.Windows.Forms.Panel
    Friend WithEvents PanelActiveListeners As System.Windows.Forms.Panel
    Friend WithEvents txListener As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimulatorTestCaseView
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SimulatorTestCaseView))
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txDisplayFilter = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbFilterType = New System.Windows.Forms.ComboBox()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.ListenerTree = New System.Windows.Forms.TreeView()
        Me.SimulatorSingleTestCaseDetailPanel = New RenbeTor.WSDLTestCaseItemPanel()
        Me.SimulatorAllTestCaseDetailPanel = New RenbeTor.WSDLTestCaseParentPanel()
        Me.tabPolicyType = New ActiproSoftware.TabStripPanel.FitTabStripPanel()
        Me.ProjectImages = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelTop.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabPolicyType.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBottom
        '
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBottom.Location = New System.Drawing.Point(0, 29)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(903, 346)
        Me.PanelBottom.TabIndex = 0
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.txDisplayFilter)
        Me.PanelTop.Controls.Add(Me.Label6)
        Me.PanelTop.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelTop.Controls.Add(Me.Splitter1)
        Me.PanelTop.Controls.Add(Me.ListenerTree)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(903, 29)
        Me.PanelTop.TabIndex = 0
        '
        'txDisplayFilter
        '
        Me.txDisplayFilter.Location = New System.Drawing.Point(567, 5)
        Me.txDisplayFilter.Name = "txDisplayFilter"
        Me.txDisplayFilter.Size = New System.Drawing.Size(111, 20)
        Me.txDisplayFilter.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(464, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 18)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Display Filter:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cbFilterType, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(203, 29)
        Me.TableLayoutPanel1.TabIndex = 24
        '
        'cbFilterType
        '
        Me.cbFilterType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbFilterType.Items.AddRange(New Object() {"Request IP address", "WSDL Name"})
        Me.cbFilterType.Location = New System.Drawing.Point(13, 4)
        Me.cbFilterType.Name = "cbFilterType"
        Me.cbFilterType.Size = New System.Drawing.Size(187, 21)
        Me.cbFilterType.TabIndex = 23
        Me.cbFilterType.Text = "Filter Type"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 29)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(903, 3)
        Me.Splitter1.TabIndex = 22
        Me.Splitter1.TabStop = False
        '
        'ListenerTree
        '
        Me.ListenerTree.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ListenerTree.Location = New System.Drawing.Point(0, 32)
        Me.ListenerTree.Name = "ListenerTree"
        Me.ListenerTree.Size = New System.Drawing.Size(903, 0)
        Me.ListenerTree.TabIndex = 21
        '
        'SimulatorSingleTestCaseDetailPanel
        '
        Me.SimulatorSingleTestCaseDetailPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimulatorSingleTestCaseDetailPanel.Location = New System.Drawing.Point(0, 0)
        Me.SimulatorSingleTestCaseDetailPanel.Name = "SimulatorSingleTestCaseDetailPanel"
        Me.SimulatorSingleTestCaseDetailPanel.Size = New System.Drawing.Size(903, 346)
        Me.SimulatorSingleTestCaseDetailPanel.Stats = Nothing
        Me.SimulatorSingleTestCaseDetailPanel.TabIndex = 2
        Me.SimulatorSingleTestCaseDetailPanel.TestCase = Nothing
        Me.SimulatorSingleTestCaseDetailPanel.TestTitle = ""
        '
        'SimulatorAllTestCaseDetailPanel
        '
        Me.SimulatorAllTestCaseDetailPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimulatorAllTestCaseDetailPanel.Location = New System.Drawing.Point(0, 0)
        Me.SimulatorAllTestCaseDetailPanel.Name = "SimulatorAllTestCaseDetailPanel"
        Me.SimulatorAllTestCaseDetailPanel.Size = New System.Drawing.Size(903, 346)
        Me.SimulatorAllTestCaseDetailPanel.Stats = Nothing
        Me.SimulatorAllTestCaseDetailPanel.TabIndex = 2
        Me.SimulatorAllTestCaseDetailPanel.TestCase = Nothing
        Me.SimulatorAllTestCaseDetailPanel.TestTitle = ""
        '
        'tabPolicyType
        '
        Me.tabPolicyType.CanReorderTabs = False
        Me.tabPolicyType.Controls.Add(Me.SimulatorSingleTestCaseDetailPanel)
        Me.tabPolicyType.Controls.Add(Me.SimulatorAllTestCaseDetailPanel)
        Me.tabPolicyType.ImageList = Me.ProjectImages
        Me.tabPolicyType.Location = New System.Drawing.Point(10, 21)
        Me.tabPolicyType.Name = "tabPolicyType"
        Me.tabPolicyType.Size = New System.Drawing.Size(903, 373)
        Me.tabPolicyType.TabIndex = 8
        Me.tabPolicyType.TabLayoutStyle = ActiproSoftware.TabStripPanel.TabLayoutStyle.ScrollingSingleRowFixedTabs
        '
        'ProjectImages
        '
        Me.ProjectImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ProjectImages.ImageSize = New System.Drawing.Size(16, 16)
        Me.ProjectImages.TransparentColor = System.Drawing.Color.Magenta
        '
        'SimulatorTestCaseView
        '
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.tabPolicyType)
        Me.Name = "SimulatorTestCaseView"
        Me.Size = New System.Drawing.Size(903, 375)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tabPolicyType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txDisplayFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cbFilterType As System.Windows.Forms.ComboBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ListenerTree As System.Windows.Forms.TreeView
    Friend WithEvents SimulatorSingleTestCaseDetailPanel As RenbeTor.WSDLTestCaseItemPanel
    Friend WithEvents SimulatorAllTestCaseDetailPanel As RenbeTor.WSDLTestCaseParentPanel
    Friend WithEvents tabPolicyType As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents ProjectImages As System.Windows.Forms.ImageList

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XpathSelectorPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RVTree As System.Windows.Forms.TreeView
    Friend WithEvents ImageListXPath As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuTree As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemCompareNode As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCompareElement As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCompareAttribute As System.Windows.Forms.MenuItem
    Friend WithEvents PanelRequestSoapLeft As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelTree As System.Windows.Forms.Panel
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRemoveRule As System.Windows.Forms.MenuItem
    Friend WithEvents PanelRules As System.Windows.Forms.Panel
    Friend WithEvents MINodeExists As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementContains As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementNotContains As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementRegEx As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementRange As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementLength As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementEnumeration As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementExact As System.Windows.Forms.MenuItem
    Friend WithEvents MIElementExists As System.Windows.Forms.MenuItem
    Friend WithEvents MIAttrContains As System.Windows.Forms.MenuItem
    Friend WithEvents MIAddrNotContains As System.Windows.Forms.MenuItem
    Friend WithEvents MIAttrRegEx As System.Windows.Forms.MenuItem
    Friend WithEvents MIAttrRange As System.Windows.Forms.MenuItem
    Friend WithEvents MIAttrLength As System.Windows.Forms.MenuItem
    Friend WithEvents MIAttrEnum As System.Windows.Forms.MenuItem
    Friend WithEvents MIAttrExact As System.Windows.Forms.MenuItem
    Friend WithEvents MIAttrExists As System.Windows.Forms.MenuItem
    Friend WithEvents SplitterXPathSelectorPanel As System.Windows.Forms.Splitter
    Friend WithEvents PanelXPathLabelHelp As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelXpathSelectorPanelTop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbViewMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAddXPath As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XpathSelectorPanel))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAddXPath = New System.Windows.Forms.Button
        Me.RVTree = New System.Windows.Forms.TreeView
        Me.ContextMenuTree = New System.Windows.Forms.ContextMenu
        Me.MenuItemCompareNode = New System.Windows.Forms.MenuItem
        Me.MINodeExists = New System.Windows.Forms.MenuItem
        Me.MenuItemCompareElement = New System.Windows.Forms.MenuItem
        Me.MIElementContains = New System.Windows.Forms.MenuItem
        Me.MIElementNotContains = New System.Windows.Forms.MenuItem
        Me.MIElementRegEx = New System.Windows.Forms.MenuItem
        Me.MIElementRange = New System.Windows.Forms.MenuItem
        Me.MIElementLength = New System.Windows.Forms.MenuItem
        Me.MIElementEnumeration = New System.Windows.Forms.MenuItem
        Me.MIElementExact = New System.Windows.Forms.MenuItem
        Me.MIElementExists = New System.Windows.Forms.MenuItem
        Me.MenuItemCompareAttribute = New System.Windows.Forms.MenuItem
        Me.MIAttrContains = New System.Windows.Forms.MenuItem
        Me.MIAddrNotContains = New System.Windows.Forms.MenuItem
        Me.MIAttrRegEx = New System.Windows.Forms.MenuItem
        Me.MIAttrRange = New System.Windows.Forms.MenuItem
        Me.MIAttrLength = New System.Windows.Forms.MenuItem
        Me.MIAttrEnum = New System.Windows.Forms.MenuItem
        Me.MIAttrExact = New System.Windows.Forms.MenuItem
        Me.MIAttrExists = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItemRemoveRule = New System.Windows.Forms.MenuItem
        Me.ImageListXPath = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelRequestSoapLeft = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelTree = New System.Windows.Forms.Panel
        Me.PanelRules = New System.Windows.Forms.Panel
        Me.SplitterXPathSelectorPanel = New System.Windows.Forms.Splitter
        Me.PanelXPathLabelHelp = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelXpathSelectorPanelTop = New System.Windows.Forms.Panel
        Me.cbViewMode = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PanelRequestSoapLeft.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelTree.SuspendLayout()
        Me.PanelXPathLabelHelp.SuspendLayout()
        Me.PanelXpathSelectorPanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAddXPath
        '
        Me.btnAddXPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddXPath.ForeColor = System.Drawing.Color.Black
        Me.btnAddXPath.Image = CType(resources.GetObject("btnAddXPath.Image"), System.Drawing.Image)
        Me.btnAddXPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddXPath.Location = New System.Drawing.Point(618, 3)
        Me.btnAddXPath.Name = "btnAddXPath"
        Me.btnAddXPath.Size = New System.Drawing.Size(25, 26)
        Me.btnAddXPath.TabIndex = 0
        Me.btnAddXPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnAddXPath, "Click to define manual XPath.  You can also build XPath expressions from Tree View")
        Me.btnAddXPath.UseVisualStyleBackColor = True
        '
        'RVTree
        '
        Me.RVTree.AllowDrop = True
        Me.RVTree.BackColor = System.Drawing.Color.White
        Me.RVTree.ContextMenu = Me.ContextMenuTree
        Me.RVTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RVTree.HideSelection = False
        Me.RVTree.ImageIndex = 0
        Me.RVTree.ImageList = Me.ImageListXPath
        Me.RVTree.LabelEdit = True
        Me.RVTree.Location = New System.Drawing.Point(35, 0)
        Me.RVTree.Name = "RVTree"
        Me.RVTree.SelectedImageIndex = 0
        Me.RVTree.ShowNodeToolTips = True
        Me.RVTree.Size = New System.Drawing.Size(855, 204)
        Me.RVTree.TabIndex = 0
        '
        'ContextMenuTree
        '
        Me.ContextMenuTree.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemCompareNode, Me.MenuItemCompareElement, Me.MenuItemCompareAttribute, Me.MenuItem1, Me.MenuItemRemoveRule})
        '
        'MenuItemCompareNode
        '
        Me.MenuItemCompareNode.Index = 0
        Me.MenuItemCompareNode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MINodeExists})
        Me.MenuItemCompareNode.Text = "Add XML Node Criteria"
        '
        'MINodeExists
        '
        Me.MINodeExists.Index = 0
        Me.MINodeExists.Text = "Exists"
        '
        'MenuItemCompareElement
        '
        Me.MenuItemCompareElement.Index = 1
        Me.MenuItemCompareElement.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MIElementContains, Me.MIElementNotContains, Me.MIElementRegEx, Me.MIElementRange, Me.MIElementLength, Me.MIElementEnumeration, Me.MIElementExact, Me.MIElementExists})
        Me.MenuItemCompareElement.Text = "Add XML Element Value Criteria"
        '
        'MIElementContains
        '
        Me.MIElementContains.Index = 0
        Me.MIElementContains.Text = "Contains Value"
        '
        'MIElementNotContains
        '
        Me.MIElementNotContains.Index = 1
        Me.MIElementNotContains.Text = "Does Not Contain Value"
        '
        'MIElementRegEx
        '
        Me.MIElementRegEx.Index = 2
        Me.MIElementRegEx.Text = "Regular Expression"
        '
        'MIElementRange
        '
        Me.MIElementRange.Index = 3
        Me.MIElementRange.Text = "Range"
        '
        'MIElementLength
        '
        Me.MIElementLength.Index = 4
        Me.MIElementLength.Text = "Length"
        '
        'MIElementEnumeration
        '
        Me.MIElementEnumeration.Index = 5
        Me.MIElementEnumeration.Text = "Enumeration"
        '
        'MIElementExact
        '
        Me.MIElementExact.Index = 6
        Me.MIElementExact.Text = "Exact Match"
        '
        'MIElementExists
        '
        Me.MIElementExists.Index = 7
        Me.MIElementExists.Text = "Exists"
        '
        'MenuItemCompareAttribute
        '
        Me.MenuItemCompareAttribute.Index = 2
        Me.MenuItemCompareAttribute.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MIAttrContains, Me.MIAddrNotContains, Me.MIAttrRegEx, Me.MIAttrRange, Me.MIAttrLength, Me.MIAttrEnum, Me.MIAttrExact, Me.MIAttrExists})
        Me.MenuItemCompareAttribute.Text = "Add XML Attribute Value Criteria"
        '
        'MIAttrContains
        '
        Me.MIAttrContains.Index = 0
        Me.MIAttrContains.Text = "Contains Value"
        '
        'MIAddrNotContains
        '
        Me.MIAddrNotContains.Index = 1
        Me.MIAddrNotContains.Text = "Does Not Contain Value"
        '
        'MIAttrRegEx
        '
        Me.MIAttrRegEx.Index = 2
        Me.MIAttrRegEx.Text = "Regular Expression"
        '
        'MIAttrRange
        '
        Me.MIAttrRange.Index = 3
        Me.MIAttrRange.Text = "Range"
        '
        'MIAttrLength
        '
        Me.MIAttrLength.Index = 4
        Me.MIAttrLength.Text = "Length"
        '
        'MIAttrEnum
        '
        Me.MIAttrEnum.Index = 5
        Me.MIAttrEnum.Text = "Enumeration"
        '
        'MIAttrExact
        '
        Me.MIAttrExact.Index = 6
        Me.MIAttrExact.Text = "Exact Match"
        '
        'MIAttrExists
        '
        Me.MIAttrExists.Index = 7
        Me.MIAttrExists.Text = "Exists"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'MenuItemRemoveRule
        '
        Me.MenuItemRemoveRule.Index = 4
        Me.MenuItemRemoveRule.Text = "Remove Criteria"
        '
        'ImageListXPath
        '
        Me.ImageListXPath.ImageStream = CType(resources.GetObject("ImageListXPath.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListXPath.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListXPath.Images.SetKeyName(0, "")
        Me.ImageListXPath.Images.SetKeyName(1, "")
        Me.ImageListXPath.Images.SetKeyName(2, "")
        Me.ImageListXPath.Images.SetKeyName(3, "")
        Me.ImageListXPath.Images.SetKeyName(4, "")
        Me.ImageListXPath.Images.SetKeyName(5, "1.gif")
        Me.ImageListXPath.Images.SetKeyName(6, "2.gif")
        Me.ImageListXPath.Images.SetKeyName(7, "3.gif")
        Me.ImageListXPath.Images.SetKeyName(8, "4.gif")
        Me.ImageListXPath.Images.SetKeyName(9, "5.gif")
        Me.ImageListXPath.Images.SetKeyName(10, "6.gif")
        Me.ImageListXPath.Images.SetKeyName(11, "7.gif")
        Me.ImageListXPath.Images.SetKeyName(12, "8.gif")
        Me.ImageListXPath.Images.SetKeyName(13, "9.gif")
        Me.ImageListXPath.Images.SetKeyName(14, "10.gif")
        Me.ImageListXPath.Images.SetKeyName(15, "11.gif")
        Me.ImageListXPath.Images.SetKeyName(16, "12.gif")
        Me.ImageListXPath.Images.SetKeyName(17, "13.gif")
        Me.ImageListXPath.Images.SetKeyName(18, "14.gif")
        Me.ImageListXPath.Images.SetKeyName(19, "15.gif")
        Me.ImageListXPath.Images.SetKeyName(20, "16.gif")
        Me.ImageListXPath.Images.SetKeyName(21, "17.gif")
        Me.ImageListXPath.Images.SetKeyName(22, "18.gif")
        Me.ImageListXPath.Images.SetKeyName(23, "19.gif")
        Me.ImageListXPath.Images.SetKeyName(24, "20.gif")
        Me.ImageListXPath.Images.SetKeyName(25, "21.gif")
        Me.ImageListXPath.Images.SetKeyName(26, "22.gif")
        Me.ImageListXPath.Images.SetKeyName(27, "23.gif")
        Me.ImageListXPath.Images.SetKeyName(28, "24.gif")
        Me.ImageListXPath.Images.SetKeyName(29, "25.gif")
        Me.ImageListXPath.Images.SetKeyName(30, "26.gif")
        Me.ImageListXPath.Images.SetKeyName(31, "27.gif")
        Me.ImageListXPath.Images.SetKeyName(32, "28.gif")
        Me.ImageListXPath.Images.SetKeyName(33, "29.gif")
        Me.ImageListXPath.Images.SetKeyName(34, "30.gif")
        Me.ImageListXPath.Images.SetKeyName(35, "31.gif")
        Me.ImageListXPath.Images.SetKeyName(36, "32.gif")
        Me.ImageListXPath.Images.SetKeyName(37, "33.gif")
        Me.ImageListXPath.Images.SetKeyName(38, "34.gif")
        Me.ImageListXPath.Images.SetKeyName(39, "35.gif")
        Me.ImageListXPath.Images.SetKeyName(40, "36.gif")
        Me.ImageListXPath.Images.SetKeyName(41, "37.gif")
        Me.ImageListXPath.Images.SetKeyName(42, "38.gif")
        Me.ImageListXPath.Images.SetKeyName(43, "39.gif")
        Me.ImageListXPath.Images.SetKeyName(44, "40.gif")
        Me.ImageListXPath.Images.SetKeyName(45, "41.gif")
        Me.ImageListXPath.Images.SetKeyName(46, "42.gif")
        Me.ImageListXPath.Images.SetKeyName(47, "43.gif")
        Me.ImageListXPath.Images.SetKeyName(48, "44.gif")
        Me.ImageListXPath.Images.SetKeyName(49, "45.gif")
        Me.ImageListXPath.Images.SetKeyName(50, "46.gif")
        Me.ImageListXPath.Images.SetKeyName(51, "47.gif")
        Me.ImageListXPath.Images.SetKeyName(52, "48.gif")
        Me.ImageListXPath.Images.SetKeyName(53, "49.gif")
        Me.ImageListXPath.Images.SetKeyName(54, "50.gif")
        Me.ImageListXPath.Images.SetKeyName(55, "51.gif")
        Me.ImageListXPath.Images.SetKeyName(56, "52.gif")
        Me.ImageListXPath.Images.SetKeyName(57, "53.gif")
        Me.ImageListXPath.Images.SetKeyName(58, "54.gif")
        Me.ImageListXPath.Images.SetKeyName(59, "55.gif")
        Me.ImageListXPath.Images.SetKeyName(60, "56.gif")
        Me.ImageListXPath.Images.SetKeyName(61, "57.gif")
        Me.ImageListXPath.Images.SetKeyName(62, "58.gif")
        Me.ImageListXPath.Images.SetKeyName(63, "59.gif")
        Me.ImageListXPath.Images.SetKeyName(64, "60.gif")
        Me.ImageListXPath.Images.SetKeyName(65, "61.gif")
        Me.ImageListXPath.Images.SetKeyName(66, "62.gif")
        Me.ImageListXPath.Images.SetKeyName(67, "63.gif")
        Me.ImageListXPath.Images.SetKeyName(68, "64.gif")
        Me.ImageListXPath.Images.SetKeyName(69, "65.gif")
        Me.ImageListXPath.Images.SetKeyName(70, "66.gif")
        Me.ImageListXPath.Images.SetKeyName(71, "67.gif")
        Me.ImageListXPath.Images.SetKeyName(72, "68.gif")
        Me.ImageListXPath.Images.SetKeyName(73, "69.gif")
        Me.ImageListXPath.Images.SetKeyName(74, "70.gif")
        Me.ImageListXPath.Images.SetKeyName(75, "71.gif")
        Me.ImageListXPath.Images.SetKeyName(76, "72.gif")
        Me.ImageListXPath.Images.SetKeyName(77, "73.gif")
        Me.ImageListXPath.Images.SetKeyName(78, "74.gif")
        Me.ImageListXPath.Images.SetKeyName(79, "75.gif")
        Me.ImageListXPath.Images.SetKeyName(80, "76.gif")
        Me.ImageListXPath.Images.SetKeyName(81, "77.gif")
        Me.ImageListXPath.Images.SetKeyName(82, "78.gif")
        Me.ImageListXPath.Images.SetKeyName(83, "79.gif")
        Me.ImageListXPath.Images.SetKeyName(84, "80.gif")
        Me.ImageListXPath.Images.SetKeyName(85, "81.gif")
        Me.ImageListXPath.Images.SetKeyName(86, "82.gif")
        Me.ImageListXPath.Images.SetKeyName(87, "83.gif")
        Me.ImageListXPath.Images.SetKeyName(88, "84.gif")
        Me.ImageListXPath.Images.SetKeyName(89, "85.gif")
        Me.ImageListXPath.Images.SetKeyName(90, "86.gif")
        Me.ImageListXPath.Images.SetKeyName(91, "87.gif")
        Me.ImageListXPath.Images.SetKeyName(92, "88.gif")
        Me.ImageListXPath.Images.SetKeyName(93, "89.gif")
        Me.ImageListXPath.Images.SetKeyName(94, "90.gif")
        Me.ImageListXPath.Images.SetKeyName(95, "91.gif")
        Me.ImageListXPath.Images.SetKeyName(96, "92.gif")
        Me.ImageListXPath.Images.SetKeyName(97, "93.gif")
        Me.ImageListXPath.Images.SetKeyName(98, "94.gif")
        Me.ImageListXPath.Images.SetKeyName(99, "95.gif")
        Me.ImageListXPath.Images.SetKeyName(100, "96.gif")
        Me.ImageListXPath.Images.SetKeyName(101, "97.gif")
        Me.ImageListXPath.Images.SetKeyName(102, "98.gif")
        Me.ImageListXPath.Images.SetKeyName(103, "99.gif")
        '
        'PanelRequestSoapLeft
        '
        Me.PanelRequestSoapLeft.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelRequestSoapLeft.Controls.Add(Me.ToolStrip1)
        Me.PanelRequestSoapLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelRequestSoapLeft.Location = New System.Drawing.Point(0, 0)
        Me.PanelRequestSoapLeft.Name = "PanelRequestSoapLeft"
        Me.PanelRequestSoapLeft.Size = New System.Drawing.Size(35, 204)
        Me.PanelRequestSoapLeft.TabIndex = 80
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(29, 204)
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Padding = New System.Windows.Forms.Padding(4)
        Me.ToolStripButton1.Size = New System.Drawing.Size(26, 28)
        Me.ToolStripButton1.Tag = "1"
        Me.ToolStripButton1.ToolTipText = "Node Fragment"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Padding = New System.Windows.Forms.Padding(4)
        Me.ToolStripButton2.Size = New System.Drawing.Size(26, 28)
        Me.ToolStripButton2.Tag = "2"
        Me.ToolStripButton2.ToolTipText = "Attribute Value"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Padding = New System.Windows.Forms.Padding(4)
        Me.ToolStripButton3.Size = New System.Drawing.Size(26, 28)
        Me.ToolStripButton3.Tag = "3"
        Me.ToolStripButton3.ToolTipText = "Element Value"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'PanelTree
        '
        Me.PanelTree.Controls.Add(Me.RVTree)
        Me.PanelTree.Controls.Add(Me.PanelRequestSoapLeft)
        Me.PanelTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTree.Location = New System.Drawing.Point(0, 225)
        Me.PanelTree.Name = "PanelTree"
        Me.PanelTree.Size = New System.Drawing.Size(890, 204)
        Me.PanelTree.TabIndex = 0
        '
        'PanelRules
        '
        Me.PanelRules.AutoScroll = True
        Me.PanelRules.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelRules.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRules.ForeColor = System.Drawing.Color.Black
        Me.PanelRules.Location = New System.Drawing.Point(0, 34)
        Me.PanelRules.Name = "PanelRules"
        Me.PanelRules.Size = New System.Drawing.Size(890, 161)
        Me.PanelRules.TabIndex = 82
        '
        'SplitterXPathSelectorPanel
        '
        Me.SplitterXPathSelectorPanel.BackColor = System.Drawing.Color.DarkGray
        Me.SplitterXPathSelectorPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterXPathSelectorPanel.Location = New System.Drawing.Point(0, 195)
        Me.SplitterXPathSelectorPanel.Name = "SplitterXPathSelectorPanel"
        Me.SplitterXPathSelectorPanel.Size = New System.Drawing.Size(890, 4)
        Me.SplitterXPathSelectorPanel.TabIndex = 83
        Me.SplitterXPathSelectorPanel.TabStop = False
        '
        'PanelXPathLabelHelp
        '
        Me.PanelXPathLabelHelp.Controls.Add(Me.Label2)
        Me.PanelXPathLabelHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelXPathLabelHelp.Location = New System.Drawing.Point(0, 199)
        Me.PanelXPathLabelHelp.Name = "PanelXPathLabelHelp"
        Me.PanelXPathLabelHelp.Size = New System.Drawing.Size(890, 26)
        Me.PanelXPathLabelHelp.TabIndex = 84
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(470, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Graphical view of XPath query rules"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelXpathSelectorPanelTop
        '
        Me.PanelXpathSelectorPanelTop.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelXpathSelectorPanelTop.Controls.Add(Me.Label4)
        Me.PanelXpathSelectorPanelTop.Controls.Add(Me.cbViewMode)
        Me.PanelXpathSelectorPanelTop.Controls.Add(Me.Label3)
        Me.PanelXpathSelectorPanelTop.Controls.Add(Me.Label1)
        Me.PanelXpathSelectorPanelTop.Controls.Add(Me.btnAddXPath)
        Me.PanelXpathSelectorPanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelXpathSelectorPanelTop.ForeColor = System.Drawing.Color.Black
        Me.PanelXpathSelectorPanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelXpathSelectorPanelTop.Name = "PanelXpathSelectorPanelTop"
        Me.PanelXpathSelectorPanelTop.Size = New System.Drawing.Size(890, 34)
        Me.PanelXpathSelectorPanelTop.TabIndex = 85
        '
        'cbViewMode
        '
        Me.cbViewMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbViewMode.BackColor = System.Drawing.Color.White
        Me.cbViewMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbViewMode.ForeColor = System.Drawing.Color.Black
        Me.cbViewMode.FormattingEnabled = True
        Me.cbViewMode.Items.AddRange(New Object() {"Text", "Tree", "Text and Tree"})
        Me.cbViewMode.Location = New System.Drawing.Point(727, 6)
        Me.cbViewMode.Name = "cbViewMode"
        Me.cbViewMode.Size = New System.Drawing.Size(155, 21)
        Me.cbViewMode.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(649, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "View Mode: "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(5, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(259, 27)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Rules to identify inbound documents"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(511, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Add Manual Rule:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpathSelectorPanel
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.PanelTree)
        Me.Controls.Add(Me.PanelXPathLabelHelp)
        Me.Controls.Add(Me.SplitterXPathSelectorPanel)
        Me.Controls.Add(Me.PanelRules)
        Me.Controls.Add(Me.PanelXpathSelectorPanelTop)
        Me.Name = "XpathSelectorPanel"
        Me.Size = New System.Drawing.Size(890, 429)
        Me.PanelRequestSoapLeft.ResumeLayout(False)
        Me.PanelRequestSoapLeft.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelTree.ResumeLayout(False)
        Me.PanelXPathLabelHelp.ResumeLayout(False)
        Me.PanelXpathSelectorPanelTop.ResumeLayout(False)
        Me.PanelXpathSelectorPanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

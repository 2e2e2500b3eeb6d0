Partial Class SOAPSimulatorSettings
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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageProxy As System.Windows.Forms.TabPage
    Friend WithEvents PanelProxy As System.Windows.Forms.Panel
    Friend WithEvents txProxy As System.Windows.Forms.TextBox
    Friend WithEvents txUser As System.Windows.Forms.TextBox
    Friend WithEvents cbProxy As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPageRequest As System.Windows.Forms.TabPage
    Friend WithEvents PanelRequestSettings As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cbElementsEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutoID As System.Windows.Forms.CheckBox
    Friend WithEvents cbAttributesEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutoArray As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbAutoPopulate As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutoEnum As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutoDate As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbSOAPPrefixes As System.Windows.Forms.CheckBox
    Friend WithEvents cbUseNill As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabPageSMTP As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txFromEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txSMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents cbSOAPVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbOptimizedOptionalElements As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutoGenerateTests As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdvancedOptimization As System.Windows.Forms.Button
    Friend WithEvents btnAdvancedAutopopulate As System.Windows.Forms.Button
    Friend WithEvents cbSortOperations As System.Windows.Forms.CheckBox
    Friend WithEvents txOptimizedOptionalElementDepth As System.Windows.Forms.TextBox
    Friend WithEvents txOptimizedRecursiveElementDepth As System.Windows.Forms.TextBox
    Friend WithEvents TabPageGlobalVariables As System.Windows.Forms.TabPage
    Friend WithEvents TabControlGlobalVars As System.Windows.Forms.TabControl
    Friend WithEvents TabPageVariables As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents txVariables As ActiproSoftware.SyntaxEditor.SyntaxEditor
    Friend WithEvents TabPageFiles As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txFiles As ActiproSoftware.SyntaxEditor.SyntaxEditor
    Friend WithEvents btnInclude1 As System.Windows.Forms.Button
    Friend WithEvents TabPageCompiled As System.Windows.Forms.TabPage
    Friend WithEvents lbCompiledVariables As System.Windows.Forms.ListView
    Friend WithEvents ColumnName As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPageLog As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnLogQA As System.Windows.Forms.Button
    Friend WithEvents txResultDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ColumnValue As System.Windows.Forms.ColumnHeader
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TextDocument1 As ActiproSoftware.SyntaxEditor.Document = New ActiproSoftware.SyntaxEditor.Document()
        Dim TextDocument2 As ActiproSoftware.SyntaxEditor.Document = New ActiproSoftware.SyntaxEditor.Document()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SOAPSimulatorSettings))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageRequest = New System.Windows.Forms.TabPage()
        Me.PanelRequestSettings = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txOptimizedRecursiveElementDepth = New System.Windows.Forms.TextBox()
        Me.txOptimizedOptionalElementDepth = New System.Windows.Forms.TextBox()
        Me.cbSortOperations = New System.Windows.Forms.CheckBox()
        Me.btnAdvancedOptimization = New System.Windows.Forms.Button()
        Me.cbAutoGenerateTests = New System.Windows.Forms.CheckBox()
        Me.cbOptimizedOptionalElements = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbElementsEnabled = New System.Windows.Forms.CheckBox()
        Me.cbAttributesEnabled = New System.Windows.Forms.CheckBox()
        Me.cbAutoArray = New System.Windows.Forms.CheckBox()
        Me.btnAdvancedAutopopulate = New System.Windows.Forms.Button()
        Me.cbAutoPopulate = New System.Windows.Forms.CheckBox()
        Me.cbAutoID = New System.Windows.Forms.CheckBox()
        Me.cbAutoEnum = New System.Windows.Forms.CheckBox()
        Me.cbAutoDate = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbSOAPVersion = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbSOAPPrefixes = New System.Windows.Forms.CheckBox()
        Me.cbUseNill = New System.Windows.Forms.CheckBox()
        Me.TabPageSMTP = New System.Windows.Forms.TabPage()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txFromEmail = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txSMTP = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPageProxy = New System.Windows.Forms.TabPage()
        Me.PanelProxy = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txProxy = New System.Windows.Forms.TextBox()
        Me.txUser = New System.Windows.Forms.TextBox()
        Me.txPassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbProxy = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPageGlobalVariables = New System.Windows.Forms.TabPage()
        Me.TabControlGlobalVars = New System.Windows.Forms.TabControl()
        Me.TabPageVariables = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txVariables = New ActiproSoftware.SyntaxEditor.SyntaxEditor()
        Me.TabPageFiles = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txFiles = New ActiproSoftware.SyntaxEditor.SyntaxEditor()
        Me.btnInclude1 = New System.Windows.Forms.Button()
        Me.TabPageCompiled = New System.Windows.Forms.TabPage()
        Me.lbCompiledVariables = New System.Windows.Forms.ListView()
        Me.ColumnName = New System.Windows.Forms.ColumnHeader()
        Me.ColumnValue = New System.Windows.Forms.ColumnHeader()
        Me.FolderBrowse = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabPageLog = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnLogQA = New System.Windows.Forms.Button()
        Me.txResultDirectory = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelBottom.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageRequest.SuspendLayout()
        Me.PanelRequestSettings.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPageSMTP.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPageProxy.SuspendLayout()
        Me.PanelProxy.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPageGlobalVariables.SuspendLayout()
        Me.TabControlGlobalVars.SuspendLayout()
        Me.TabPageVariables.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPageFiles.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPageCompiled.SuspendLayout()
        Me.TabPageLog.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Location = New System.Drawing.Point(273, 21)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(82, 29)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(373, 21)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(82, 29)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.Color.White
        Me.PanelBottom.Controls.Add(Me.btnCancel)
        Me.PanelBottom.Controls.Add(Me.btnOK)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 547)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(728, 63)
        Me.PanelBottom.TabIndex = 116
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageRequest)
        Me.TabControl1.Controls.Add(Me.TabPageSMTP)
        Me.TabControl1.Controls.Add(Me.TabPageProxy)
        Me.TabControl1.Controls.Add(Me.TabPageLog)
        Me.TabControl1.Controls.Add(Me.TabPageGlobalVariables)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(728, 547)
        Me.TabControl1.TabIndex = 119
        '
        'TabPageRequest
        '
        Me.TabPageRequest.Controls.Add(Me.PanelRequestSettings)
        Me.TabPageRequest.ForeColor = System.Drawing.Color.Black
        Me.TabPageRequest.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRequest.Name = "TabPageRequest"
        Me.TabPageRequest.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRequest.Size = New System.Drawing.Size(720, 521)
        Me.TabPageRequest.TabIndex = 0
        Me.TabPageRequest.Text = "Project Test Settings"
        Me.TabPageRequest.UseVisualStyleBackColor = True
        '
        'PanelRequestSettings
        '
        Me.PanelRequestSettings.BackColor = System.Drawing.Color.White
        Me.PanelRequestSettings.Controls.Add(Me.GroupBox5)
        Me.PanelRequestSettings.Controls.Add(Me.GroupBox4)
        Me.PanelRequestSettings.Controls.Add(Me.GroupBox3)
        Me.PanelRequestSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRequestSettings.Location = New System.Drawing.Point(3, 3)
        Me.PanelRequestSettings.Name = "PanelRequestSettings"
        Me.PanelRequestSettings.Size = New System.Drawing.Size(714, 515)
        Me.PanelRequestSettings.TabIndex = 119
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txOptimizedRecursiveElementDepth)
        Me.GroupBox5.Controls.Add(Me.txOptimizedOptionalElementDepth)
        Me.GroupBox5.Controls.Add(Me.cbSortOperations)
        Me.GroupBox5.Controls.Add(Me.btnAdvancedOptimization)
        Me.GroupBox5.Controls.Add(Me.cbAutoGenerateTests)
        Me.GroupBox5.Controls.Add(Me.cbOptimizedOptionalElements)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(13, 217)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(687, 72)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "WSDL Capture and Parsing Optimizations"
        '
        'txOptimizedRecursiveElementDepth
        '
        Me.txOptimizedRecursiveElementDepth.Location = New System.Drawing.Point(595, 46)
        Me.txOptimizedRecursiveElementDepth.Name = "txOptimizedRecursiveElementDepth"
        Me.txOptimizedRecursiveElementDepth.Size = New System.Drawing.Size(12, 22)
        Me.txOptimizedRecursiveElementDepth.TabIndex = 120
        Me.txOptimizedRecursiveElementDepth.Text = "0"
        Me.txOptimizedRecursiveElementDepth.Visible = False
        '
        'txOptimizedOptionalElementDepth
        '
        Me.txOptimizedOptionalElementDepth.Location = New System.Drawing.Point(595, 18)
        Me.txOptimizedOptionalElementDepth.Name = "txOptimizedOptionalElementDepth"
        Me.txOptimizedOptionalElementDepth.Size = New System.Drawing.Size(12, 22)
        Me.txOptimizedOptionalElementDepth.TabIndex = 26
        Me.txOptimizedOptionalElementDepth.Text = "5"
        Me.txOptimizedOptionalElementDepth.Visible = False
        '
        'cbSortOperations
        '
        Me.cbSortOperations.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSortOperations.Location = New System.Drawing.Point(20, 40)
        Me.cbSortOperations.Name = "cbSortOperations"
        Me.cbSortOperations.Size = New System.Drawing.Size(368, 21)
        Me.cbSortOperations.TabIndex = 25
        Me.cbSortOperations.Text = "Sort WSDL Operations Alphabetically"
        Me.ToolTip1.SetToolTip(Me.cbSortOperations, "When parsing a WSDL, this setting determines whether to show the operations in the" & _
                " order the WSDL defines them, or alphabetically.")
        '
        'btnAdvancedOptimization
        '
        Me.btnAdvancedOptimization.Location = New System.Drawing.Point(476, 18)
        Me.btnAdvancedOptimization.Name = "btnAdvancedOptimization"
        Me.btnAdvancedOptimization.Size = New System.Drawing.Size(101, 23)
        Me.btnAdvancedOptimization.TabIndex = 6
        Me.btnAdvancedOptimization.Text = "Advanced ..."
        Me.btnAdvancedOptimization.UseVisualStyleBackColor = True
        '
        'cbAutoGenerateTests
        '
        Me.cbAutoGenerateTests.Checked = True
        Me.cbAutoGenerateTests.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAutoGenerateTests.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoGenerateTests.Location = New System.Drawing.Point(20, 20)
        Me.cbAutoGenerateTests.Name = "cbAutoGenerateTests"
        Me.cbAutoGenerateTests.Size = New System.Drawing.Size(368, 21)
        Me.cbAutoGenerateTests.TabIndex = 7
        Me.cbAutoGenerateTests.Text = "Autogenerate Simulator for Each WSDL Operation"
        Me.ToolTip1.SetToolTip(Me.cbAutoGenerateTests, "When checked, a new Simulator will be auto-generated for each WSDL Operation.")
        '
        'cbOptimizedOptionalElements
        '
        Me.cbOptimizedOptionalElements.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOptimizedOptionalElements.Location = New System.Drawing.Point(613, 18)
        Me.cbOptimizedOptionalElements.Name = "cbOptimizedOptionalElements"
        Me.cbOptimizedOptionalElements.Size = New System.Drawing.Size(58, 21)
        Me.cbOptimizedOptionalElements.TabIndex = 5
        Me.cbOptimizedOptionalElements.Text = "Optimize Schema Optional Element Parsing"
        Me.ToolTip1.SetToolTip(Me.cbOptimizedOptionalElements, resources.GetString("cbOptimizedOptionalElements.ToolTip"))
        Me.cbOptimizedOptionalElements.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbElementsEnabled)
        Me.GroupBox4.Controls.Add(Me.cbAttributesEnabled)
        Me.GroupBox4.Controls.Add(Me.cbAutoArray)
        Me.GroupBox4.Controls.Add(Me.btnAdvancedAutopopulate)
        Me.GroupBox4.Controls.Add(Me.cbAutoPopulate)
        Me.GroupBox4.Controls.Add(Me.cbAutoID)
        Me.GroupBox4.Controls.Add(Me.cbAutoEnum)
        Me.GroupBox4.Controls.Add(Me.cbAutoDate)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(13, 118)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(687, 93)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Auto Populate Defaults"
        '
        'cbElementsEnabled
        '
        Me.cbElementsEnabled.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbElementsEnabled.Location = New System.Drawing.Point(599, 19)
        Me.cbElementsEnabled.Name = "cbElementsEnabled"
        Me.cbElementsEnabled.Size = New System.Drawing.Size(51, 23)
        Me.cbElementsEnabled.TabIndex = 4
        Me.cbElementsEnabled.Text = "Enable All Optional Elements"
        Me.ToolTip1.SetToolTip(Me.cbElementsEnabled, "This will enable all optional elements (those with minOccurs=""0"" or nillable=""true" & _
                """) in the request.  Not recommended for large requests due to excessive memory " & _
                "consumption.")
        Me.cbElementsEnabled.Visible = False
        '
        'cbAttributesEnabled
        '
        Me.cbAttributesEnabled.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAttributesEnabled.Location = New System.Drawing.Point(621, 21)
        Me.cbAttributesEnabled.Name = "cbAttributesEnabled"
        Me.cbAttributesEnabled.Size = New System.Drawing.Size(19, 21)
        Me.cbAttributesEnabled.TabIndex = 2
        Me.cbAttributesEnabled.Text = "Enable All Optional Attributes"
        Me.ToolTip1.SetToolTip(Me.cbAttributesEnabled, "This will enable all optional attributes for all elements in the request.  Not rec" & _
                "ommended for large requests due to excessive memory consumption.")
        Me.cbAttributesEnabled.Visible = False
        '
        'cbAutoArray
        '
        Me.cbAutoArray.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoArray.Location = New System.Drawing.Point(614, 17)
        Me.cbAutoArray.Name = "cbAutoArray"
        Me.cbAutoArray.Size = New System.Drawing.Size(26, 25)
        Me.cbAutoArray.TabIndex = 1
        Me.cbAutoArray.Text = "Allocate All Arrays"
        Me.ToolTip1.SetToolTip(Me.cbAutoArray, "This will enable all arrays in the request to 1 allocated instance.  Not recommend" & _
                "ed for large requests due to excessive memory consumption.")
        Me.cbAutoArray.Visible = False
        '
        'btnAdvancedAutopopulate
        '
        Me.btnAdvancedAutopopulate.Location = New System.Drawing.Point(476, 19)
        Me.btnAdvancedAutopopulate.Name = "btnAdvancedAutopopulate"
        Me.btnAdvancedAutopopulate.Size = New System.Drawing.Size(101, 23)
        Me.btnAdvancedAutopopulate.TabIndex = 5
        Me.btnAdvancedAutopopulate.Text = "Advanced ..."
        Me.btnAdvancedAutopopulate.UseVisualStyleBackColor = True
        '
        'cbAutoPopulate
        '
        Me.cbAutoPopulate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoPopulate.Location = New System.Drawing.Point(20, 62)
        Me.cbAutoPopulate.Name = "cbAutoPopulate"
        Me.cbAutoPopulate.Size = New System.Drawing.Size(239, 20)
        Me.cbAutoPopulate.TabIndex = 3
        Me.cbAutoPopulate.Text = "Populate Other Schema Data Types"
        Me.ToolTip1.SetToolTip(Me.cbAutoPopulate, "Initializes schema data types such as int, string, etc to syntactically compliant" & _
                " values.")
        '
        'cbAutoID
        '
        Me.cbAutoID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoID.Location = New System.Drawing.Point(265, 21)
        Me.cbAutoID.Name = "cbAutoID"
        Me.cbAutoID.Size = New System.Drawing.Size(266, 21)
        Me.cbAutoID.TabIndex = 3
        Me.cbAutoID.Text = "Associate ID References"
        Me.cbAutoID.Visible = False
        '
        'cbAutoEnum
        '
        Me.cbAutoEnum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoEnum.Location = New System.Drawing.Point(20, 41)
        Me.cbAutoEnum.Name = "cbAutoEnum"
        Me.cbAutoEnum.Size = New System.Drawing.Size(239, 21)
        Me.cbAutoEnum.TabIndex = 2
        Me.cbAutoEnum.Text = "Populate Enumerated Data Types"
        Me.ToolTip1.SetToolTip(Me.cbAutoEnum, "Initializes Enumerated data types with first item in the list according to the sc" & _
                "hema declaration.")
        '
        'cbAutoDate
        '
        Me.cbAutoDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoDate.Location = New System.Drawing.Point(20, 21)
        Me.cbAutoDate.Name = "cbAutoDate"
        Me.cbAutoDate.Size = New System.Drawing.Size(440, 21)
        Me.cbAutoDate.TabIndex = 1
        Me.cbAutoDate.Text = "Populate Date and Time Data Types"
        Me.ToolTip1.SetToolTip(Me.cbAutoDate, "Initializes Date and Time data types within each test case")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbSOAPVersion)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.cbSOAPPrefixes)
        Me.GroupBox3.Controls.Add(Me.cbUseNill)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(13, 14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(687, 101)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SOAP Settings"
        '
        'cbSOAPVersion
        '
        Me.cbSOAPVersion.BackColor = System.Drawing.Color.White
        Me.cbSOAPVersion.Items.AddRange(New Object() {"SOAP 1.1", "SOAP 1.2"})
        Me.cbSOAPVersion.Location = New System.Drawing.Point(187, 67)
        Me.cbSOAPVersion.MaxDropDownItems = 2
        Me.cbSOAPVersion.Name = "cbSOAPVersion"
        Me.cbSOAPVersion.Size = New System.Drawing.Size(148, 22)
        Me.cbSOAPVersion.TabIndex = 113
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(18, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(208, 21)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "Default WSDL SOAP Binding"
        Me.ToolTip1.SetToolTip(Me.Label12, "Determine whether to extract the SOAP 1.1 or SOAP 1.2 operations from the WSDL")
        '
        'cbSOAPPrefixes
        '
        Me.cbSOAPPrefixes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSOAPPrefixes.Location = New System.Drawing.Point(20, 43)
        Me.cbSOAPPrefixes.Name = "cbSOAPPrefixes"
        Me.cbSOAPPrefixes.Size = New System.Drawing.Size(620, 21)
        Me.cbSOAPPrefixes.TabIndex = 2
        Me.cbSOAPPrefixes.Text = "Define namespace prefix mapping in SOAP Body child (instead of SOAP Envelope)"
        Me.ToolTip1.SetToolTip(Me.cbSOAPPrefixes, "When checked, prefix namespace mappings will appear in the SOAP Body child element" & _
                " rather than the Envelope.  This should only be required for non-compliant cust" & _
                "om XML back-end parsing applications.")
        '
        'cbUseNill
        '
        Me.cbUseNill.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUseNill.Location = New System.Drawing.Point(20, 22)
        Me.cbUseNill.Name = "cbUseNill"
        Me.cbUseNill.Size = New System.Drawing.Size(620, 20)
        Me.cbUseNill.TabIndex = 1
        Me.cbUseNill.Text = "Add xsi:nil=""true"" attribute rather than omit element when checkbox is enabled"
        Me.ToolTip1.SetToolTip(Me.cbUseNill, "Some services require the element name to be present with a null value.  Checking" & _
                " this box will add the attribute to the element rather than omitting the elemen" & _
                "t when not checked.")
        '
        'TabPageSMTP
        '
        Me.TabPageSMTP.Controls.Add(Me.btnTest)
        Me.TabPageSMTP.Controls.Add(Me.GroupBox7)
        Me.TabPageSMTP.ForeColor = System.Drawing.Color.Black
        Me.TabPageSMTP.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSMTP.Name = "TabPageSMTP"
        Me.TabPageSMTP.Size = New System.Drawing.Size(720, 521)
        Me.TabPageSMTP.TabIndex = 3
        Me.TabPageSMTP.Text = "Email Settings"
        Me.TabPageSMTP.UseVisualStyleBackColor = True
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(310, 169)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(101, 28)
        Me.btnTest.TabIndex = 27
        Me.btnTest.Text = "Send Test Email"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txFromEmail)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.txSMTP)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Location = New System.Drawing.Point(18, 40)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(677, 112)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "SMTP Settings"
        '
        'txFromEmail
        '
        Me.txFromEmail.ForeColor = System.Drawing.Color.Black
        Me.txFromEmail.Location = New System.Drawing.Point(238, 56)
        Me.txFromEmail.Name = "txFromEmail"
        Me.txFromEmail.Size = New System.Drawing.Size(377, 20)
        Me.txFromEmail.TabIndex = 26
        Me.txFromEmail.Text = "reports@mailhost.example"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(24, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(194, 20)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "From Email Address"
        Me.ToolTip1.SetToolTip(Me.Label14, "From address used for command-line report email options.")
        '
        'txSMTP
        '
        Me.txSMTP.ForeColor = System.Drawing.Color.Black
        Me.txSMTP.Location = New System.Drawing.Point(238, 28)
        Me.txSMTP.Name = "txSMTP"
        Me.txSMTP.Size = New System.Drawing.Size(377, 20)
        Me.txSMTP.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(24, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(162, 20)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "SMTP Mail Server"
        Me.ToolTip1.SetToolTip(Me.Label15, "SMTP Server used for command-line report email options")
        '
        'TabPageProxy
        '
        Me.TabPageProxy.Controls.Add(Me.PanelProxy)
        Me.TabPageProxy.ForeColor = System.Drawing.Color.Black
        Me.TabPageProxy.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProxy.Name = "TabPageProxy"
        Me.TabPageProxy.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageProxy.Size = New System.Drawing.Size(720, 521)
        Me.TabPageProxy.TabIndex = 1
        Me.TabPageProxy.Text = "Global Proxy Settings"
        Me.TabPageProxy.UseVisualStyleBackColor = True
        '
        'PanelProxy
        '
        Me.PanelProxy.Controls.Add(Me.GroupBox1)
        Me.PanelProxy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelProxy.Location = New System.Drawing.Point(3, 3)
        Me.PanelProxy.Name = "PanelProxy"
        Me.PanelProxy.Size = New System.Drawing.Size(714, 515)
        Me.PanelProxy.TabIndex = 118
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txProxy)
        Me.GroupBox1.Controls.Add(Me.txUser)
        Me.GroupBox1.Controls.Add(Me.txPassword)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbProxy)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(677, 198)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Global Proxy Settings"
        '
        'txProxy
        '
        Me.txProxy.Location = New System.Drawing.Point(34, 76)
        Me.txProxy.Name = "txProxy"
        Me.txProxy.Size = New System.Drawing.Size(614, 20)
        Me.txProxy.TabIndex = 7
        '
        'txUser
        '
        Me.txUser.Location = New System.Drawing.Point(34, 113)
        Me.txUser.Name = "txUser"
        Me.txUser.Size = New System.Drawing.Size(614, 20)
        Me.txUser.TabIndex = 9
        '
        'txPassword
        '
        Me.txPassword.Location = New System.Drawing.Point(34, 153)
        Me.txPassword.Name = "txPassword"
        Me.txPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txPassword.Size = New System.Drawing.Size(614, 20)
        Me.txPassword.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(34, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(540, 21)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Password"
        '
        'cbProxy
        '
        Me.cbProxy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProxy.Location = New System.Drawing.Point(14, 35)
        Me.cbProxy.Name = "cbProxy"
        Me.cbProxy.Size = New System.Drawing.Size(441, 21)
        Me.cbProxy.TabIndex = 5
        Me.cbProxy.Text = "Use HTTP Proxy for Outbound HTTP Requests"
        Me.ToolTip1.SetToolTip(Me.cbProxy, "When checked, all test requests will be redirected to the defined HTTP proxy.")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(34, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(540, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Proxy URL      Example (http://myproxy.example.com:port)"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(34, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(540, 21)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Username"
        '
        'TabPageGlobalVariables
        '
        Me.TabPageGlobalVariables.Controls.Add(Me.TabControlGlobalVars)
        Me.TabPageGlobalVariables.ForeColor = System.Drawing.Color.Black
        Me.TabPageGlobalVariables.Location = New System.Drawing.Point(4, 22)
        Me.TabPageGlobalVariables.Name = "TabPageGlobalVariables"
        Me.TabPageGlobalVariables.Size = New System.Drawing.Size(720, 521)
        Me.TabPageGlobalVariables.TabIndex = 4
        Me.TabPageGlobalVariables.Text = "Global Variables"
        Me.TabPageGlobalVariables.UseVisualStyleBackColor = True
        '
        'TabControlGlobalVars
        '
        Me.TabControlGlobalVars.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlGlobalVars.Controls.Add(Me.TabPageVariables)
        Me.TabControlGlobalVars.Controls.Add(Me.TabPageFiles)
        Me.TabControlGlobalVars.Controls.Add(Me.TabPageCompiled)
        Me.TabControlGlobalVars.Location = New System.Drawing.Point(8, 14)
        Me.TabControlGlobalVars.Name = "TabControlGlobalVars"
        Me.TabControlGlobalVars.SelectedIndex = 0
        Me.TabControlGlobalVars.Size = New System.Drawing.Size(709, 500)
        Me.TabControlGlobalVars.TabIndex = 29
        '
        'TabPageVariables
        '
        Me.TabPageVariables.Controls.Add(Me.GroupBox10)
        Me.TabPageVariables.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVariables.Name = "TabPageVariables"
        Me.TabPageVariables.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageVariables.Size = New System.Drawing.Size(701, 474)
        Me.TabPageVariables.TabIndex = 0
        Me.TabPageVariables.Text = "Manual Definitions"
        Me.TabPageVariables.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.txVariables)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(689, 428)
        Me.GroupBox10.TabIndex = 27
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Global Variables (name=value)"
        Me.ToolTip1.SetToolTip(Me.GroupBox10, "Enter variable definitions in the format of NAME,VALUE with one definition per li" & _
                "ne.")
        '
        'txVariables
        '
        Me.txVariables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txVariables.BracketHighlightingVisible = True
        TextDocument1.Outlining.Mode = ActiproSoftware.SyntaxEditor.OutliningMode.Automatic
        Me.txVariables.Document = TextDocument1
        Me.txVariables.Location = New System.Drawing.Point(12, 17)
        Me.txVariables.Name = "txVariables"
        Me.txVariables.Size = New System.Drawing.Size(671, 405)
        Me.txVariables.TabIndex = 102
        '
        'TabPageFiles
        '
        Me.TabPageFiles.Controls.Add(Me.GroupBox9)
        Me.TabPageFiles.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFiles.Name = "TabPageFiles"
        Me.TabPageFiles.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFiles.Size = New System.Drawing.Size(701, 474)
        Me.TabPageFiles.TabIndex = 1
        Me.TabPageFiles.Text = "File Definitions"
        Me.TabPageFiles.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.txFiles)
        Me.GroupBox9.Controls.Add(Me.btnInclude1)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 21)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(687, 444)
        Me.GroupBox9.TabIndex = 28
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Global Variables in Files (list of files containing name=value entries)"
        Me.ToolTip1.SetToolTip(Me.GroupBox9, "Enter one file per line.  Files should contain variable entries in the format of " & _
                "NAME,VALUE with one set per line.")
        '
        'txFiles
        '
        Me.txFiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txFiles.BracketHighlightingVisible = True
        TextDocument2.Outlining.Mode = ActiproSoftware.SyntaxEditor.OutliningMode.Automatic
        Me.txFiles.Document = TextDocument2
        Me.txFiles.Location = New System.Drawing.Point(12, 17)
        Me.txFiles.Name = "txFiles"
        Me.txFiles.Size = New System.Drawing.Size(613, 421)
        Me.txFiles.TabIndex = 102
        '
        'btnInclude1
        '
        Me.btnInclude1.Image = CType(resources.GetObject("btnInclude1.Image"), System.Drawing.Image)
        Me.btnInclude1.Location = New System.Drawing.Point(631, 19)
        Me.btnInclude1.Name = "btnInclude1"
        Me.btnInclude1.Size = New System.Drawing.Size(30, 25)
        Me.btnInclude1.TabIndex = 2
        Me.btnInclude1.UseVisualStyleBackColor = True
        '
        'TabPageCompiled
        '
        Me.TabPageCompiled.Controls.Add(Me.lbCompiledVariables)
        Me.TabPageCompiled.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCompiled.Name = "TabPageCompiled"
        Me.TabPageCompiled.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCompiled.Size = New System.Drawing.Size(701, 474)
        Me.TabPageCompiled.TabIndex = 2
        Me.TabPageCompiled.Text = "View Current Variables"
        Me.TabPageCompiled.UseVisualStyleBackColor = True
        '
        'lbCompiledVariables
        '
        Me.lbCompiledVariables.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnName, Me.ColumnValue})
        Me.lbCompiledVariables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCompiledVariables.ForeColor = System.Drawing.Color.Black
        Me.lbCompiledVariables.Location = New System.Drawing.Point(3, 3)
        Me.lbCompiledVariables.Name = "lbCompiledVariables"
        Me.lbCompiledVariables.Size = New System.Drawing.Size(695, 468)
        Me.lbCompiledVariables.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lbCompiledVariables.TabIndex = 0
        Me.lbCompiledVariables.UseCompatibleStateImageBehavior = False
        Me.lbCompiledVariables.View = System.Windows.Forms.View.Details
        '
        'ColumnName
        '
        Me.ColumnName.Text = "Name"
        Me.ColumnName.Width = 240
        '
        'ColumnValue
        '
        Me.ColumnValue.Text = "Value"
        Me.ColumnValue.Width = 432
        '
        'TabPageLog
        '
        Me.TabPageLog.Controls.Add(Me.GroupBox6)
        Me.TabPageLog.ForeColor = System.Drawing.Color.Black
        Me.TabPageLog.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLog.Name = "TabPageLog"
        Me.TabPageLog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLog.Size = New System.Drawing.Size(720, 521)
        Me.TabPageLog.TabIndex = 5
        Me.TabPageLog.Text = "Log Setting"
        Me.TabPageLog.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnLogQA)
        Me.GroupBox6.Controls.Add(Me.txResultDirectory)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Location = New System.Drawing.Point(20, 33)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(677, 106)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Simulation Result Directory"
        '
        'btnLogQA
        '
        Me.btnLogQA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLogQA.BackColor = System.Drawing.Color.Transparent
        Me.btnLogQA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLogQA.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnLogQA.Image = CType(resources.GetObject("btnLogQA.Image"), System.Drawing.Image)
        Me.btnLogQA.Location = New System.Drawing.Point(621, 40)
        Me.btnLogQA.Name = "btnLogQA"
        Me.btnLogQA.Size = New System.Drawing.Size(28, 22)
        Me.btnLogQA.TabIndex = 128
        Me.btnLogQA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLogQA.UseVisualStyleBackColor = False
        '
        'txResultDirectory
        '
        Me.txResultDirectory.ForeColor = System.Drawing.Color.Black
        Me.txResultDirectory.Location = New System.Drawing.Point(121, 42)
        Me.txResultDirectory.Name = "txResultDirectory"
        Me.txResultDirectory.Size = New System.Drawing.Size(494, 20)
        Me.txResultDirectory.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(24, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(162, 20)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Result Directory"
        Me.ToolTip1.SetToolTip(Me.Label6, "Default Suite Log File Location for QA Mode Tests")
        '
        'SOAPSimulatorSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(728, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SOAPSimulatorSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SOAPSimulator Settings"
        Me.PanelBottom.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageRequest.ResumeLayout(False)
        Me.PanelRequestSettings.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPageSMTP.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPageProxy.ResumeLayout(False)
        Me.PanelProxy.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPageGlobalVariables.ResumeLayout(False)
        Me.TabControlGlobalVars.ResumeLayout(False)
        Me.TabPageVariables.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPageFiles.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.TabPageCompiled.ResumeLayout(False)
        Me.TabPageLog.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

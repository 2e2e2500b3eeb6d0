<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjectXMLMainNavigateOptions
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProjectXMLMainNavigateOptions))
    Me.lbGeneral = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.pbPolicy = New System.Windows.Forms.PictureBox()
    Me.lbPolicy = New System.Windows.Forms.Label()
    Me.lbDataSources = New System.Windows.Forms.Label()
    Me.pbNetworkListeners = New System.Windows.Forms.PictureBox()
    Me.lbDocuments = New System.Windows.Forms.Label()
    Me.pbDocuments = New System.Windows.Forms.PictureBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.lbComments = New System.Windows.Forms.Label()
    Me.pbComments = New System.Windows.Forms.PictureBox()
    Me.lbWSDLTitle = New System.Windows.Forms.Label()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Label5 = New System.Windows.Forms.Label()
    Me.lbPreferences = New System.Windows.Forms.Label()
    Me.pbPreferences = New System.Windows.Forms.PictureBox()
    CType(Me.pbPolicy, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbNetworkListeners, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbComments, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbPreferences, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lbGeneral
    '
    Me.lbGeneral.AutoSize = True
    Me.lbGeneral.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbGeneral.Location = New System.Drawing.Point(23, 14)
    Me.lbGeneral.Name = "lbGeneral"
    Me.lbGeneral.Size = New System.Drawing.Size(69, 19)
    Me.lbGeneral.TabIndex = 0
    Me.lbGeneral.Text = "Project: "
    '
    'Label1
    '
    Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label1.BackColor = System.Drawing.Color.Gainsboro
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(23, 43)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(680, 25)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Quick Project Links "
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pbPolicy
    '
    Me.pbPolicy.Cursor = System.Windows.Forms.Cursors.Hand
    Me.pbPolicy.Image = CType(resources.GetObject("pbPolicy.Image"), System.Drawing.Image)
    Me.pbPolicy.Location = New System.Drawing.Point(27, 148)
    Me.pbPolicy.Name = "pbPolicy"
    Me.pbPolicy.Size = New System.Drawing.Size(40, 40)
    Me.pbPolicy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbPolicy.TabIndex = 2
    Me.pbPolicy.TabStop = False
    '
    'lbPolicy
    '
    Me.lbPolicy.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lbPolicy.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbPolicy.Location = New System.Drawing.Point(100, 153)
    Me.lbPolicy.Name = "lbPolicy"
    Me.lbPolicy.Size = New System.Drawing.Size(523, 23)
    Me.lbPolicy.TabIndex = 3
    Me.lbPolicy.Text = "Configure Policy Settings."
    '
    'lbDataSources
    '
    Me.lbDataSources.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lbDataSources.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbDataSources.Location = New System.Drawing.Point(100, 90)
    Me.lbDataSources.Name = "lbDataSources"
    Me.lbDataSources.Size = New System.Drawing.Size(523, 26)
    Me.lbDataSources.TabIndex = 5
    Me.lbDataSources.Text = "Set Network Listeners"
    '
    'pbNetworkListeners
    '
    Me.pbNetworkListeners.Cursor = System.Windows.Forms.Cursors.Hand
    Me.pbNetworkListeners.Image = CType(resources.GetObject("pbNetworkListeners.Image"), System.Drawing.Image)
    Me.pbNetworkListeners.Location = New System.Drawing.Point(27, 85)
    Me.pbNetworkListeners.Name = "pbNetworkListeners"
    Me.pbNetworkListeners.Size = New System.Drawing.Size(40, 40)
    Me.pbNetworkListeners.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbNetworkListeners.TabIndex = 4
    Me.pbNetworkListeners.TabStop = False
    '
    'lbDocuments
    '
    Me.lbDocuments.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lbDocuments.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbDocuments.Location = New System.Drawing.Point(100, 219)
    Me.lbDocuments.Name = "lbDocuments"
    Me.lbDocuments.Size = New System.Drawing.Size(523, 24)
    Me.lbDocuments.TabIndex = 7
    Me.lbDocuments.Text = "Define XSD Schema"
    '
    'pbDocuments
    '
    Me.pbDocuments.Cursor = System.Windows.Forms.Cursors.Hand
    Me.pbDocuments.Image = CType(resources.GetObject("pbDocuments.Image"), System.Drawing.Image)
    Me.pbDocuments.Location = New System.Drawing.Point(27, 214)
    Me.pbDocuments.Name = "pbDocuments"
    Me.pbDocuments.Size = New System.Drawing.Size(40, 40)
    Me.pbDocuments.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbDocuments.TabIndex = 6
    Me.pbDocuments.TabStop = False
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.Gray
    Me.Label2.Location = New System.Drawing.Point(115, 175)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(414, 35)
    Me.Label2.TabIndex = 8
    Me.Label2.Text = "Includes global project settings for request and response tasks, plugin API, inli" & _
        "ne scripting Functions, and custom HTTP Headers."
    '
    'Label3
    '
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.Gray
    Me.Label3.Location = New System.Drawing.Point(115, 112)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(370, 38)
    Me.Label3.TabIndex = 9
    Me.Label3.Text = "Set the IP Address and Ports to Listen for Inbound Connections to simulation test" & _
        "s in this WSDL Project."
    '
    'Label4
    '
    Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.Gray
    Me.Label4.Location = New System.Drawing.Point(115, 243)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(424, 35)
    Me.Label4.TabIndex = 10
    Me.Label4.Text = "Load XSD Schema to be used for XSD Validation Success Criteria rule.   Simple and " & _
        "compound schemas supported."
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.Color.Gray
    Me.Label7.Location = New System.Drawing.Point(115, 310)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(433, 35)
    Me.Label7.TabIndex = 16
    Me.Label7.Text = "Provide Project documentation with details regarding configuration, settings, tes" & _
        "ts, etc."
    '
    'lbComments
    '
    Me.lbComments.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lbComments.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbComments.Location = New System.Drawing.Point(100, 286)
    Me.lbComments.Name = "lbComments"
    Me.lbComments.Size = New System.Drawing.Size(523, 24)
    Me.lbComments.TabIndex = 15
    Me.lbComments.Text = "Edit Project Comments "
    '
    'pbComments
    '
    Me.pbComments.Cursor = System.Windows.Forms.Cursors.Hand
    Me.pbComments.Image = CType(resources.GetObject("pbComments.Image"), System.Drawing.Image)
    Me.pbComments.Location = New System.Drawing.Point(27, 281)
    Me.pbComments.Name = "pbComments"
    Me.pbComments.Size = New System.Drawing.Size(40, 40)
    Me.pbComments.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbComments.TabIndex = 14
    Me.pbComments.TabStop = False
    '
    'lbWSDLTitle
    '
    Me.lbWSDLTitle.AutoSize = True
    Me.lbWSDLTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbWSDLTitle.Location = New System.Drawing.Point(98, 14)
    Me.lbWSDLTitle.Name = "lbWSDLTitle"
    Me.lbWSDLTitle.Size = New System.Drawing.Size(0, 19)
    Me.lbWSDLTitle.TabIndex = 17
    '
    'Label5
    '
    Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.Color.Gray
    Me.Label5.Location = New System.Drawing.Point(115, 378)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(433, 35)
    Me.Label5.TabIndex = 20
    Me.Label5.Text = "Configure global preferences and settings such as test suite defaults, proxy sett" & _
        "ings, and global environment variables."
    '
    'lbPreferences
    '
    Me.lbPreferences.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lbPreferences.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbPreferences.Location = New System.Drawing.Point(100, 354)
    Me.lbPreferences.Name = "lbPreferences"
    Me.lbPreferences.Size = New System.Drawing.Size(523, 24)
    Me.lbPreferences.TabIndex = 19
    Me.lbPreferences.Text = "Settings and Preferences"
    '
    'pbPreferences
    '
    Me.pbPreferences.Cursor = System.Windows.Forms.Cursors.Hand
    Me.pbPreferences.Image = CType(resources.GetObject("pbPreferences.Image"), System.Drawing.Image)
    Me.pbPreferences.Location = New System.Drawing.Point(27, 349)
    Me.pbPreferences.Name = "pbPreferences"
    Me.pbPreferences.Size = New System.Drawing.Size(40, 40)
    Me.pbPreferences.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbPreferences.TabIndex = 18
    Me.pbPreferences.TabStop = False
    '
    'ProjectXMLMainNavigateOptions
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.AutoScroll = True
    Me.BackColor = System.Drawing.Color.White
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.lbPreferences)
    Me.Controls.Add(Me.pbPreferences)
    Me.Controls.Add(Me.lbWSDLTitle)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.lbComments)
    Me.Controls.Add(Me.pbComments)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.lbDocuments)
    Me.Controls.Add(Me.pbDocuments)
    Me.Controls.Add(Me.lbDataSources)
    Me.Controls.Add(Me.pbNetworkListeners)
    Me.Controls.Add(Me.lbPolicy)
    Me.Controls.Add(Me.pbPolicy)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.lbGeneral)
    Me.ForeColor = System.Drawing.Color.Black
    Me.Name = "ProjectXMLMainNavigateOptions"
    Me.Size = New System.Drawing.Size(721, 433)
    CType(Me.pbPolicy, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbNetworkListeners, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbDocuments, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbComments, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbPreferences, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents lbGeneral As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents pbPolicy As System.Windows.Forms.PictureBox
  Friend WithEvents lbPolicy As System.Windows.Forms.Label
  Friend WithEvents lbDataSources As System.Windows.Forms.Label
  Friend WithEvents pbNetworkListeners As System.Windows.Forms.PictureBox
  Friend WithEvents lbDocuments As System.Windows.Forms.Label
  Friend WithEvents pbDocuments As System.Windows.Forms.PictureBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents lbComments As System.Windows.Forms.Label
  Friend WithEvents pbComments As System.Windows.Forms.PictureBox
  Friend WithEvents lbWSDLTitle As System.Windows.Forms.Label
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents lbPreferences As System.Windows.Forms.Label
  Friend WithEvents pbPreferences As System.Windows.Forms.PictureBox

End Class

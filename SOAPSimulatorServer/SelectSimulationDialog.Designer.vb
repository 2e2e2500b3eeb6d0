<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectSimulationDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.PanelWSDLLocation = New System.Windows.Forms.Panel
        Me.WSDLDoc = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbFiles = New System.Windows.Forms.ListView
        Me.ColName = New System.Windows.Forms.ColumnHeader
        Me.ColLastAccess = New System.Windows.Forms.ColumnHeader
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelWSDLLocation.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelWSDLLocation
        '
        Me.PanelWSDLLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelWSDLLocation.Controls.Add(Me.WSDLDoc)
        Me.PanelWSDLLocation.Controls.Add(Me.Label17)
        Me.PanelWSDLLocation.Controls.Add(Me.btnBrowse)
        Me.PanelWSDLLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelWSDLLocation.Location = New System.Drawing.Point(234, 0)
        Me.PanelWSDLLocation.Name = "PanelWSDLLocation"
        Me.PanelWSDLLocation.Size = New System.Drawing.Size(526, 72)
        Me.PanelWSDLLocation.TabIndex = 20
        '
        'WSDLDoc
        '
        Me.WSDLDoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WSDLDoc.DropDownWidth = 200
        Me.WSDLDoc.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.WSDLDoc.ItemHeight = 40
        Me.WSDLDoc.Location = New System.Drawing.Point(8, 40)
        Me.WSDLDoc.Name = "WSDLDoc"
        Me.WSDLDoc.Size = New System.Drawing.Size(439, 48)
        Me.WSDLDoc.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label17.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label17.Location = New System.Drawing.Point(0, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(440, 22)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Load an entire project."
        '
        'btnBrowse
        '
        Me.btnBrowse.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnBrowse.Location = New System.Drawing.Point(455, 40)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(57, 48)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "..."
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.btnCancel.Location = New System.Drawing.Point(8, 229)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(216, 39)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.btnOK.Location = New System.Drawing.Point(530, 83)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(216, 39)
        Me.btnOK.TabIndex = 21
        Me.btnOK.Text = "Open Selected Project File"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label2.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label2.Location = New System.Drawing.Point(0, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(440, 24)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Select a Project"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(15, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(277, 47)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Open Project"
        '
        'lbFiles
        '
        Me.lbFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColName, Me.ColLastAccess})
        Me.lbFiles.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lbFiles.ForeColor = System.Drawing.Color.Black
        Me.lbFiles.FullRowSelect = True
        Me.lbFiles.HideSelection = False
        Me.lbFiles.Location = New System.Drawing.Point(11, 98)
        Me.lbFiles.MultiSelect = False
        Me.lbFiles.Name = "lbFiles"
        Me.lbFiles.Size = New System.Drawing.Size(512, 114)
        Me.lbFiles.TabIndex = 18
        Me.lbFiles.View = System.Windows.Forms.View.Details
        '
        'ColName
        '
        Me.ColName.Text = "Project File"
        Me.ColName.Width = 300
        '
        'ColLastAccess
        '
        Me.ColLastAccess.Text = "Modified Date/Time"
        Me.ColLastAccess.Width = 200
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.SOAPSimulatorServer.My.Resources.Resources.Cab1
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(234, 285)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbFiles)
        Me.Panel1.Controls.Add(Me.PanelWSDLLocation)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(234, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 285)
        Me.Panel1.TabIndex = 11
        '
        'SelectProjectDialog
        '
        Me.ClientSize = New System.Drawing.Size(994, 285)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectProjectDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Project"
        Me.PanelWSDLLocation.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelWSDLLocation As System.Windows.Forms.Panel
    Friend WithEvents WSDLDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbFiles As System.Windows.Forms.ListView
    Friend WithEvents ColName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColLastAccess As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class

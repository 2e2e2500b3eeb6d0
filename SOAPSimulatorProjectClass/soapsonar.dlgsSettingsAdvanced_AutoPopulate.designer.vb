<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoapSonarSettingsAutopopulate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoapSonarSettingsAutopopulate))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbElementsEnabled = New System.Windows.Forms.CheckBox
        Me.cbAttributesEnabled = New System.Windows.Forms.CheckBox
        Me.cbAutoArray = New System.Windows.Forms.CheckBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.cbElementsEnabled)
        Me.GroupBox4.Controls.Add(Me.cbAttributesEnabled)
        Me.GroupBox4.Controls.Add(Me.cbAutoArray)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(26, 24)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(687, 155)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Auto Populate Defaults"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(633, 53)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'cbElementsEnabled
        '
        Me.cbElementsEnabled.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbElementsEnabled.Location = New System.Drawing.Point(45, 118)
        Me.cbElementsEnabled.Name = "cbElementsEnabled"
        Me.cbElementsEnabled.Size = New System.Drawing.Size(266, 21)
        Me.cbElementsEnabled.TabIndex = 4
        Me.cbElementsEnabled.Text = "Enable All Optional Elements"
        '
        'cbAttributesEnabled
        '
        Me.cbAttributesEnabled.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAttributesEnabled.Location = New System.Drawing.Point(45, 98)
        Me.cbAttributesEnabled.Name = "cbAttributesEnabled"
        Me.cbAttributesEnabled.Size = New System.Drawing.Size(267, 20)
        Me.cbAttributesEnabled.TabIndex = 2
        Me.cbAttributesEnabled.Text = "Enable All Optional Attributes"
        '
        'cbAutoArray
        '
        Me.cbAutoArray.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoArray.Location = New System.Drawing.Point(45, 77)
        Me.cbAutoArray.Name = "cbAutoArray"
        Me.cbAutoArray.Size = New System.Drawing.Size(415, 21)
        Me.cbAutoArray.TabIndex = 1
        Me.cbAutoArray.Text = "Allocate All Arrays"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(293, 217)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 8
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(370, 217)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'SoapSonarSettingsAutopopulate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(738, 252)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox4)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SoapSonarSettingsAutopopulate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Settings"
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbElementsEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents cbAttributesEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutoArray As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

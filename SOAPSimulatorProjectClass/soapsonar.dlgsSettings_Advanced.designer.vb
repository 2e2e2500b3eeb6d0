<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoapSonarSettingsOptimizations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoapSonarSettingsOptimizations))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txElementRecursion = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txOptionalElementDepth = New System.Windows.Forms.TextBox
        Me.lbDepth = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txElementRecursion)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.txOptionalElementDepth)
        Me.GroupBox4.Controls.Add(Me.lbDepth)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(26, 24)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(687, 211)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Optimization Settings"
        '
        'txElementRecursion
        '
        Me.txElementRecursion.Location = New System.Drawing.Point(221, 176)
        Me.txElementRecursion.Name = "txElementRecursion"
        Me.txElementRecursion.Size = New System.Drawing.Size(46, 22)
        Me.txElementRecursion.TabIndex = 12
        Me.txElementRecursion.Text = "0"
        Me.txElementRecursion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 14)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Element type recursion limit"
        '
        'txOptionalElementDepth
        '
        Me.txOptionalElementDepth.Location = New System.Drawing.Point(221, 148)
        Me.txOptionalElementDepth.Name = "txOptionalElementDepth"
        Me.txOptionalElementDepth.Size = New System.Drawing.Size(46, 22)
        Me.txOptionalElementDepth.TabIndex = 10
        Me.txOptionalElementDepth.Text = "5"
        Me.txOptionalElementDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbDepth
        '
        Me.lbDepth.AutoSize = True
        Me.lbDepth.Location = New System.Drawing.Point(20, 151)
        Me.lbDepth.Name = "lbDepth"
        Me.lbDepth.Size = New System.Drawing.Size(163, 14)
        Me.lbDepth.TabIndex = 9
        Me.lbDepth.Text = "Optional element depth limit"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(633, 124)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(293, 253)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 8
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(370, 253)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'SoapSonarSettingsOptimizations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(738, 291)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox4)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SoapSonarSettingsOptimizations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Settings"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lbDepth As System.Windows.Forms.Label
    Friend WithEvents txOptionalElementDepth As System.Windows.Forms.TextBox
    Friend WithEvents txElementRecursion As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class

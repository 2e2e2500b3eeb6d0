Partial Class ManualActivation

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ManualActivation))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.btnActivate = New System.Windows.Forms.Button
        Me.txCode = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbId = New System.Windows.Forms.TextBox
        Me.tabWizard = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txKey = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnPrev = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(362, 18)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 28)
        Me.btnCancel.TabIndex = 115
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnCopy
        '
        Me.btnCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.ForeColor = System.Drawing.Color.Gray
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.Location = New System.Drawing.Point(11, 63)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(20, 20)
        Me.btnCopy.TabIndex = 114
        Me.ToolTip1.SetToolTip(Me.btnCopy, "Copy ID to Clipboard")
        '
        'btnActivate
        '
        Me.btnActivate.BackColor = System.Drawing.Color.Transparent
        Me.btnActivate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivate.ForeColor = System.Drawing.Color.Black
        Me.btnActivate.Location = New System.Drawing.Point(261, 17)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(94, 28)
        Me.btnActivate.TabIndex = 116
        Me.btnActivate.Text = "Next >"
        Me.btnActivate.UseVisualStyleBackColor = False
        '
        'txCode
        '
        Me.txCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCode.ForeColor = System.Drawing.Color.Black
        Me.txCode.Location = New System.Drawing.Point(34, 56)
        Me.txCode.Name = "txCode"
        Me.txCode.Size = New System.Drawing.Size(594, 22)
        Me.txCode.TabIndex = 117
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(34, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(597, 20)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Paste the Activation Code you received via email, then click the Activate button "
        '
        'lbId
        '
        Me.lbId.BackColor = System.Drawing.Color.White
        Me.lbId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbId.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbId.ForeColor = System.Drawing.Color.Black
        Me.lbId.Location = New System.Drawing.Point(37, 63)
        Me.lbId.Multiline = True
        Me.lbId.Name = "lbId"
        Me.lbId.ReadOnly = True
        Me.lbId.Size = New System.Drawing.Size(594, 62)
        Me.lbId.TabIndex = 119
        '
        'tabWizard
        '
        Me.tabWizard.BackColor = System.Drawing.Color.LightGray
        Me.tabWizard.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabWizard.Font = CType(New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Font)
        Me.tabWizard.Items.AddRange(New ActiproSoftware.TabStripPanel.TabStripPanelItem() {New ActiproSoftware.TabStripPanel.TabStripPanelItem("Step 1", -1, Nothing, Me.Panel1), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Step 2", -1, Nothing, Me.Panel2), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Step 3", -1, Nothing, Me.Panel3)})
        Me.tabWizard.Location = New System.Drawing.Point(0, 246)
        Me.tabWizard.Name = "tabWizard"
        Me.tabWizard.SelectedBackColor = System.Drawing.Color.Gainsboro
        Me.tabWizard.SelectedTextColor = System.Drawing.Color.Black
        Me.tabWizard.SeparatorColor = System.Drawing.Color.Gray
        Me.tabWizard.Size = New System.Drawing.Size(656, 23)
        Me.tabWizard.TabBorderDarkColor = System.Drawing.Color.Gray
        Me.tabWizard.TabBorderLightColor = System.Drawing.Color.WhiteSmoke
        Me.tabWizard.TabIndex = 120
        Me.tabWizard.TextColor = System.Drawing.Color.Black
        Me.tabWizard.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txKey)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(656, 189)
        Me.Panel1.TabIndex = 121
        '
        'txKey
        '
        Me.txKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txKey.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txKey.ForeColor = System.Drawing.Color.Black
        Me.txKey.Location = New System.Drawing.Point(29, 58)
        Me.txKey.Name = "txKey"
        Me.txKey.Size = New System.Drawing.Size(594, 22)
        Me.txKey.TabIndex = 119
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(29, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(558, 20)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "Enter License Key"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbId)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.btnCopy)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(656, 189)
        Me.Panel2.TabIndex = 122
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(34, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(574, 51)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txCode)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(656, 189)
        Me.Panel3.TabIndex = 123
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnPrev)
        Me.PanelBottom.Controls.Add(Me.btnActivate)
        Me.PanelBottom.Controls.Add(Me.btnCancel)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 189)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(656, 57)
        Me.PanelBottom.TabIndex = 124
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.Enabled = False
        Me.btnPrev.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrev.Location = New System.Drawing.Point(160, 17)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(94, 28)
        Me.btnPrev.TabIndex = 117
        Me.btnPrev.Text = "< Prev"
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'ManualActivation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(656, 269)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.tabWizard)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ManualActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manual Activation"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents txCode As System.Windows.Forms.TextBox
    Friend WithEvents lbId As System.Windows.Forms.TextBox
    Friend WithEvents tabWizard As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txKey As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnPrev As System.Windows.Forms.Button
#End Region

End Class

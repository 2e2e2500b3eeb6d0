<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimulatorLoadAction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SimulatorLoadAction))
        Me.btnBuild = New System.Windows.Forms.Button
        Me.btnRun = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbLaunchEditor = New System.Windows.Forms.Label
        Me.lbLaunchRuntime = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnBuild
        '
        Me.btnBuild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuild.Image = CType(resources.GetObject("btnBuild.Image"), System.Drawing.Image)
        Me.btnBuild.Location = New System.Drawing.Point(75, 68)
        Me.btnBuild.Name = "btnBuild"
        Me.btnBuild.Size = New System.Drawing.Size(243, 170)
        Me.btnBuild.TabIndex = 2
        Me.btnBuild.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRun.Image = CType(resources.GetObject("btnRun.Image"), System.Drawing.Image)
        Me.btnRun.Location = New System.Drawing.Point(377, 68)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(243, 170)
        Me.btnRun.TabIndex = 3
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(75, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Build Simulation"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(377, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(243, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Run Simulation"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbLaunchEditor
        '
        Me.lbLaunchEditor.ForeColor = System.Drawing.Color.DimGray
        Me.lbLaunchEditor.Location = New System.Drawing.Point(72, 241)
        Me.lbLaunchEditor.Name = "lbLaunchEditor"
        Me.lbLaunchEditor.Size = New System.Drawing.Size(246, 23)
        Me.lbLaunchEditor.TabIndex = 6
        Me.lbLaunchEditor.Text = "Launch Simulation Rule Editor"
        Me.lbLaunchEditor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbLaunchRuntime
        '
        Me.lbLaunchRuntime.ForeColor = System.Drawing.Color.DimGray
        Me.lbLaunchRuntime.Location = New System.Drawing.Point(374, 241)
        Me.lbLaunchRuntime.Name = "lbLaunchRuntime"
        Me.lbLaunchRuntime.Size = New System.Drawing.Size(246, 23)
        Me.lbLaunchRuntime.TabIndex = 7
        Me.lbLaunchRuntime.Text = "Launch Simulation Runtime Console"
        Me.lbLaunchRuntime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SimulatorLoadAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(690, 311)
        Me.Controls.Add(Me.lbLaunchRuntime)
        Me.Controls.Add(Me.lbLaunchEditor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnBuild)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SimulatorLoadAction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lanvabex Networks SOAPSimulator - Choose Launch Action"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBuild As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbLaunchEditor As System.Windows.Forms.Label
    Friend WithEvents lbLaunchRuntime As System.Windows.Forms.Label
End Class

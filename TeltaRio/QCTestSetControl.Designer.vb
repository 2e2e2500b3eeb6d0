<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QCTestSetControl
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
        Me.lTestInstances = New System.Windows.Forms.ListView()
        Me.TestName = New System.Windows.Forms.ColumnHeader()
        Me.PlanType = New System.Windows.Forms.ColumnHeader()
        Me.Tester = New System.Windows.Forms.ColumnHeader()
        Me.Status = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lTestInstances
        '
        Me.lTestInstances.BackColor = System.Drawing.Color.White
        Me.lTestInstances.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lTestInstances.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TestName, Me.PlanType, Me.Tester, Me.Status})
        Me.lTestInstances.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lTestInstances.ForeColor = System.Drawing.Color.Black
        Me.lTestInstances.FullRowSelect = True
        Me.lTestInstances.GridLines = True
        Me.lTestInstances.HideSelection = False
        Me.lTestInstances.Location = New System.Drawing.Point(0, 0)
        Me.lTestInstances.MultiSelect = False
        Me.lTestInstances.Name = "lTestInstances"
        Me.lTestInstances.Size = New System.Drawing.Size(756, 347)
        Me.lTestInstances.TabIndex = 18
        Me.lTestInstances.UseCompatibleStateImageBehavior = False
        Me.lTestInstances.View = System.Windows.Forms.View.Details
        '
        'TestName
        '
        Me.TestName.Text = "Plan: Test Name"
        Me.TestName.Width = 327
        '
        'PlanType
        '
        Me.PlanType.Text = "Plan: Type"
        Me.PlanType.Width = 124
        '
        'Tester
        '
        Me.Tester.Text = "Tester"
        Me.Tester.Width = 100
        '
        'Status
        '
        Me.Status.Text = "Status"
        Me.Status.Width = 100
        '
        'QCTestSetControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.Controls.Add(Me.lTestInstances)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "QCTestSetControl"
        Me.Size = New System.Drawing.Size(756, 347)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lTestInstances As System.Windows.Forms.ListView
    Friend WithEvents TestName As System.Windows.Forms.ColumnHeader
    Friend WithEvents PlanType As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tester As System.Windows.Forms.ColumnHeader
    Friend WithEvents Status As System.Windows.Forms.ColumnHeader
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XDiffTool
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AxCompareFilesX1 As AxCOMPAREFILESXLib.AxCompareFilesX
    Friend WithEvents cbEvents As System.Windows.Forms.CheckBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents txtReport As System.Windows.Forms.TextBox
    Friend WithEvents txtChangedFile As System.Windows.Forms.TextBox
    Friend WithEvents txtOriginalFile As System.Windows.Forms.TextBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents cbShowReportOnly As System.Windows.Forms.CheckBox
    Friend WithEvents cbBeepWhenDone As System.Windows.Forms.CheckBox
    Friend WithEvents cbQuickCompare As System.Windows.Forms.CheckBox
    Friend WithEvents cbIgnoreEmptyLines As System.Windows.Forms.CheckBox
    Friend WithEvents cbIgnoreWhitespace As System.Windows.Forms.CheckBox
    Friend WithEvents cbIgnoreCase As System.Windows.Forms.CheckBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XDiffTool))
        Me.AxCompareFilesX1 = New AxCOMPAREFILESXLib.AxCompareFilesX
        Me.cbEvents = New System.Windows.Forms.CheckBox
        Me.label3 = New System.Windows.Forms.Label
        Me.txtReport = New System.Windows.Forms.TextBox
        Me.txtChangedFile = New System.Windows.Forms.TextBox
        Me.txtOriginalFile = New System.Windows.Forms.TextBox
        Me.label2 = New System.Windows.Forms.Label
        Me.cbShowReportOnly = New System.Windows.Forms.CheckBox
        Me.cbBeepWhenDone = New System.Windows.Forms.CheckBox
        Me.cbQuickCompare = New System.Windows.Forms.CheckBox
        Me.cbIgnoreEmptyLines = New System.Windows.Forms.CheckBox
        Me.cbIgnoreWhitespace = New System.Windows.Forms.CheckBox
        Me.cbIgnoreCase = New System.Windows.Forms.CheckBox
        Me.label1 = New System.Windows.Forms.Label
        CType(Me.AxCompareFilesX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxCompareFilesX1
        '
        Me.AxCompareFilesX1.Enabled = True
        Me.AxCompareFilesX1.Location = New System.Drawing.Point(213, 250)
        Me.AxCompareFilesX1.Name = "AxCompareFilesX1"
        Me.AxCompareFilesX1.OcxState = CType(resources.GetObject("AxCompareFilesX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCompareFilesX1.Size = New System.Drawing.Size(32, 32)
        Me.AxCompareFilesX1.TabIndex = 28
        '
        'cbEvents
        '
        Me.cbEvents.Location = New System.Drawing.Point(20, 284)
        Me.cbEvents.Name = "cbEvents"
        Me.cbEvents.Size = New System.Drawing.Size(224, 25)
        Me.cbEvents.TabIndex = 40
        Me.cbEvents.Text = "Show event messages"
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(20, 100)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(168, 15)
        Me.label3.TabIndex = 41
        Me.label3.Text = "HTML Output Report File Name:"
        '
        'txtReport
        '
        Me.txtReport.Location = New System.Drawing.Point(20, 118)
        Me.txtReport.Name = "txtReport"
        Me.txtReport.Size = New System.Drawing.Size(224, 20)
        Me.txtReport.TabIndex = 31
        '
        'txtChangedFile
        '
        Me.txtChangedFile.Location = New System.Drawing.Point(20, 76)
        Me.txtChangedFile.Name = "txtChangedFile"
        Me.txtChangedFile.Size = New System.Drawing.Size(224, 20)
        Me.txtChangedFile.TabIndex = 30
        '
        'txtOriginalFile
        '
        Me.txtOriginalFile.Location = New System.Drawing.Point(20, 35)
        Me.txtOriginalFile.Name = "txtOriginalFile"
        Me.txtOriginalFile.Size = New System.Drawing.Size(224, 20)
        Me.txtOriginalFile.TabIndex = 29
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(20, 62)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(152, 17)
        Me.label2.TabIndex = 38
        Me.label2.Text = "Changed File:"
        '
        'cbShowReportOnly
        '
        Me.cbShowReportOnly.Location = New System.Drawing.Point(20, 259)
        Me.cbShowReportOnly.Name = "cbShowReportOnly"
        Me.cbShowReportOnly.Size = New System.Drawing.Size(224, 24)
        Me.cbShowReportOnly.TabIndex = 39
        Me.cbShowReportOnly.Text = "Show report only (faster)"
        '
        'cbBeepWhenDone
        '
        Me.cbBeepWhenDone.Location = New System.Drawing.Point(20, 236)
        Me.cbBeepWhenDone.Name = "cbBeepWhenDone"
        Me.cbBeepWhenDone.Size = New System.Drawing.Size(224, 24)
        Me.cbBeepWhenDone.TabIndex = 36
        Me.cbBeepWhenDone.Text = "Beep when done"
        '
        'cbQuickCompare
        '
        Me.cbQuickCompare.Location = New System.Drawing.Point(20, 212)
        Me.cbQuickCompare.Name = "cbQuickCompare"
        Me.cbQuickCompare.Size = New System.Drawing.Size(232, 24)
        Me.cbQuickCompare.TabIndex = 35
        Me.cbQuickCompare.Text = "Quick compare (binary comparison)"
        '
        'cbIgnoreEmptyLines
        '
        Me.cbIgnoreEmptyLines.Location = New System.Drawing.Point(20, 187)
        Me.cbIgnoreEmptyLines.Name = "cbIgnoreEmptyLines"
        Me.cbIgnoreEmptyLines.Size = New System.Drawing.Size(232, 24)
        Me.cbIgnoreEmptyLines.TabIndex = 34
        Me.cbIgnoreEmptyLines.Text = "Ignore / remove empty lines"
        '
        'cbIgnoreWhitespace
        '
        Me.cbIgnoreWhitespace.Location = New System.Drawing.Point(20, 163)
        Me.cbIgnoreWhitespace.Name = "cbIgnoreWhitespace"
        Me.cbIgnoreWhitespace.Size = New System.Drawing.Size(248, 24)
        Me.cbIgnoreWhitespace.TabIndex = 33
        Me.cbIgnoreWhitespace.Text = "Ignore whitespace characters (tabs, spaces)"
        '
        'cbIgnoreCase
        '
        Me.cbIgnoreCase.Location = New System.Drawing.Point(20, 139)
        Me.cbIgnoreCase.Name = "cbIgnoreCase"
        Me.cbIgnoreCase.Size = New System.Drawing.Size(216, 23)
        Me.cbIgnoreCase.TabIndex = 32
        Me.cbIgnoreCase.Text = "Ignore Case differences"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(20, 21)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(152, 16)
        Me.label1.TabIndex = 37
        Me.label1.Text = "Original File:"
        '
        'XDiffTool
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 400)
        Me.Controls.Add(Me.AxCompareFilesX1)
        Me.Controls.Add(Me.cbEvents)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.txtReport)
        Me.Controls.Add(Me.txtChangedFile)
        Me.Controls.Add(Me.txtOriginalFile)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.cbShowReportOnly)
        Me.Controls.Add(Me.cbBeepWhenDone)
        Me.Controls.Add(Me.cbQuickCompare)
        Me.Controls.Add(Me.cbIgnoreEmptyLines)
        Me.Controls.Add(Me.cbIgnoreWhitespace)
        Me.Controls.Add(Me.cbIgnoreCase)
        Me.Controls.Add(Me.label1)
        Me.Name = "XDiffTool"
        Me.Text = "XDiffTool"
        CType(Me.AxCompareFilesX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

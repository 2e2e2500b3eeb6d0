Option Strict On
Option Explicit On 

Partial Public Class XPathExpressionv2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents IconOptions As System.Windows.Forms.PictureBox
    Friend WithEvents btnDynamic As System.Windows.Forms.Button
    Friend WithEvents LabelValue As System.Windows.Forms.Label
    Friend WithEvents PanelValue As System.Windows.Forms.Panel
    Friend WithEvents txMatch As System.Windows.Forms.TextBox
    Friend WithEvents cbCompareSubType As System.Windows.Forms.ComboBox
    Friend WithEvents OptionsMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuRemove As System.Windows.Forms.MenuItem
    Friend WithEvents txXPath As System.Windows.Forms.TextBox
    Friend WithEvents MenuItemShowNode As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.IconOptions = New System.Windows.Forms.PictureBox()
        Me.txXPath = New System.Windows.Forms.TextBox()
        Me.cbCompareSubType = New System.Windows.Forms.ComboBox()
        Me.PanelValue = New System.Windows.Forms.Panel()
        Me.LabelValue = New System.Windows.Forms.Label()
        Me.txMatch = New System.Windows.Forms.TextBox()
        Me.btnDynamic = New System.Windows.Forms.Button()
        Me.OptionsMenu = New System.Windows.Forms.ContextMenu()
        Me.MenuItemShowNode = New System.Windows.Forms.MenuItem()
        Me.MenuRemove = New System.Windows.Forms.MenuItem()
        Me.PanelValue.SuspendLayout()
        Me.SuspendLayout()
        '
        'IconOptions
        '
        Me.IconOptions.Location = New System.Drawing.Point(4, 4)
        Me.IconOptions.Name = "IconOptions"
        Me.IconOptions.Size = New System.Drawing.Size(16, 16)
        Me.IconOptions.TabIndex = 0
        Me.IconOptions.TabStop = False
        '
        'txXPath
        '
        Me.txXPath.Location = New System.Drawing.Point(24, 2)
        Me.txXPath.Name = "txXPath"
        Me.txXPath.Size = New System.Drawing.Size(200, 20)
        Me.txXPath.TabIndex = 1
        '
        'cbCompareSubType
        '
        Me.cbCompareSubType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCompareSubType.Location = New System.Drawing.Point(228, 2)
        Me.cbCompareSubType.Name = "cbCompareSubType"
        Me.cbCompareSubType.Size = New System.Drawing.Size(100, 21)
        Me.cbCompareSubType.TabIndex = 2
        '
        'PanelValue
        '
        Me.PanelValue.Controls.Add(Me.txMatch)
        Me.PanelValue.Controls.Add(Me.LabelValue)
        Me.PanelValue.Location = New System.Drawing.Point(332, 0)
        Me.PanelValue.Name = "PanelValue"
        Me.PanelValue.Size = New System.Drawing.Size(180, 25)
        Me.PanelValue.TabIndex = 3
        '
        'LabelValue
        '
        Me.LabelValue.Location = New System.Drawing.Point(0, 4)
        Me.LabelValue.Name = "LabelValue"
        Me.LabelValue.Size = New System.Drawing.Size(40, 16)
        Me.LabelValue.TabIndex = 0
        Me.LabelValue.Text = "Value"
        '
        'txMatch
        '
        Me.txMatch.Location = New System.Drawing.Point(40, 2)
        Me.txMatch.Name = "txMatch"
        Me.txMatch.Size = New System.Drawing.Size(140, 20)
        Me.txMatch.TabIndex = 1
        '
        'btnDynamic
        '
        Me.btnDynamic.Location = New System.Drawing.Point(516, 2)
        Me.btnDynamic.Name = "btnDynamic"
        Me.btnDynamic.Size = New System.Drawing.Size(20, 20)
        Me.btnDynamic.TabIndex = 4
        Me.btnDynamic.Text = "..."
        '
        'OptionsMenu
        '
        Me.OptionsMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemShowNode, Me.MenuRemove})
        '
        'MenuItemShowNode
        '
        Me.MenuItemShowNode.Index = 0
        Me.MenuItemShowNode.Text = "Show Node"
        '
        'MenuRemove
        '
        Me.MenuRemove.Index = 1
        Me.MenuRemove.Text = "Remove"
        '
        'XPathExpression
        '
        Me.Controls.Add(Me.btnDynamic)
        Me.Controls.Add(Me.PanelValue)
        Me.Controls.Add(Me.cbCompareSubType)
        Me.Controls.Add(Me.txXPath)
        Me.Controls.Add(Me.IconOptions)
        Me.MinimumSize = New System.Drawing.Size(540, 25)
        Me.Name = "XPathExpression"
        Me.Size = New System.Drawing.Size(540, 25)
        Me.PanelValue.ResumeLayout(False)
        Me.PanelValue.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Imports WelsaNo

''' <summary>
''' One row of the XPath rule editor: the rule's icon, name, comparison and value. The second
''' version of the editor's XPathExpression row (same layout), working on XPathCriteria's
''' CompareSubMode; every edit goes straight into the rule and raises ItemChanged.
''' </summary>
Public Class XPathExpressionv2
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents IconOptions As New PictureBox With {.Location = New Point(4, 4), .Size = New Size(16, 16), .SizeMode = PictureBoxSizeMode.StretchImage}
    Friend WithEvents txXPath As New TextBox With {.Location = New Point(24, 2), .Size = New Size(200, 20)}
    Friend WithEvents cbCompareSubType As New ComboBox With {.Location = New Point(228, 2), .Size = New Size(100, 21), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents PanelValue As New Panel With {.Location = New Point(332, 0), .Size = New Size(180, 25)}
    Friend WithEvents LabelValue As New Label With {.Location = New Point(0, 4), .Size = New Size(40, 16), .Text = "Value"}
    Friend WithEvents txMatch As New TextBox With {.Location = New Point(40, 2), .Size = New Size(140, 20)}
    Friend WithEvents btnDynamic As New Button With {.Location = New Point(516, 2), .Size = New Size(20, 20), .Text = "..."}
    Friend WithEvents MenuItemShowNode As New MenuItem("Show Node")
    Friend WithEvents MenuRemove As New MenuItem("Remove")
    Friend OptionsMenu As New ContextMenu(New MenuItem() {MenuItemShowNode, MenuRemove})

    Public M_Variable As XPathCriteria
    Public M_Collection As XPathCriteriaCollection
    Private m_Initializing As Boolean

    Public Event DeleteRequest(ByVal Sender As XPathExpressionv2)
    Public Event ItemChanged()
    Public Event ItemResized()
    Public Event ShowNode(ByVal Sender As XPathCriteria)
    Public Event RequestContextMenu(ByVal Sender As Object)
    Public Event RequestDynamicContextMenu(ByVal Sender As Object)

    Public Sub New(ByRef Variable As XPathCriteria, ByRef VariableCollection As XPathCriteriaCollection, ByRef IL As ImageList, ByRef TipCtl As ToolTip, ByVal ImageIndex As Integer, ByVal ShowDynamicSelector As Boolean)
        MyBase.New()
        PanelValue.Controls.AddRange(New Control() {txMatch, LabelValue})
        Controls.AddRange(New Control() {btnDynamic, PanelValue, cbCompareSubType, txXPath, IconOptions})
        MinimumSize = New Size(540, 25)
        Size = New Size(540, 25)
        IconOptions.ContextMenu = OptionsMenu
        M_Variable = Variable
        M_Collection = VariableCollection
        m_Initializing = True
        If IL IsNot Nothing AndAlso ImageIndex >= 0 AndAlso ImageIndex < IL.Images.Count Then IconOptions.Image = IL.Images(ImageIndex)
        For Each v As XPathCriteria.StringCompareType In [Enum].GetValues(GetType(XPathCriteria.StringCompareType))
            cbCompareSubType.Items.Add(v)
        Next
        cbCompareSubType.SelectedItem = Variable.CompareSubMode
        txXPath.Text = Variable.Name
        txMatch.Text = Variable.Value
        PanelValue.Visible = Variable.CompareSubMode <> XPathCriteria.StringCompareType.ctNodeExists
        btnDynamic.Visible = ShowDynamicSelector
        If TipCtl IsNot Nothing Then TipCtl.SetToolTip(txXPath, Variable.ElementPath)
        m_Initializing = False
    End Sub

    ''' <summary>Width that shows every part of the row.</summary>
    Public Function GetWidth() As Integer
        Dim w As Integer = 0
        For Each c As Control In Controls
            If c.Visible OrElse Not Created Then w = Math.Max(w, c.Right)
        Next
        Return w + 4
    End Function

    Private Sub cbCompareSubType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCompareSubType.SelectedIndexChanged
        If m_Initializing Then Exit Sub
        M_Variable.CompareSubMode = CType(cbCompareSubType.SelectedItem, XPathCriteria.StringCompareType)
        M_Variable.CompareMode = If(M_Variable.CompareSubMode = XPathCriteria.StringCompareType.ctNodeExists, XPathCriteria.CompareType.ctTrueFalse, XPathCriteria.CompareType.ctString)
        PanelValue.Visible = M_Variable.CompareSubMode <> XPathCriteria.StringCompareType.ctNodeExists
        RaiseEvent ItemChanged()
    End Sub

    Private Sub txMatch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txMatch.TextChanged
        If m_Initializing Then Exit Sub
        M_Variable.Value = txMatch.Text
        RaiseEvent ItemChanged()
    End Sub

    Private Sub txXPath_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txXPath.TextChanged
        If m_Initializing Then Exit Sub
        M_Variable.Name = txXPath.Text
        RaiseEvent ItemChanged()
    End Sub

    Private Sub MenuRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuRemove.Click
        RaiseEvent DeleteRequest(Me)
    End Sub

    Private Sub MenuItemShowNode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItemShowNode.Click
        RaiseEvent ShowNode(M_Variable)
    End Sub

    Private Sub IconOptions_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles IconOptions.MouseDown
        RaiseEvent RequestContextMenu(Me)
    End Sub

    Private Sub btnDynamic_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnDynamic.MouseDown
        RaiseEvent RequestDynamicContextMenu(Me)
    End Sub

    Private Sub XPathExpressionv2_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        RaiseEvent ItemResized()
    End Sub
End Class

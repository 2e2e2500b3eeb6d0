Option Strict On 
Option Explicit On 
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices


''' <summary>
''' The Xpath control
''' </summary>
''' <remarks></remarks>
Partial Public Class XPathExpressionv2
    Inherits System.Windows.Forms.UserControl

    Dim Null As System.DBNull
    Dim m_Active As Boolean
    Dim m_ToolTip As System.Windows.Forms.ToolTip
    Dim m_ImageList As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Raised while the constructor fills the controls, so the change handlers neither write back
    ''' into the criteria nor raise ItemChanged.
    ''' </summary>
    Dim m_Initializing As Boolean
    Private Const HEIGHT_MAX As Integer = 55
    Private Const HEIGHT_MIN As Integer = 25

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores the criteria in txMatch.Tag, where every change handler reads it back, and fills the
    ''' XPath box from its Name, then icon, compare type and value (ShowCriteria).
    ''' </summary>
    Public Sub New(ByRef Variable As WelsaNo.XPathCriteria, ByRef VariableCollection As WelsaNo.XPathCriteriaCollection, ByRef IL As System.Windows.Forms.ImageList, ByRef TipCtl As System.Windows.Forms.ToolTip, ByVal ImageIndex As Integer, ByVal ShowDynamicSelector As Boolean)

        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        txMatch.Tag = Variable
        M_Collection = VariableCollection
        m_ToolTip = TipCtl
        ' Setting txXPath.Text raises TextChanged at once, so the flag must be set before the
        ' assignment and cleared after it.
        m_Initializing = True
        txXPath.Text = Variable.Name
        ShowCriteria(Variable, IL, ImageIndex)
        btnDynamic.Visible = ShowDynamicSelector
        m_Initializing = False
    End Sub

    Public M_Collection As WelsaNo.XPathCriteriaCollection

    ''' <summary>
    ''' Raised with this control when Remove is chosen; the control does not remove itself.
    ''' </summary>
    Public Event DeleteRequest(ByVal Sender As XPathExpressionv2)
    ''' <summary>
    ''' Raised after an edit has been copied into the criteria held in txMatch.Tag.
    ''' </summary>
    Public Event ItemChanged()

    ''' <summary>
    ''' Raised on mouse-down over the icon; the host decides which menu to show.
    ''' </summary>
    Public Event RequestContextMenu(ByVal Sender As Object)
    ''' <summary>
    ''' Raised on mouse-down over the "..." button, leaving the menu to the host.
    ''' </summary>
    Public Event RequestDynamicContextMenu(ByVal Sender As Object)
    Public Event ShowNode(ByVal Sender As WelsaNo.XPathCriteria)
    Public Event ItemResized()


    ''' <summary>
    ''' Needs the combo items to be StringCompareType values, since DirectCast does no conversion, and
    ''' needs the criteria in txMatch.Tag, which only the second constructor sets.
    ''' </summary>
    Private Sub cbCompareSubType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCompareSubType.SelectedIndexChanged


        If Not m_Initializing Then
            With CType(Me.txMatch.Tag, WelsaNo.XPathCriteria)
                ' Update the variable, to display the type.
                .CompareSubMode = DirectCast(Me.cbCompareSubType.SelectedItem, WelsaNo.XPathCriteria.StringCompareType)
                Me.txMatch.Refresh() ' Force the text match to change.
            End With
            ' Raise the event ItemChanged, to trigger the change in the POLSetup Object.
            RaiseEvent ItemChanged()
        End If
    End Sub

    ''' <summary>
    ''' Copies the whole text into Value on every keystroke, so the host gets one ItemChanged per
    ''' character typed.
    ''' </summary>
    Private Sub txMatch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txMatch.TextChanged
        If Not m_Initializing Then
            With CType(Me.txMatch.Tag, WelsaNo.XPathCriteria)
                ' Update the variable with the criteria type.
                .Value = Me.txMatch.Text
                Me.txMatch.Show()
            End With
            ' Raise the event itemchnaged, so the object gets updated.
            RaiseEvent ItemChanged()
        End If
    End Sub

    Private Sub MenuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRemove.Click
        RaiseEvent DeleteRequest(Me)
    End Sub

    ''' <summary>
    ''' Same pattern as txMatch: the XPath text becomes the criteria Name, then ItemChanged follows.
    ''' </summary>
    Private Sub txXPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txXPath.TextChanged
        If Not m_Initializing Then
            With CType(Me.txMatch.Tag, WelsaNo.XPathCriteria)
                .Name = Me.txXPath.Text
                Me.txXPath.Show()
            End With
            RaiseEvent ItemChanged()
        End If
    End Sub

    Private Sub SCXPathVariable_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub IconOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IconOptions.MouseDown
        RaiseEvent RequestContextMenu(Me)
    End Sub

    Private Sub txMatch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


    End Sub

    Private Sub MenuItemShowNode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemShowNode.Click
        RaiseEvent ShowNode(CType(Me.txMatch.Tag, WelsaNo.XPathCriteria))
    End Sub

    Private Sub btnDynamic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDynamic.MouseDown
        RaiseEvent RequestDynamicContextMenu(Me)
    End Sub

    ' Resize function the same as in the policy setup.

    Private Sub XPathExpressionv2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim NewPosition As Integer

        ' Centres the button using MinimumSize rather than the current height, so with 25 and a
        ' 20-pixel button, (25 - 20) \ 2 = 2 and the button stays at top 2 however tall the
        ' control grows.
        NewPosition = (MinimumSize.Height - Me.btnDynamic.Size.Height) \ 2

        Me.btnDynamic.Top = NewPosition
        NewPosition = (MinimumSize.Height - Me.IconOptions.Size.Height) \ 2
        RaiseEvent ItemResized()
    End Sub

End Class

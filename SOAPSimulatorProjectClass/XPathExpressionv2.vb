Imports WelsaNo

''' <summary>
''' What the XPath rule editor (XpathSelectorPanel) needs of its rows beyond the editor's row
''' control (SOAPSimulatorEditor/UserControl1.ascx.vb, compiled here).
''' </summary>
Partial Public Class XPathExpressionv2

    ''' <summary>The row's criteria, kept in txMatch.Tag.</summary>
    Public ReadOnly Property M_Variable() As XPathCriteria
        Get
            Return CType(txMatch.Tag, XPathCriteria)
        End Get
    End Property

    ''' <summary>Width that shows every part of the row.</summary>
    Public Function GetWidth() As Integer
        Dim w As Integer = 0
        For Each c As Control In Controls
            w = Math.Max(w, c.Right)
        Next
        Return w + 4
    End Function

    ''' <summary>Shows the rule's icon, compare type and value; called while m_Initializing is set.</summary>
    Private Sub ShowCriteria(ByVal Variable As XPathCriteria, ByVal IL As ImageList, ByVal ImageIndex As Integer)
        If IL IsNot Nothing AndAlso ImageIndex >= 0 AndAlso ImageIndex < IL.Images.Count Then IconOptions.Image = IL.Images(ImageIndex)
        For Each v As XPathCriteria.StringCompareType In [Enum].GetValues(GetType(XPathCriteria.StringCompareType))
            cbCompareSubType.Items.Add(v)
        Next
        cbCompareSubType.SelectedItem = Variable.CompareSubMode
        txMatch.Text = Variable.Value
    End Sub

End Class

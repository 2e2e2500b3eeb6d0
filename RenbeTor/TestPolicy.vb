''' <summary>Rules that every test case of a service description or custom XML must meet.</summary>
<Serializable()> Public Class TestPolicy
    Public Name As String = ""
    <System.Xml.Serialization.XmlArrayItem(GetType(String))> Public Rules As New ArrayList

    Public Function GetTooltip() As String
        If Rules.Count = 0 Then Return "None"
        Return String.Join(vbCrLf, Rules.ToArray.Select(Function(r) CStr(r)))
    End Function

    ''' <summary>Adds each rule to the success criteria of each test case that lacks it.</summary>
    Public Sub ApplyTo(ByVal Tests As WSDL.TestCaseCollection)
        For Each Tc As WSDL.TestCase In Tests
            For Each Rule As Object In Rules
                If Not Tc.SC.Items.Contains(Rule) Then Tc.SC.Items.Add(Rule)
            Next
        Next
    End Sub
End Class

''' <summary>
''' One XPath rule: the node it points at (ElementPath, a path of "Name[i]\" steps), what it
''' captures there (CaptureType: 0 node, 1 attribute, 2 element value) and how the value compares.
''' </summary>
<Serializable()> Public Class XPathCriteria
    Public Enum CompareType
        ctTrueFalse = 0
        ctString = 1
        ctNumeric = 2
    End Enum

    Public Enum StringCompareType
        ctNodeExists = 0
        ctStringEquals = 1
        ctStringContains = 2
        ctStringDoesNotContain = 3
        ctStringRegEx = 4
        ctStringRange = 5
        ctStringLength = 6
        ctStringEnumerated = 7
    End Enum

    Public Name As String = ""
    Public Value As String = ""
    Public ElementPath As String = ""
    Public CaptureType As Integer = 0
    Public Exclude As Boolean = False
    Public CompareMode As CompareType = CompareType.ctTrueFalse
    Public CompareSubMode As StringCompareType = StringCompareType.ctNodeExists

    ''' <summary>The capture type as a word: Node, Attribute or Element.</summary>
    Public Function GetCaptureType() As String
        Select Case CaptureType
            Case 1 : Return "Attribute"
            Case 2 : Return "Element"
            Case Else : Return "Node"
        End Select
    End Function
End Class

<Serializable()> Public Class XPathCriteriaCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As XPathCriteria
        Get
            Return CType(List(index), XPathCriteria)
        End Get
        Set(ByVal Value As XPathCriteria)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As XPathCriteria) As Integer
        Return List.Add(item)
    End Function

    Public Sub Remove(ByVal item As XPathCriteria)
        List.Remove(item)
    End Sub

    ''' <summary>Prefix:BaseName, or with " (n)" appended when that name is taken.</summary>
    Public Function GetUniqueResponseVariableName(ByVal Prefix As String, ByVal BaseName As String) As String
        Dim Candidate As String = Prefix & ":" & BaseName
        Dim n As Integer = 1
        Do While NameExists(Candidate)
            n += 1
            Candidate = Prefix & ":" & BaseName & " (" & n & ")"
        Loop
        Return Candidate
    End Function

    Private Function NameExists(ByVal Name As String) As Boolean
        For Each x As XPathCriteria In Me
            If x.Name = Name Then Return True
        Next
        Return False
    End Function
End Class

''' <summary>Tag of a node in an XPath tree: its capture type (image index) and what it shows.</summary>
Public Class XPathCriteriaTag
    Public ImageIndex As Integer
    Public Source As Object

    Public Sub New(ByVal ImageIndex As Integer, ByVal Source As Object)
        Me.ImageIndex = ImageIndex
        Me.Source = Source
    End Sub
End Class

''' <summary>
''' What the reports (003) read of a rule match and of the rule groups: the match's texts, its
''' severity and script fragments, and the groups' IDs and severity weights.
''' </summary>
Partial Public Class AVD

    Partial Public Class MatchResult
        Public ID As String
        Public Criteria As String
        Public Summary As String
        Public Success As String
        Public Description As String
        Public Remediation As String
        Public Match As String
        Public Context As String
        Public Expression As String
        Public Action As String
        Public Severity As AVDGroup.AVDSeverity
        Public TaskType As AVDItem.ItemType
        Public BaselineFragment As String
        Public CurrentFragment As String

        ''' <summary>Copies every field of this match into Target.</summary>
        Public Sub Clone(ByVal Target As MatchResult)
            For Each Field As Reflection.FieldInfo In GetType(MatchResult).GetFields()
                Field.SetValue(Target, Field.GetValue(Me))
            Next
        End Sub

        Public Function GetSeverityInteger(ByVal Severity As AVDGroup.AVDSeverity) As Integer
            Return CInt(Severity)
        End Function
    End Class

    Partial Public Class MatchResultCollection
        Public DisplayName As String

        ''' <summary>A new collection with the same matches (the matches themselves are shared).</summary>
        Public Function Clone() As MatchResultCollection
            Dim Copy As New MatchResultCollection
            Copy.DisplayName = DisplayName
            For Each Item As MatchResult In Me
                Copy.Add(Item)
            Next
            Return Copy
        End Function
    End Class

    Partial Public Class AVDGroup
        Public ID As String
        Public Severity As AVDSeverity

        ''' <summary>From the least to the most severe.</summary>
        Public Enum AVDSeverity
            Info = 0
            Low = 1
            Medium = 2
            High = 3
            Critical = 4
        End Enum

        ''' <summary>The weight of a severity in a score: Info 0 up to Critical 4.</summary>
        Public Shared Function GetSeverityIntegerNormalized(ByVal Severity As AVDSeverity) As Integer
            Return CInt(Severity)
        End Function
    End Class

    Public Class AVDItem
        ''' <summary>How a rule item checks a message: by an XPath match or by a script comparing fragments.</summary>
        Public Enum ItemType
            XPathItem
            ScriptItem
        End Enum
    End Class
End Class

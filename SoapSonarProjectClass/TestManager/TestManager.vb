Namespace TestManager

Partial Public Class TestManager
    ''' <summary>
    ''' DirectCast in Item means that anything other than a TestGroup stored through the untyped
    ''' List throws InvalidCastException when it is read.
    ''' </summary>
    <Serializable()> _
    Public Class TestGroupCollection
        Inherits CollectionBase
        Dim Null As DBNull

        Default Public Property Item(ByVal index As Integer) As TestGroup
            Get
                Return DirectCast(List.Item(index), TestGroup)
            End Get
            Set(ByVal value As TestGroup)
                List.Item(index) = value
            End Set
        End Property

        Public Function Add(ByVal item As TestGroup) As Integer
            Return List.Add(item)
        End Function

        ''' <summary>
        ''' Every test in every group whose ID equals OldID is rewritten, so a repeated ID changes
        ''' everywhere.
        ''' </summary>
        Public Sub UpdateID(ByVal OldID As String, ByVal NewID As String)

            Dim I As Integer
            For I = 0 To Me.List.Count - 1
                Dim T As Test
                For Each T In Me.Item(I).TC
                    If T.ID = OldID Then T.ID = NewID
                Next
            Next
        End Sub

        ''' <summary>
        ''' For each group here, the tests of every same-named group in XColl are appended. The
        ''' tests are added as references, not copies. Groups that exist only in XColl are not
        ''' added.
        ''' </summary>
        Public Function Merge(ByVal XColl As TestGroupCollection)
            Dim TG, TGX As TestGroup
            For Each TG In Me
                For Each TGX In XColl
                    If TG.Name = TGX.Name Then
                        For Each TC In TGX.TC
                            TG.TC.Add(TC)
                        Next
                    End If

                Next

            Next
        End Function

        Public Function NameExists(ByVal Name As String) As Boolean
            Dim I As Integer
            For I = 0 To Me.List.Count - 1
                If Me.Item(I).Name = Name Then Return True
            Next
            Return False
        End Function

        ''' <summary>
        ''' Numbering starts at 1 and counts up until a free name appears. If "Group" and "Group 1"
        ''' exist, the result is "Group 2".
        ''' </summary>
        Public Function GetUniqueName(ByVal BaseName As String) As String
            If Not NameExists(BaseName) Then Return BaseName

            Dim I As Integer = 1
            Do While True
                If Not NameExists(BaseName & " " & I) Then Return BaseName & " " & I
                I += 1
            Loop
        End Function


    End Class
End Class
End Namespace

Imports WelsaNo.AVD

''' <summary>
''' Typed list of TestResultNormalized; Add returns the new item's zero-based position, and reads
''' cast back to the type.
''' </summary>
<Serializable()> Public Class TestResultNormalizedCollection

    Inherits CollectionBase

    'Filtering enums
    Public Enum NormalizedFilterSettings
        ''' <summary>
        ''' Values are fixed at 0, 1 and 2, so integers stored or passed for a filter keep meaning
        ''' the same setting if members are reordered.
        ''' </summary>
        All = 0
        Matching = 1
        NonMatching = 2
    End Enum

#Region " Properties "

    'Default Property Collection Access
    Public Default Property Item(ByVal index As Integer) As TestResultNormalized
        Get
            Return CType(MyBase.List(index), TestResultNormalized)
        End Get
        Set(ByVal Value As TestResultNormalized)
            MyBase.List(index) = Value
        End Set
    End Property

#End Region

#Region " Methods "

    Public Function Add(ByVal item As TestResultNormalized) As Integer
        Return MyBase.List.Add(item)
    End Function

#End Region

End Class

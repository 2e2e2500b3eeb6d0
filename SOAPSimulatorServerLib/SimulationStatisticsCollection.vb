Imports System.Data.SqlClient

Imports MeltaNex

<Serializable()> Public Class SimulationStatisticsCollection
    Inherits CollectionBase

#Region "Declarations"
    Dim Null As System.DBNull
#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Casts the stored Object back to SimulationStatistics. An index outside 0 to Count - 1 throws
    ''' ArgumentOutOfRangeException from the inner ArrayList.
    ''' </summary>
    Default Public Property Item(ByVal index As Integer) As SimulationStatistics
        Get
            Item = CType(Me.InnerList(index), SimulationStatistics)
        End Get
        Set(ByVal value As SimulationStatistics)
            Me.InnerList(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the new zero-based position. Duplicates are not checked, so the lookups below return
    ''' the earliest matching entry.
    ''' </summary>
    Public Function Add(ByVal item As SimulationStatistics) As Integer
        Return Me.InnerList.Add(item)
    End Function

    ''' <summary>
    ''' Stops at the first entry that has changes. An empty collection, or one with no newer
    ''' entries, falls through to the default False.
    ''' </summary>
    Public Function HasUpdates(ByVal CheckDate As DateTime) As Boolean
        For i = 0 To Me.InnerList.Count - 1
            If Me.InnerList.Item(i).HasUpdates(CheckDate) Then Return True
        Next

    End Function

    ''' <summary>
    ''' Needs all three keys to be equal, the same parts GetFullPath joins. Returns Nothing when no
    ''' entry matches.
    ''' </summary>
    Public Function GetStatObject(ByVal IP As String, ByVal Port As String, ByVal URL As String) As SimulationStatistics
        Dim ThisStat As SimulationStatistics
        Dim i As Integer

        For i = 0 To Me.InnerList.Count - 1
            ThisStat = Me.Item(i)
            If ThisStat.IP = IP AndAlso ThisStat.Port = Port AndAlso ThisStat.URL = URL Then
                Return ThisStat
            End If
        Next

        ' Not Found
        Return Nothing

    End Function

    ''' <summary>
    ''' Skips SERVER entries even when their IP matches.
    ''' </summary>
    Public Function GetClientStatObject(ByVal IP As String) As SimulationStatistics
        Dim ThisStat As SimulationStatistics
        Dim i As Integer

        For i = 0 To Me.InnerList.Count - 1
            ThisStat = Me.Item(i)
            If ThisStat.IP = IP AndAlso ThisStat.StatType = SimulationStatistics.SimulationStatisticsType.CLIENT Then
                Return ThisStat
            End If
        Next

        ' Not Found
        Return Nothing

    End Function

    ''' <summary>
    ''' Same linear scan, keyed on the public ID field.
    ''' </summary>
    Public Function GetStatObject(ByVal ID As String) As SimulationStatistics
        Dim ThisStat As SimulationStatistics
        Dim i As Integer

        For i = 0 To Me.InnerList.Count - 1
            ThisStat = Me.Item(i)
            If ThisStat.ID = ID Then
                Return ThisStat
            End If
        Next

        ' Not Found
        Return Nothing

    End Function
#End Region

End Class

''' <summary>
''' The statistics snapshots a load run item has received, in order, kept for tracking the run.
''' </summary>
Public Class TrackingStatisticsCollection
    Inherits System.Collections.ObjectModel.Collection(Of SoapLoad.SoapLoadRunStatisticsCollection)
End Class

''' <summary>The entries the form entry helper recalls for the request fields.</summary>
Public Class FormEntryHelperMainCollection
    Inherits CollectionBase
End Class

''' <summary>The service descriptions of a project.</summary>
<Serializable()> Public Class WSDLCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As WSDL
        Get
            Return CType(List(index), WSDL)
        End Get
        Set(ByVal Value As WSDL)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As WSDL) As Integer
        Return List.Add(item)
    End Function

    Public Sub Add(ByVal Items As WSDLCollection)
        For Each x As WSDL In Items
            Add(x)
        Next
    End Sub

    ''' <summary>Appends the other collection's entries; a file name already present gets " [n]" appended.</summary>
    Public Sub Merge(ByVal Items As WSDLCollection)
        ' BaseName is captured before the loop, so suffixes do not stack. If "svc.wsdl" exists,
        ' the incoming file becomes "svc.wsdl [1]", or "svc.wsdl [2]" when that name is also
        ' taken. The incoming object is renamed in place, and its Name and ID are not changed.
        For Each x As WSDL In Items
            Dim BaseName As String = x.Filename, n As Integer = 1
            While Exists(x.Filename)
                x.Filename = BaseName & " [" & n & "]" : n += 1
            End While
            ' Entries from the same Items are added one by one, so later ones are also checked
            ' against earlier ones.
            Add(x)
        Next
    End Sub

    ''' <summary>
    ''' Compares Filename only; two descriptions with the same Name but different files can both
    ''' exist.
    ''' </summary>
    Private Function Exists(ByVal Filename As String) As Boolean
        For Each x As WSDL In Me
            If x.Filename = Filename Then Return True
        Next
        Return False
    End Function

    Public Sub Upgrade()
        ' Each description gives IDs to its own cases that have none.
        For Each x As WSDL In Me
            x.Upgrade()
        Next
    End Sub

    ''' <summary>Gives each description a data source collection (older files have none).</summary>
    Public Sub NormalizeADS()
        ' Run this before ClearADS, which calls Clear on DataSources without checking for Nothing.
        For Each x As WSDL In Me
            If x.DataSources Is Nothing Then x.DataSources = New SolsaVel.ADSCollection
        Next
    End Sub

    Public Sub ClearADS()
        For Each x As WSDL In Me
            x.DataSources.Clear()
        Next
    End Sub

    ''' <summary>
    ''' Each description applies its own Policy only to its own cases; there is no shared policy
    ''' across descriptions.
    ''' </summary>
    Public Sub SetTestPolicy()
        For Each x As WSDL In Me
            x.SetTestPolicy()
        Next
    End Sub
End Class

''' <summary>The custom XML messages of a project.</summary>
<Serializable()> Public Class CustomXMLCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As CustomXML
        Get
            Return CType(List(index), CustomXML)
        End Get
        Set(ByVal Value As CustomXML)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As CustomXML) As Integer
        Return List.Add(item)
    End Function

    Public Sub Add(ByVal Items As CustomXMLCollection)
        For Each x As CustomXML In Items
            Add(x)
        Next
    End Sub

    ''' <summary>Appends the other collection's entries; a name already present gets " [n]" appended.</summary>
    Public Sub Merge(ByVal Items As CustomXMLCollection)
        ' Uses the same rule as WSDLCollection.Merge, keyed on Name: a taken "Order" becomes
        ' "Order [1]", or "Order [2]" when that is also taken.
        For Each x As CustomXML In Items
            Dim BaseName As String = x.Name, n As Integer = 1
            While Exists(x.Name)
                x.Name = BaseName & " [" & n & "]" : n += 1
            End While
            Add(x)
        Next
    End Sub

    Private Function Exists(ByVal Name As String) As Boolean
        For Each x As CustomXML In Me
            If x.Name = Name Then Return True
        Next
        Return False
    End Function

    Public Sub Upgrade()
        ' Calls each document's own Upgrade, in list order.
        For Each x As CustomXML In Me
            x.Upgrade()
        Next
    End Sub

    Public Sub ClearADS()
        For Each x As CustomXML In Me
            x.DataSources.Clear()
        Next
    End Sub

    Public Sub SetTestPolicy()
        For Each x As CustomXML In Me
            x.SetTestPolicy()
        Next
    End Sub
End Class

Imports System.Xml.Serialization

' Members of the ADF collection that only the test client's project class (015) uses.
Partial Public Class AAF
    Partial Public Class AAFWSDL
        Public WSDLText As String = ""
    End Class

    ''' <summary>The licence text of the ADF file; DecodeLicense reads it (Base64) into DecodedLicense.</summary>
    <Serializable()> Public Class AAFLicenseInfo
        Public LicenseText As String = ""
        <XmlIgnore()> Public DecodedLicense As String = ""
        Public Sub DecodeLicense()
            Try
                DecodedLicense = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(LicenseText))
            Catch ex As FormatException
                DecodedLicense = ""
            End Try
        End Sub
    End Class

    Public DiscoverDate As Date
    Public nmFrom As String = ""
    Public AAFLicense As New AAFLicenseInfo
    ''' <summary>The certificate maps (GarvaZa.KeyMapCollection) that resolve aliases; kept in memory only.</summary>
    <XmlIgnore()> <NonSerialized()> Public AliasMap As Object
    <XmlIgnore()> <NonSerialized()> Public RecentCerts As Object

    ''' <summary>The entries, one per service description (the collection itself).</summary>
    <XmlIgnore()> Public ReadOnly Property WSDLCollection() As AAF
        Get
            Return Me
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Text As String, ByVal Name As String) As AAFWSDL
        Get
            For Each x As AAFWSDL In Me
                If x.Name = Name Then Return x
            Next
            Return New AAFWSDL With {.Name = Name, .WSDLText = Text}
        End Get
    End Property

    Public Sub AddRange(ByVal Items As AAF)
        Add(Items)
    End Sub

    Public Sub Remove(ByVal Name As String)
        For i As Integer = Count - 1 To 0 Step -1
            If Item(i).Name = Name Then RemoveAt(i)
        Next
    End Sub

    Public Sub UpdateWSDL(ByVal Text As String, ByVal Name As String)
        For Each x As AAFWSDL In Me
            If x.Name = Name Then x.WSDLText = Text
        Next
    End Sub

    Public Sub SetAAFCerts(ByVal AliasMap As Object, ByVal RecentCerts As Object)
        Me.AliasMap = AliasMap
        Me.RecentCerts = RecentCerts
    End Sub

    ''' <summary>The entry of the named description as XML, "" when there is none.</summary>
    Public Function ExportDependant(ByVal Name As String) As String
        For Each x As AAFWSDL In Me
            If x.Name = Name Then
                Using w As New IO.StringWriter()
                    Dim s As New XmlSerializer(GetType(AAFWSDL))
                    s.Serialize(w, x)
                    Return w.ToString()
                End Using
            End If
        Next
        Return ""
    End Function
End Class

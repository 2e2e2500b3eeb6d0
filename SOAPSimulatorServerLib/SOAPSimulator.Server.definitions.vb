Imports MeltaNex
Imports RenbeTor
Imports RenbeTor.WSDL
Imports System.Xml

''' <summary>
''' Holds a Long counter that only Add and Update can change. With a private field and a read-only
''' Value marked XmlIgnore, XmlSerializer writes nothing for it, while the Serializable attribute
''' lets binary serialization keep m_value.
''' </summary>
<Serializable()> Public Class ProtectedValue
    Private m_value As Long

    <Xml.Serialization.XmlIgnore()> Public ReadOnly Property Value() As Long
        Get
            Value = m_value
        End Get
    End Property

    Public Sub Add(ByVal X As Integer)
        ' The Integer is widened to Long before the addition, so 5,000,000,000 plus 1 gives
        ' 5,000,000,001 with no Integer overflow.
        m_value = m_value + X
    End Sub

    Public Sub Update(ByVal X As Integer)
        m_value = X
    End Sub
End Class

''' <summary>
''' Follows the same pattern as ProtectedValue, for a DateTime, with Update as the only way to
''' change it.
''' </summary>
<Serializable()> Public Class ProtectedTime
    Private m_value As System.DateTime

    <Xml.Serialization.XmlIgnore()> Public ReadOnly Property Value() As System.DateTime
        Get
            Value = m_value
        End Get
    End Property


    Public Sub Update(ByVal X As System.DateTime)
        m_value = X
    End Sub
End Class

''' <summary>
''' Follows the same pattern for a String; until Update is called, Value returns Nothing.
''' </summary>
<Serializable()> Public Class ProtectedString
    Private m_value As String

    <Xml.Serialization.XmlIgnore()> Public ReadOnly Property Value() As String
        Get
            Value = m_value
        End Get
    End Property

    Public Sub Update(ByVal X As String)
        m_value = X
    End Sub
End Class

''' <summary>
''' Holds the settings of one simulated server; GetFullURL builds its endpoint from Protocol, IP,
''' Port and URL.
''' </summary>
<Serializable()> Public Class RuntimeServer
    Inherits Object

    Dim Null As DBNull

    Public Enum SimulationTypeEnum
        SOAPSimulator = 0
        XMLSimulator = 1
        BatchSimulator = 2
        RestSimulator = 3
    End Enum
    Public Parent As String
    Public Name As String
    Public WSDLService As String
    Public ID As String
    Public Tests As WSDL.TestCaseCollection
    Public SimulationType As SimulationTypeEnum
    Public IP As String
    Public Port As String
    Public URL As String
    Public Protocol As String
    Public X509Hash As String
    Public ClientAuthEnabled As Boolean
    Public Delay As Integer
    Public Trace As Boolean
    Public ResponseVariables As FenroRo.ResponseVariableCollection
    Public HTTPSettings As FenroRo.HTTPRequestCredentials
    Public ResultFile As String
    Public VHostWSDLFilename As String
    Public VHostFolder As String

    ''' <summary>
    ''' Replaces whatever the ByRef argument held with a new RuntimeServer carrying the fields
    ''' copied below; X509Hash, ClientAuthEnabled and HTTPSettings keep their defaults on the new
    ''' item.
    ''' </summary>
    Public Sub Clone(ByRef Item As RuntimeServer)

        Item = New RuntimeServer
        Item.ID = Me.ID
        Item.Name = Me.Name
        Item.Parent = Me.Parent
        Item.SimulationType = Me.SimulationType
        Item.WSDLService = Me.WSDLService
        Item.Tests = Me.Tests
        Item.IP = Me.IP
        Item.Port = Me.Port
        Item.Protocol = Me.Protocol
        Item.URL = Me.URL
        Item.Delay = Me.Delay
        Item.Trace = Me.Trace
        Item.ResultFile = Me.ResultFile
        Item.VHostWSDLFilename = Me.VHostWSDLFilename
        Item.VHostFolder = Me.VHostFolder

        ' ResponseVariables must not be Nothing on this instance, or this call throws.
        Me.ResponseVariables.Clone(Item.ResponseVariables)

    End Sub


    <Xml.Serialization.XmlIgnore()> Public ReadOnly Property GetFullURL() As String
        Get
            Dim RetVal As String
            RetVal = Me.Protocol + "://" + Me.IP + ":" + Me.Port + Me.URL
            Return RetVal
        End Get
    End Property


End Class

<Serializable()> Public Class RuntimeServerCollection
    Inherits CollectionBase

    Dim Null As DBNull
    Dim m_Abort As Boolean

    Public AAFReference As GalreVo.AAF
    Public AVDReference As WelsaNo.AVD

    Public License As MeltaNex.ComponentLicenseSimulator
    Default Public Property Item(ByVal index As Integer) As RuntimeServer
        Get
            ' Under On Error Resume Next, an out-of-range index returns Nothing instead of
            ' throwing, and the setter below silently ignores it.
            On Error Resume Next
            Item = CType(Me.List(index), RuntimeServer)
        End Get
        Set(ByVal Value As RuntimeServer)
            On Error Resume Next
            Me.List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As RuntimeServer) As Integer
        ' Gives each added server's tests this collection's AAFReference; a server whose Tests is
        ' Nothing is added unchanged.
        If item IsNot Nothing AndAlso item.Tests IsNot Nothing Then item.Tests.AAFReference = Me.AAFReference
        Return Me.List.Add(item)
    End Function

    Public Function Insert(ByVal item As RuntimeServer, ByVal Index As Integer) As Integer
        If item IsNot Nothing AndAlso item.Tests IsNot Nothing Then item.Tests.AAFReference = Me.AAFReference
        ' Returns the index it was given, as the position is not looked up.
        Me.List.Insert(Index, item)
        Return Index
    End Function

    Public Function RemoveById(ByVal ID As String) As Boolean

        Dim i As Integer

        ' Removes only the first server with a matching ID; with no match the function ends
        ' without Return and yields False.
        For i = 0 To Me.Count - 1
            If Me.Item(i).ID = ID Then
                Me.RemoveAt(i)
                Return True
            End If
        Next
    End Function

    Public Sub Clone(ByRef Collect As RuntimeServerCollection)

        Collect = New RuntimeServerCollection
        Collect.AAFReference = Me.AAFReference
        Dim i As Integer
        For i = 0 To Me.Count - 1
            Dim item As RuntimeServer
            ' item starts as Nothing and is filled by RuntimeServer.Clone through its ByRef
            ' parameter.
            Me.Item(i).Clone(item)
            item.Tests = Me.Item(i).Tests
            Collect.Add(item)
        Next
    End Sub

    Public Function NameExists(ByVal Name As String) As Boolean
        Dim i As Integer
        For i = 0 To Me.Count - 1
            ' Returns False when no server has that Name.
            If Me.Item(i).Name = Name Then
                Return True
            End If
        Next
    End Function

    Public Function GetTestCaseByID(ByVal TestCaseID As String) As WSDL.TestCase
        Dim i As Integer
        Dim j As Integer
        Dim RetVal As WSDL.TestCase

        For i = 0 To Me.Count - 1
            ' Every server's Tests must be non-Nothing, or this loop throws.
            For j = 0 To Me.Item(i).Tests.Count - 1
                If Me.Item(i).Tests(j).ID = TestCaseID Then
                    RetVal = Me.Item(i).Tests(j)
                    ' Exit For leaves only the inner loop, so the search goes on through later
                    ' servers and the last match wins: if servers 0 and 2 both hold "T1", server
                    ' 2's test is returned; with no match the result is Nothing.
                    Exit For
                End If
            Next
        Next
        Return RetVal
    End Function

    Public Function GetAllTestCases() As WSDL.TestCaseCollection
        Dim i As Integer
        Dim j As Integer
        Dim RetVal As New WSDL.TestCaseCollection

        For i = 0 To Me.Count - 1
            For j = 0 To Me.Item(i).Tests.Count - 1
                ' Gathers tests into a fresh collection in server order, then test order.
                RetVal.Add(Me.Item(i).Tests(j))
            Next
        Next
        Return RetVal
    End Function


    Public Sub UpdateTest(ByRef TC As TestCase)
        Dim i As Integer
        Dim j As Integer


        For i = 0 To Me.Count - 1
            For j = 0 To Me.Item(i).Tests.Count - 1
                If Me.Item(i).Tests(j).ID = TC.ID Then
                    ' Replaces every matching slot in every server with TC, not just the first.
                    Me.Item(i).Tests(j) = TC
                End If
            Next
        Next

    End Sub


    Public Sub ProcessTestUpdates()
        Dim i As Integer
        Dim j As Integer

    End Sub
End Class

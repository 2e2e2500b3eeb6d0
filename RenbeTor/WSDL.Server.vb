Imports System.Xml.Serialization

''' <summary>
''' What the simulation server reads of the model beside the editor's members: a test case's
''' status code and the response it last answered with, the server-side test groups and rules.
''' </summary>
Partial Public Class WSDL

    ''' <summary>
    ''' A SOAP message as sent on the wire.
    ''' </summary>
    <Serializable()> Public Class SOAPMessage
        Public RawXML As String = ""
    End Class

    <Serializable()> Public Class TestCriterionCollection
        Inherits CollectionBase
    End Class

    <Serializable()> Public Class Group
        Public Name As String = ""
    End Class

    <Serializable()> Public Class TestGroup
        Public Name As String = ""
        Public Tests As New TestCaseCollection
    End Class

    <Serializable()> Public Class TestGroupCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As TestGroup
            Get
                Return CType(List(index), TestGroup)
            End Get
            Set(ByVal Value As TestGroup)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As TestGroup) As Integer
            Return List.Add(item)
        End Function
    End Class

    Partial Public Class TestCase
        ''' <summary>
        ''' The response this case last answered with (runtime only).
        ''' </summary>
        <XmlIgnore()> Public IResponse As New SOAPMessage

        ''' <summary>
        ''' ResponseCode as a number; 200 when it holds none.
        ''' </summary>
        <XmlIgnore()> Public ReadOnly Property ResponseStatusCode() As Integer
            Get
                Dim Code As Integer
                If Integer.TryParse(Trim(ResponseCode), Code) AndAlso Code > 0 Then Return Code
                Return 200
            End Get
        End Property
    End Class

    Partial Public Class TestCaseCollection
        ''' <summary>
        ''' The ADF entries the server's tests are run with (runtime only).
        ''' </summary>
        <XmlIgnore()> <NonSerialized()> Public AAFReference As GalreVo.AAF
    End Class

End Class

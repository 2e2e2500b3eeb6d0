' Describes the transports a simulator is reached through and keeps them in a list typed by its
' indexer and Add, both of which go through the base list.
Namespace Messaging

    ''' <summary>
    ''' One transport a simulator is reached through: its name, protocol and address.
    ''' </summary>
    <Serializable()> Public Class MessageProvider
        ''' <summary>
        ''' None of these fields has a default, so each is Nothing until a caller sets it.
        ''' </summary>
        Public Name As String
        Public ProtocolName As String
        Public ProtocolVersion As String
        Public URI As String
    End Class

    <Serializable()> Public Class MessageProviders
        Inherits CollectionBase

        Default Public Property Item(ByVal index As Integer) As MessageProvider
            Get
                Return CType(MyBase.List(index), MessageProvider)
            End Get
            Set(ByVal Value As MessageProvider)
                MyBase.List(index) = Value
            End Set
        End Property

        Public Function Add(ByVal item As MessageProvider) As Integer
            Return MyBase.List.Add(item)
        End Function
    End Class

End Namespace

Imports System.Reflection
Imports System.IO
Imports Microsoft.Win32
Imports MeltaNex

#Region "MESSAGE PROVIDERS KEY PRESSERVATION"
''' <summary>
''' Stores the connection properties to an EMS bus
''' </summary>
<Serializable()> Public Class MessageProviderPropertiesEMS

    ''' <summary>
    ''' Never assigned, so it holds Nothing; the "Is Null" test in Clone therefore checks for
    ''' Nothing, not for a DBNull value.
    ''' </summary>
    Private Null As System.DBNull

    ''' <summary>
    ''' The values are plain integers (0 and 1); GetTooltip reports QUEUE as "Queue" and any
    ''' other value as "Topic".
    ''' </summary>
    Enum MPPropertiesEMSFactoryType As Integer
        QUEUE = 0
        TOPIC = 1
    End Enum

    Enum MPPropertiesEMSJvmSetting As Integer
        USE_DEFAULT = 0
        SPECIFY = 1
    End Enum

    Enum MPPropertiesEMSMsgPersistence As Integer
        NOT_PERSISTENT = 0
        PERSISTENT = 1
    End Enum

    ''' <summary>
    ''' GetTooltip shows MAP as "Map" and every other value as "Text".
    ''' </summary>
    Enum MPPropertiesEMSMsgFormat As Integer
        MAP = 0
        TEXT = 1
    End Enum

    ''' <summary>
    ''' Shown in the tooltip as the policy name.
    ''' </summary>
    Public NameAlias As String = ""
    Public EMSServer As String = ""
    Public EMSPort As String = ""
    Public EMSUsername As String = ""
    Public EMSPassword As String = ""
    Public EMSFactoryType As MPPropertiesEMSFactoryType = MPPropertiesEMSFactoryType.QUEUE

    'put and get queues
    Public EMSPutQueueName As String = ""
    Public EMSGetQueueName As String = ""
    ''' <summary>
    ''' When False, GetTooltip reports the get queue as disabled and does not show
    ''' EMSGetQueueName.
    ''' </summary>
    Public EMSGetQueueEnabled As Boolean = True

    ''' <summary>
    ''' Kept as text, not a number, and shown as it stands in the tooltip.
    ''' </summary>
    Public EMSReadTimeout As String = ""

    'advanced tab
    Public UseMsgExpiry As Boolean = False
    ''' <summary>
    ''' Shown in the tooltip only when UseMsgExpiry is True; otherwise expiry is reported as
    ''' Off.
    ''' </summary>
    Public EMSMsgExpiry As Integer = 0
    Public EMSMsgTracing As Boolean = False
    Public UseCorrelationID As Boolean = True
    Public EMSMsgPersistence As MPPropertiesEMSMsgPersistence = MPPropertiesEMSMsgPersistence.NOT_PERSISTENT
    Public EMSMsgFormat As MPPropertiesEMSMsgFormat = MPPropertiesEMSMsgFormat.MAP
    Public EMSUseDebug As Boolean = False
    Public EMSDebugFile As String = ""

    ''' <summary>
    ''' Copies every field into Item one by one; because Item is ByRef, a caller passing Nothing
    ''' gets a new instance back. A field added to this class must also be added here, or clones
    ''' keep that field's default.
    ''' </summary>
    Public Sub Clone(ByRef Item As MessageProviderPropertiesEMS)
        If Item Is Null Then Item = New MessageProviderPropertiesEMS

        Item.NameAlias = Me.NameAlias
        Item.EMSServer = Me.EMSServer
        Item.EMSPort = Me.EMSPort
        Item.EMSUsername = Me.EMSUsername
        Item.EMSPassword = Me.EMSPassword
        Item.EMSFactoryType = Me.EMSFactoryType
        Item.EMSPutQueueName = Me.EMSPutQueueName
        Item.EMSGetQueueName = Me.EMSGetQueueName
        Item.EMSGetQueueEnabled = Me.EMSGetQueueEnabled

        Item.EMSReadTimeout = Me.EMSReadTimeout

        Item.UseMsgExpiry = Me.UseMsgExpiry
        Item.EMSMsgExpiry = Me.EMSMsgExpiry
        Item.EMSMsgTracing = Me.EMSMsgTracing
        Item.UseCorrelationID = Me.UseCorrelationID
        Item.EMSMsgPersistence = Me.EMSMsgPersistence
        Item.EMSMsgFormat = Me.EMSMsgFormat
        Item.EMSUseDebug = Me.EMSUseDebug
        Item.EMSDebugFile = Me.EMSDebugFile
    End Sub

    ''' <summary>
    ''' Builds one "label: value" line per setting, each ending with vbCrLf, in a fixed order;
    ''' port, password and debug settings are left out. strTip starts as Nothing, which VB
    ''' concatenation treats as an empty string. Example: with EMSGetQueueEnabled False the tip
    ''' says "EMS Get Queue: Disabled" whatever the queue name is.
    ''' </summary>
    Public Function GetTooltip() As String
        Dim strTip As String

        strTip &= "EMS Policy Name: " & Me.NameAlias & vbCrLf
        strTip &= "EMS Server: " & Me.EMSServer & vbCrLf
        strTip &= "EMS Username: " & Me.EMSUsername & vbCrLf

        If Me.EMSFactoryType = MessageProviderPropertiesEMS.MPPropertiesEMSFactoryType.QUEUE Then
            strTip &= "EMS FactoryType: Queue" & vbCrLf
        Else
            strTip &= "EMS FactoryType: Topic" & vbCrLf
        End If

        strTip &= "EMS Put Queue: " & Me.EMSPutQueueName & vbCrLf
        If Me.EMSGetQueueEnabled = True Then
            strTip &= "EMS Get Queue: " & Me.EMSGetQueueName & vbCrLf
        Else
            strTip &= "EMS Get Queue: Disabled" & vbCrLf
        End If

        strTip &= "EMS Read Timeout: " & Me.EMSReadTimeout & vbCrLf

        If Me.UseMsgExpiry = True Then
            strTip &= "EMS Message Expiry: " & Me.EMSMsgExpiry & vbCrLf
        Else
            strTip &= "EMS Message Expiry: Off" & vbCrLf
        End If

        If Me.UseCorrelationID = True Then
            strTip &= "EMS Message Correlation ID: On" & vbCrLf
        Else
            strTip &= "EMS Message Correlation ID: Off" & vbCrLf
        End If

        If Me.EMSMsgTracing = True Then
            strTip &= "EMS Message Tracing: On" & vbCrLf
        Else
            strTip &= "EMS Message Tracing: Off" & vbCrLf
        End If

        If Me.EMSMsgPersistence = MPPropertiesEMSMsgPersistence.PERSISTENT Then
            strTip &= "EMS Message Persistence: On" & vbCrLf
        Else
            strTip &= "EMS Message Persistence: Off" & vbCrLf
        End If

        If Me.EMSMsgFormat = MPPropertiesEMSMsgFormat.MAP Then
            strTip &= "EMS Message Format: Map" & vbCrLf
        Else
            strTip &= "EMS Message Format: Text" & vbCrLf
        End If

        Return strTip
    End Function

    ''' <summary>
    ''' Returns a new, empty Hashtable; no field of this instance is put into it.
    ''' </summary>
    Public Function GetPropertiesHashTable() As Hashtable
        Try
            Dim hRV As Hashtable = New Hashtable()

            Return hRV
        Catch ex As Exception

        End Try
    End Function

End Class
#End Region

''' <summary>
''' Generic collection for managing connection properties
''' </summary>
<Serializable()> Public Class MessageProviderPropertiesCollection
    Inherits CollectionBase

    ''' <summary>
    ''' Never assigned, so "Is Null" below is a test for Nothing.
    ''' </summary>
    Private Null As System.DBNull

    ''' <summary>
    ''' Not read by any member shown here.
    ''' </summary>
    Public DisplayFilter As String = ""

    ''' <summary>
    ''' Typed access over CollectionBase's List; an index out of range throws from the
    ''' underlying list.
    ''' </summary>
    Public Default Property Item(ByVal index As Integer) As MessageProviderProperties
        Get
            Return CType(List(index), MessageProviderProperties)
        End Get
        Set(ByVal value As MessageProviderProperties)
            List(index) = value
        End Set
    End Property

    Public Function Add(ByVal item As MessageProviderProperties) As Integer
        Return List.Add(item)
    End Function

    ''' <summary>
    ''' Deep copy: each element is cloned into a fresh MessageProviderProperties before being
    ''' added, so editing the copy leaves this collection untouched. An existing target is
    ''' cleared first, so its old contents are replaced, not merged. Exceptions are swallowed,
    ''' so a failure partway leaves Item partly filled.
    ''' </summary>
    Public Sub Clone(ByRef Item As MessageProviderPropertiesCollection)
        Try
            If Item Is Null Then
                Item = New MessageProviderPropertiesCollection
            Else : Item.Clear()
            End If

            For Each i As MessageProviderProperties In Me.List
                Dim localItem As New MessageProviderProperties
                i.Clone(localItem)
                Item.Add(localItem)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Swaps Item with the one before it, matching by reference (Is), not by name. The search
    ''' starts at index 1 because the first item cannot move up; if Item is first or absent, i
    ''' stays -1 and nothing changes. Example: [A,B,C] with Item C finds i = 2 and gives
    ''' [A,C,B].
    ''' </summary>
    Public Function MoveItemUp(ByRef Item As MessageProviderProperties)
        Try
            Dim i As Integer = -1
            For j As Integer = 1 To Me.Count - 1
                If Me(j) Is Item Then
                    i = j
                    Exit For
                End If
            Next

            If i > 0 Then
                Dim temp As MessageProviderProperties = Me(i - 1)
                Me(i - 1) = Me(i)
                Me(i) = temp
            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Mirrors MoveItemUp: the search stops at Count - 2 so the last item is never matched,
    ''' which keeps i + 1 in range. Example: [A,B,C] with Item A gives [B,A,C]; with Item C the
    ''' list is unchanged.
    ''' </summary>
    Public Function MoveItemDown(ByRef Item As MessageProviderProperties)
        Try
            Dim i As Integer = -1
            For j As Integer = 0 To Me.Count - 2
                If Me(j) Is Item Then
                    i = j
                    Exit For
                End If
            Next

            If i >= 0 Then
                Dim temp As MessageProviderProperties = Me(i + 1)
                Me(i + 1) = Me(i)
                Me(i) = temp
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Removes only the first reference-equal match and returns True; returns False when Item
    ''' is not in the list. Unlike the other members here, errors are passed on to the caller.
    ''' </summary>
    Public Function RemoveItem(ByRef Item As MessageProviderProperties) As Boolean
        Dim bRV As Boolean
        Try
            bRV = False
            For i As Integer = 0 To Me.Count - 1
                If Me(i) Is Item Then
                    Me.RemoveAt(i)
                    bRV = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try

        Return bRV
    End Function

    ''' <summary>
    ''' Compares lower-cased names, so the match ignores case and the first match wins when two
    ''' aliases differ only in case. Returns Nothing when no alias matches (iRV is never
    ''' assigned). The NameAlias argument must not be Nothing, since ToLower is called on it.
    ''' </summary>
    Public Function GetByName(ByVal NameAlias As String) As MessageProviderProperties
        Dim iRV As MessageProviderProperties
        For i As Integer = 0 To Me.Count - 1
            If Me(i).NameAlias.ToLower = NameAlias.ToLower Then
                Return Me(i)
            End If
        Next
        Return iRV
    End Function

    ''' <summary>
    ''' Rebuilds the menu from scratch: a fixed "[Go to Message Providers]" entry, a separator,
    ''' then one entry per provider of the given type, labelled by GetDisplayName in collection
    ''' order. Because every entry shares the same Click handler, the handler must tell them
    ''' apart by the clicked item's text. MoveItemUp and MoveItemDown therefore also change the
    ''' menu order.
    ''' </summary>
    Public Sub BuildContextMenu(ByRef MI As Windows.Forms.Menu.MenuItemCollection, ByVal ProviderType As MessageProviderProperties.MessageProviderPropertyType, ByRef Click As EventHandler)
        Try
            Dim miGoToMP As New Windows.Forms.MenuItem("[Go to Message Providers]", Click)
            MI.Clear()
            MI.Add(miGoToMP)

            MI.Add("-")
            For Each i As MessageProviderProperties In Me
                If i.ProviderType = ProviderType Then
                    Dim newItem As New Windows.Forms.MenuItem(i.GetDisplayName, Click)
                    MI.Add(newItem)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Matches on display name, ignoring case, not on NameAlias, so menu text built by
    ''' BuildContextMenu can be passed straight in. Returns an empty string when nothing
    ''' matches.
    ''' </summary>
    Public Function GetTooltip(ByVal PolicyName As String) As String
        Dim strRV As String = ""
        For Each i As MessageProviderProperties In Me
            If i.GetDisplayName.ToLower = PolicyName.ToLower Then
                strRV = i.GetTooltip
                Exit For
            End If
        Next

        Return strRV
    End Function
End Class


#Region "MESSAGE PROVIDERS IMPLEMENTATIONS"
''' <summary>
''' Provider for the None type: IsEnabled returns False, and every other member has an empty
''' body, so each returns False and leaves its ByRef arguments unchanged.
''' </summary>
Public Class MessageProviderDefault
    Implements IMessageProvider

    Public Function IsEnabled() As Boolean Implements IMessageProvider.IsEnabled
        Return False
    End Function

    Public Function Connect(ByVal Properties As MessageProviderProperties, ByRef ErrorText As String) As Boolean Implements IMessageProvider.Connect

    End Function

    Public Function OpenPutQueue(ByRef ErrorText As String) As Boolean Implements IMessageProvider.OpenPutQueue

    End Function

    Public Function OpenGetQueue(ByRef ErrorText As String) As Boolean Implements IMessageProvider.OpenGetQueue

    End Function

    Public Function SendMessage(ByVal message As String, ByRef messageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean Implements IMessageProvider.SendMessage

    End Function

    Public Function GetMessage(ByRef Message As String, ByRef messageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean Implements IMessageProvider.GetMessage

    End Function

    Public Function DisconnectQueueManager(ByRef ErrorText As String) As Boolean Implements IMessageProvider.DisconnectQueueManager

    End Function

    Public Function PublishMessage(ByVal message As String, ByRef MessageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean Implements IMessageProvider.PublishMessage

    End Function

    Public Function ReceiveMessage(ByRef Message As String, ByRef MessageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean Implements IMessageProvider.ReceiveMessage

    End Function

    Public Function GetHeader() As String Implements IMessageProvider.GetHeader

    End Function
End Class

Public Class MessageProviderManager
    Private Shared Null As System.DBNull

    ''' <summary>
    ''' Selects which implementation GetInterfaceClassInstance returns: the built-in default or
    ''' one of the two plug-in assemblies.
    ''' </summary>
    Enum MessageProviderType As Integer
        None = 0
        MQ = 1
        JMS = 2
    End Enum

    ''' <summary>
    ''' None returns an in-process MessageProviderDefault; MQ and JMS load plug-in assemblies
    ''' from RootDirectory. For MQ, the MQ .NET client library must be present in RootDirectory.
    ''' If it is missing, the library is copied there from the MQ install's bin folder, located
    ''' through the registry; if it is still missing, ErrorText is set and Nothing is returned.
    ''' Any exception gives Nothing, with its message in ErrorText.
    ''' </summary>
    Public Shared Function GetInterfaceClassInstance(ByVal RootDirectory As String, ByVal Type As MessageProviderType, ByRef ErrorText As String) As IMessageProvider
        Try
            Dim strDLL As String = ""
            ErrorText = ""
            If Type = MessageProviderType.None Then
                Dim d As New MessageProviderDefault
                Return CType(d, IMessageProvider)
            ElseIf Type = MessageProviderType.MQ Then
                strDLL = Path.Combine(RootDirectory, "FentaVan.MessageProviderMQ.dll")
                Dim mqNetFile As String = Path.Combine(RootDirectory, "amqmdnet.dll")
                ' The MQ plug-in is loaded only once this file is present in RootDirectory.
                If Not Utils.FileExists(mqNetFile) Then
                    Dim strMQLibPath As String
                    ' The install path comes from the FilePath value under
                    ' HKLM\Software\IBM\MQSeries\CurrentVersion, and the library is taken from
                    ' FilePath\bin. If that key is absent, OpenSubKey returns Nothing and the
                    ' next call throws, which the outer Catch turns into a Nothing result with
                    ' the exception message as ErrorText.
                    Dim rkSW As RegistryKey = Registry.LocalMachine.OpenSubKey("Software")
                    Dim rkIBM As RegistryKey = Nothing
                    Try
                        rkIBM = rkSW.OpenSubKey("IBM\MQSeries\CurrentVersion")
                        strMQLibPath = CStr(rkIBM.GetValue("FilePath"))
                        If strMQLibPath IsNot Null AndAlso strMQLibPath.Length > 0 Then
                            Dim strMQLibFull As String = Path.Combine(strMQLibPath, "bin\amqmdnet.dll")
                            Utils.FileCopy(strMQLibFull, mqNetFile)
                        End If
                    Finally
                        If rkIBM IsNot Nothing Then rkIBM.Close()
                        If rkSW IsNot Nothing Then rkSW.Close()
                    End Try
                    ' Checked again after the copy attempt, so an empty registry value and a
                    ' failed copy both end here with ErrorText set.
                    If Not Utils.FileExists(mqNetFile) Then
                        ErrorText = "Could not find required DLL amqmdnet.dll in " & RootDirectory & ".  To use the MQ features, please be sure you have installed the IBM MQ Client libraries on this machine, and that you copy the amqmdnet.dll file into the SOAPSonar installation directory."
                        Return Nothing
                    End If
                End If

                ' Nothing here means the plug-in could not be loaded or holds no type
                ' implementing the interface.
                Dim i As IMessageProvider = GetInterfaceObjectFromDll(strDLL)
                Return i

            ElseIf Type = MessageProviderType.JMS Then
                strDLL = Path.Combine(RootDirectory, "FentaVan.MessageProviderJMS.dll")
                Dim i As IMessageProvider = GetInterfaceObjectFromDll(strDLL)
                Return i
            End If


        Catch ex As Exception
            ErrorText = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Loads the assembly and returns an instance of the first type, in GetTypes order, that
    ''' implements an interface named IMessageProvider, created through its parameterless
    ''' constructor. A failure on one type is skipped and the search goes on. A load failure, or
    ''' no matching type, returns Nothing.
    ''' </summary>
    Private Shared Function GetInterfaceObjectFromDll(ByVal DLLFullPath As String) As IMessageProvider
        Try
            Dim assemb As Assembly = Assembly.LoadFrom(DLLFullPath)
            If assemb Is Null Then Exit Try
            Dim ProviderInterface As Type
            Dim typ As Type

            Dim arrTypes() As Type = assemb.GetTypes()

            For Each typ In arrTypes
                Try
                    ' GetInterface matches by simple name, so an interface called
                    ' IMessageProvider from another namespace also matches. The cast below
                    ' then fails, and the inner Catch moves on to the next type.
                    ProviderInterface = typ.GetInterface("IMessageProvider")
                    If Not ProviderInterface Is Nothing Then
                        Return CType(assemb.CreateInstance(typ.FullName), IMessageProvider)
                    End If
                Catch ex As Exception
                Finally
                    ProviderInterface = Nothing
                End Try
            Next
        Catch ex As Exception
        End Try
    End Function

End Class
#End Region

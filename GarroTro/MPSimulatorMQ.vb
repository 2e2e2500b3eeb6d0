Imports MeltaNex.Utils
Imports System.Xml.Serialization
Imports System.IO

''' <summary>
''' Binds one message provider item to an editing panel: RefreshLocalEntries copies the item's
''' PropertiesMQ values into the controls, and SaveValues copies the control values back. The
''' constructor and UpdateSource must set M_Item before refreshing, and they keep m_Initializing
''' True while filling and wiring the controls so that FieldChanged raises ItemChanged only for user
''' edits. SetPanelEventHandlers gives every text and combo field one shared context menu, whose
''' items act on m_ActiveTextControl, the last field entered, and can insert $fn: placeholders.
''' LoadProject and SaveProject move M_Item to and from XML files through one shared XmlSerializer.
''' </summary>
Public Class MPSimulatorMQ
    Inherits System.Windows.Forms.UserControl

    Public Const SIZE_COLLAPSED As Integer = 32
    ''' <summary>
    ''' Height applied by both the constructor and UpdateSource.
    ''' </summary>
    Public Const SIZE_EXPANDED As Integer = 450

    ''' <summary>
    ''' Never assigned, so it stays Nothing, and every "Is Null" test below is a plain Nothing
    ''' check.
    ''' </summary>
    Dim Null As System.DBNull
    ''' <summary>
    ''' Starts True and is reset to False only after controls are filled and handlers wired, so
    ''' programmatic text and check changes don't raise ItemChanged.
    ''' </summary>
    Dim m_Initializing As Boolean = True
    Dim m_Active As Boolean = False
    Dim m_ToolTip As System.Windows.Forms.ToolTip
    Dim m_ImageList As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Late-bound target of the edit and placeholder menu actions. It stays Nothing until a field
    ''' has been entered, and calls on it then throw and are swallowed.
    ''' </summary>
    Dim m_ActiveTextControl As Object
    ''' <summary>
    ''' One menu instance shared by every text and combo field. SetMenu can replace it.
    ''' </summary>
    Dim CustomContextMenu As New ContextMenu
    Public M_Item As MessageProviderProperties = New MessageProviderProperties
    ''' <summary>
    ''' Built from the runtime type of the default M_Item and reused for both import and export.
    ''' </summary>
    Dim m_MPSerializer As XmlSerializer = New XmlSerializer(M_Item.GetType)
    Public M_Group As MessageProviderPropertiesCollection

    Public Event DeleteRequest(ByVal Sender As Object)
    Public Event MoveUp(ByVal Sender As Object)
    Public Event MoveDown(ByVal Sender As Object)
    Public Event ItemExpand(ByVal sender As Object)
    Public Event ItemChanged()

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Order matters: InitializeComponent creates the controls, then the item is stored and shown,
    ''' then handlers are wired, and only then does m_Initializing drop to False.
    ''' </summary>
    Public Sub New(ByRef Item As MessageProviderProperties, ByRef Group As MessageProviderPropertiesCollection, ByRef IL As System.Windows.Forms.ImageList, ByRef TipCtl As System.Windows.Forms.ToolTip, ByVal ImageIndex As Integer)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        m_Initializing = True

        m_ToolTip = TipCtl
        m_ImageList = IL
        M_Item = Item
        M_Group = Group

        Me.Height = SIZE_EXPANDED

        ' With no item, the controls keep their designer defaults.
        If Not M_Item Is Null Then
            RefreshLocalEntries()
        End If

        InitializeCustomContextMenu()
        ' Starts at Me so the recursion reaches PanelSettings and the group boxes inside it.
        SetPanelEventHandlers(Me)

        m_Initializing = False
    End Sub
    ''' <summary>
    ''' Rebinds the panel to another item with the same sequence as the constructor. An exception
    ''' while filling the fields is shown in the exception dialog; the fields are wired all the same.
    ''' </summary>
    Public Sub UpdateSource(ByRef Item As MessageProviderProperties)

        Try
            m_Initializing = True
            M_Item = Item

            Me.Height = SIZE_EXPANDED

            If Not M_Item Is Null Then
                RefreshLocalEntries()
            End If
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try

        If CustomContextMenu.MenuItems.Count = 0 Then InitializeCustomContextMenu()
        SetPanelEventHandlers(Me)

        m_Initializing = False
    End Sub
    ''' <summary>
    ''' Requires M_Item and its PropertiesMQ to be set. Numeric properties reach the Text boxes by
    ''' implicit conversion.
    ''' </summary>
    Public Sub RefreshLocalEntries()
        ToolTip1.SetToolTip(lbTask, M_Item.GetTooltip)
        txAlias.Text = M_Item.PropertiesMQ.NameAlias
        txMqHostName.Text = M_Item.PropertiesMQ.MqHostName
        txMqPort.Text = M_Item.PropertiesMQ.MqPort
        txMqChannelName.Text = M_Item.PropertiesMQ.MqChannelName
        txMqQueueManagerName.Text = M_Item.PropertiesMQ.MqQueueManagerName
        txMqPutQueueName1.Text = M_Item.PropertiesMQ.MqPutQueueName
        txMqGetQueueName.Text = M_Item.PropertiesMQ.MqGetQueueName
        txMqUser.Text = M_Item.PropertiesMQ.MqUser
        txMqPassword.Text = M_Item.PropertiesMQ.MqPassword
        txMsgExpiry.Text = M_Item.PropertiesMQ.MqMsgExpiry
        ' Setting Checked fires cxUseMsgExpiry_CheckedChanged, so the expiry box's Enabled state
        ' follows the loaded flag. The same holds for CCSID on the next lines.
        cxUseMsgExpiry.Checked = M_Item.PropertiesMQ.UseMsgExpiry
        txMsgCCSID.Text = M_Item.PropertiesMQ.MqMsgCCSID
        cxUseCCSID.Checked = M_Item.PropertiesMQ.UseMsgCCSID
        cxUseCorrelationId.Checked = M_Item.PropertiesMQ.UseCorrelationID
        ' Index follows the designer's item order: 0 Non Persistent, 1 Persistent, 2 Use Queue
        ' Default Persistence. An index outside -1 to 2 makes the ComboBox throw.
        cbPersistence.SelectedIndex = M_Item.PropertiesMQ.MqMsgPersistence

    End Sub

    ''' <summary>
    ''' Writes the current control values into the bound item.
    ''' </summary>
    Public Sub SaveValues()
        SaveValues(M_Item, False)

    End Sub

    ''' <summary>
    ''' Copies the controls into Item field by field. If CInt fails, for example on an empty or
    ''' non-numeric CCSID box, the dialog is shown and every field after it keeps its old value,
    ''' while the fields before it are already written.
    ''' </summary>
    Public Sub SaveValues(ByRef Item As MessageProviderProperties, ByVal Initialize As Boolean)
        Try
            If Not Item Is Null Then
                Item.PropertiesMQ.NameAlias = txAlias.Text()
                Item.PropertiesMQ.MqHostName = txMqHostName.Text
                Item.PropertiesMQ.MqPort = txMqPort.Text
                Item.PropertiesMQ.MqChannelName = txMqChannelName.Text
                Item.PropertiesMQ.MqQueueManagerName = txMqQueueManagerName.Text
                Item.PropertiesMQ.MqPutQueueName = txMqPutQueueName1.Text
                Item.PropertiesMQ.MqGetQueueName = txMqGetQueueName.Text
                Item.PropertiesMQ.MqUser = txMqUser.Text
                Item.PropertiesMQ.MqPassword = txMqPassword.Text
                ' Val("5000") gives 5000, and empty or non-numeric text 0. Decimal text is
                ' rounded rather than rejected.
                Item.PropertiesMQ.MqMsgExpiry = CInt(Val(txMsgExpiry.Text))
                Item.PropertiesMQ.UseMsgExpiry = cxUseMsgExpiry.Checked
                Item.PropertiesMQ.UseCorrelationID = cxUseCorrelationId.Checked
                Item.PropertiesMQ.MqMsgCCSID = CInt(txMsgCCSID.Text)
                Item.PropertiesMQ.UseMsgCCSID = cxUseCCSID.Checked
                Item.PropertiesMQ.MqMsgPersistence = cbPersistence.SelectedIndex
                ' The tooltip text is rebuilt from M_Item.
                ToolTip1.SetToolTip(lbTask, M_Item.GetTooltip)
            End If
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a one-pixel dark gray separator along the bottom edge. At Height 450 the line runs at
    ''' y 449.
    ''' </summary>
    Private Sub MPItemMQ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.DrawLine(Pens.DarkGray, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub
    ''' <summary>
    ''' Forces a repaint so the separator is drawn at the new bottom edge.
    ''' </summary>
    Private Sub AAFElement_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The panel doesn't reorder or remove itself. A host handling these events does that, with Me
    ''' as the sender.
    ''' </summary>
    Private Sub MenuMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMoveDown.Click
        RaiseEvent MoveDown(Me)
    End Sub

    Private Sub MenuMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMoveUp.Click
        RaiseEvent MoveUp(Me)
    End Sub

    Private Sub MenuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRemove.Click
        RaiseEvent DeleteRequest(Me)
    End Sub
    ''' <summary>
    ''' Recurses through nested containers. TextBoxes and ComboBoxes get Enter and TextChanged
    ''' handlers, CheckBoxes only CheckedChanged, and buttons and labels nothing. Pane is an Object,
    ''' so Pane.Controls is resolved late-bound.
    ''' </summary>
    Private Sub SetPanelEventHandlers(ByRef Pane As Object)
        Try
            For Each c As Control In Pane.Controls
                If TypeOf c Is TextBox Then
                    RemoveHandler DirectCast(c, TextBox).Enter, AddressOf SetContextMenu
                    RemoveHandler DirectCast(c, TextBox).TextChanged, AddressOf FieldChanged
                    AddHandler DirectCast(c, TextBox).Enter, AddressOf SetContextMenu
                    AddHandler DirectCast(c, TextBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf c Is ComboBox Then
                    RemoveHandler DirectCast(c, ComboBox).Enter, AddressOf SetContextMenu
                    RemoveHandler DirectCast(c, ComboBox).TextChanged, AddressOf FieldChanged
                    AddHandler DirectCast(c, ComboBox).Enter, AddressOf SetContextMenu
                    AddHandler DirectCast(c, ComboBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf c Is CheckBox Then
                    RemoveHandler DirectCast(c, CheckBox).CheckedChanged, AddressOf FieldChanged
                    AddHandler DirectCast(c, CheckBox).CheckedChanged, AddressOf FieldChanged
                ElseIf (TypeOf c Is Panel) Or (TypeOf c Is UserControl) Or (TypeOf c Is GroupBox) Then
                    SetPanelEventHandlers(c)
                End If
            Next
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Assigning the menu on focus entry makes a right-click act on the field most recently
    ''' entered. contextMenu is set late-bound on whatever control raised Enter.
    ''' </summary>
    Private Sub SetContextMenu(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl = sender
            sender.contextMenu = CustomContextMenu
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks the menu tree and attaches CustomTextControlHandler only to leaf items. Submenu
    ''' headers get no handler.
    ''' </summary>
    Private Sub SetEventHandler(ByRef Items As Menu.MenuItemCollection)

        For Each mi As MenuItem In Items

            If mi.MenuItems.Count > 0 Then
                SetEventHandler(mi.MenuItems)
            Else
                AddHandler mi.Click, AddressOf CustomTextControlHandler
            End If

        Next
    End Sub
    ''' <summary>
    ''' Forwards user edits as ItemChanged. Changes made while m_Initializing is True are dropped.
    ''' </summary>
    Private Sub FieldChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not m_Initializing Then
            RaiseEvent ItemChanged()
        End If
    End Sub
    ''' <summary>
    ''' Fields that have already been entered keep the previous menu until they are entered again
    ''' and SetContextMenu assigns the new one.
    ''' </summary>
    Public Sub SetMenu(ByRef CustomMenu As ContextMenu)

        Try
            CustomContextMenu = CustomMenu
            SetEventHandler(CustomContextMenu.MenuItems)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each edit handler below calls its method late-bound on the active field. If no field has
    ''' been entered, the call throws and the exception is ignored.
    ''' </summary>
    Private Sub TextCut(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.Cut()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextCopy(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.Copy()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextPaste(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Passes the clipboard text to PasteText with the active field as its target.
            PasteText(m_ActiveTextControl, Clipboard.GetText, False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextDelete(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.SelectedText = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextUndo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.Undo()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextRedo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A TextBox has no Redo; its Undo takes back the last undo.
            m_ActiveTextControl.Undo()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextSelectAll(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Appends, in order: Undo, Redo, separator, Cut, Copy, Paste, Delete, separator, Select All,
    ''' separator, Env, Global. Declared without a return type, so it returns Nothing as Object.
    ''' </summary>
    Private Function InitializeCustomContextMenu()
        Try
            Dim MenuCut As New MenuItem("Cut")
            Dim MenuCopy As New MenuItem("Copy")
            Dim MenuPaste As New MenuItem("Paste")
            Dim MenuDelete As New MenuItem("Delete")
            Dim MenuSelectAll As New MenuItem("Select All")
            Dim MenuUndo As New MenuItem("Undo")
            Dim MenuRedo As New MenuItem("Redo")
            Dim Seperator1 As New MenuItem("-")
            Dim Seperator2 As New MenuItem("-")
            Dim Seperator3 As New MenuItem("-")
            Dim Seperator4 As New MenuItem("-")

            CustomContextMenu.MenuItems.Add(MenuUndo)
            CustomContextMenu.MenuItems.Add(MenuRedo)
            CustomContextMenu.MenuItems.Add(Seperator1)
            CustomContextMenu.MenuItems.Add(MenuCut)
            CustomContextMenu.MenuItems.Add(MenuCopy)
            CustomContextMenu.MenuItems.Add(MenuPaste)
            CustomContextMenu.MenuItems.Add(MenuDelete)
            CustomContextMenu.MenuItems.Add(Seperator2)
            CustomContextMenu.MenuItems.Add(MenuSelectAll)

            ' Both items get FieldAddCF through the constructor. FieldAddCF reads their Text, not
            ' the Tag set below.
            Dim MenuEnv As New MenuItem("Env(VARNAME)", AddressOf FieldAddCF)
            Dim MenuGlobal As New MenuItem("Global(VARNAME)", AddressOf FieldAddCF)
            MenuEnv.Tag = "$fn:Env(VARNAME)$"
            MenuGlobal.Tag = "$fn:Global(VARNAME)$"

            CustomContextMenu.MenuItems.Add(Seperator3)
            CustomContextMenu.MenuItems.Add(MenuEnv)
            CustomContextMenu.MenuItems.Add(MenuGlobal)

            AddHandler MenuUndo.Click, AddressOf TextUndo
            AddHandler MenuRedo.Click, AddressOf TextRedo
            AddHandler MenuCut.Click, AddressOf TextCut
            AddHandler MenuCopy.Click, AddressOf TextCopy
            AddHandler MenuPaste.Click, AddressOf TextPaste
            AddHandler MenuDelete.Click, AddressOf TextDelete
            AddHandler MenuSelectAll.Click, AddressOf TextSelectAll

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Inserts a menu item's Tag verbatim when the Tag starts with "$". For example, Tag
    ''' "$fn:Global(X)$" pastes exactly that. Items without such a Tag do nothing.
    ''' </summary>
    Private Sub CustomTextControlHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Dim strTag As String = ""
            If TypeOf sender Is MenuItem Then
                ' Tag is an Object, so StartsWith is resolved late-bound. A non-string Tag throws,
                ' and the catch reports it in a message box.
                If Not DirectCast(sender, MenuItem).Tag Is Null AndAlso DirectCast(sender, MenuItem).Tag.StartsWith("$") Then
                    strTag = DirectCast(sender, MenuItem).Tag
                End If
            End If
            If strTag.Length = 0 Then Exit Sub
            PasteText(m_ActiveTextControl, strTag, False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
        Return

    End Sub

    ''' <summary>
    ''' Builds a $fn: placeholder from the clicked item's Text, matched case-insensitively. Entering
    ''' PATH for Env gives "$fn:Env(PATH)$". Cancelling the InputBox yields an empty name, giving
    ''' "$fn:Env()$". Any other text, such as "Foo", becomes "$fn:Foo$".
    ''' </summary>
    Private Sub FieldAddCF(ByVal sender As Object, ByVal e As System.EventArgs)
        Try


            Dim strNewCF As String = "$fn:" & sender.text & "$"
            If sender.text.tolower = "env(varname)" Then
                Dim strVarName = InputBox("Please enter the name of the Windows Environment variable", "Windows Environment Variable")
                strNewCF = "$fn:Env(" & strVarName & ")$"
            ElseIf sender.text.tolower = "global(varname)" Then
                Dim strVarName = InputBox("Please enter the name of the Global variable", "Global Variable")
                strNewCF = "$fn:Global(" & strVarName & ")$"
            End If

            PasteText(m_ActiveTextControl, strNewCF, False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub
    Function GetDisplayName() As String
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveProject()

    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        LoadProject()
    End Sub

    ''' <summary>
    ''' With no path given, a file dialog is shown. A chosen name with no extension is treated as a
    ''' folder, and the dialog reopens there: "C:\cfg" reopens at "C:\cfg\". Cancel leaves
    ''' everything unchanged.
    ''' </summary>
    Public Sub LoadProject(Optional ByVal ProjectLocation As String = "")
        Try
            Dim strFileName As String
            Dim SerializationStream As Stream

            Dim blnSuccess As Boolean = False
            Dim blnAbort As Boolean = False
            If ProjectLocation.Length = 0 Then
                Dim OpenFileDialog1 As OpenFileDialog
                Dim strDirectory As String = ""
                Do
                    OpenFileDialog1 = New OpenFileDialog
                    With OpenFileDialog1
                        If strDirectory.Length > 0 Then .InitialDirectory = strDirectory
                        .CheckFileExists = True
                        .CheckPathExists = True
                        .DefaultExt = "xml"
                        .DereferenceLinks = True
                        .Filter = "Message Provider Settings File (*.xml)|*.XML|All files|*.*"
                        .Multiselect = False
                        .RestoreDirectory = True
                        .ShowHelp = True
                        .ShowReadOnly = False
                        .Title = "Please select a Message Provider Setttings File"
                        .ValidateNames = False
                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            If System.IO.Path.GetExtension(.FileName).Length = 0 Then
                                strDirectory = .FileName & "\"
                            Else
                                strFileName = .FileName
                                Exit Do
                            End If
                        Else
                            Exit Sub
                        End If
                    End With
                Loop
            Else
                strFileName = ProjectLocation

            End If


            Try
                ' Opened for reading with shared read access, so other readers aren't blocked.
                SerializationStream = New FileStream(strFileName, FileMode.Open, FileAccess.Read, FileShare.Read)


                Dim M_AltItem As New MessageProviderProperties
                M_AltItem = m_MPSerializer.Deserialize(SerializationStream)
                ' Only MQ-type settings are accepted. The imported object takes the current item's
                ' ID and NameAlias before Clone is called with M_Item and the controls are redrawn
                ' from M_Item.
                If M_AltItem.ProviderType = MessageProviderProperties.MessageProviderPropertyType.MQ Then
                    M_AltItem.ID = M_Item.ID
                    M_AltItem.NameAlias = M_Item.NameAlias
                    M_AltItem.Clone(M_Item)
                    RefreshLocalEntries()
                Else
                    MsgBox("The selected Message Provider is not an MQ Message Provider type", MsgBoxStyle.Information)
                    Exit Sub
                End If

            Catch ex As Exception
                ShowExceptionDialog(ex.Message)
            Finally
                ' Also runs when the non-MQ branch exits early, so the file is always closed once
                ' it has been opened.
                If Not SerializationStream Is Null Then SerializationStream.Close()
            End Try

        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Serializes M_Item as it stands. SaveValues must be called first for control edits to be
    ''' included. Returns True only when serialization completed.
    ''' </summary>
    Public Function SaveProject() As Boolean
        Dim SerializationStream As Stream
        Dim strFileName As String = ""
        Dim blnSuccess As Boolean = False
        Try

            With SaveFileDialog1
                .CheckPathExists = True
                .DefaultExt = "xml"
                .DereferenceLinks = True
                .Filter = "Message Provider Settings File (*.xml)|*.XML|All files|*.*"
                .AddExtension = True
                .DefaultExt = ".xml"
                .RestoreDirectory = False
                .ShowHelp = True
                .Title = "Message Provider Settings File"
                .ValidateNames = False
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    strFileName = .FileName
                    If System.IO.Path.GetExtension(.FileName).ToLower <> ".xml" Then .FileName &= ".xml"
                    If FileExists(strFileName) Then
                        ' OK overwrites and Cancel aborts the save with False.
                        If MsgBox("This folder already contains a file named " & System.IO.Path.GetFileName(strFileName) & "." & vbCrLf & vbCrLf & "Would you like to replace the existing file?", MsgBoxStyle.OkCancel, "Confirm File Replace") = MsgBoxResult.Cancel Then
                            Exit Function
                        End If
                    End If
                Else
                    Exit Function
                End If
            End With
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try

        Try
            ' Only a name with no extension gets one: "settings" becomes "settings.xml", while
            ' "a.txt" keeps its extension.
            If System.IO.Path.GetExtension(strFileName).Length = 0 Then
                strFileName = strFileName & ".xml"
            End If
            Dim strPrjFullPath = strFileName
            blnSuccess = False
            Try

                ' The target is deleted before FileMode.Create opens it with no sharing.
                FileDelete(strPrjFullPath)
                SerializationStream = New FileStream(strPrjFullPath, FileMode.Create, FileAccess.Write, FileShare.None)

                m_MPSerializer.Serialize(SerializationStream, M_Item)

                blnSuccess = True
                MsgBox("Settings successfully saved to " & strPrjFullPath, MsgBoxStyle.Information)

            Catch ex As Exception
                ShowExceptionDialog(ex.Message)
            Finally
                If Not SerializationStream Is Null Then SerializationStream.Close()
            End Try
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try

        Return blnSuccess
    End Function

    ''' <summary>
    ''' The expiry value is editable only while its checkbox is ticked. The designer starts the box
    ''' disabled.
    ''' </summary>
    Private Sub cxUseMsgExpiry_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxUseMsgExpiry.CheckedChanged
        txMsgExpiry.Enabled = cxUseMsgExpiry.Checked
    End Sub

    ''' <summary>
    ''' Same pairing for the CCSID override value.
    ''' </summary>
    Private Sub cxUseCCSID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxUseCCSID.CheckedChanged
        txMsgCCSID.Enabled = cxUseCCSID.Checked
    End Sub
End Class

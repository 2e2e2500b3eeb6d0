Imports MeltaNex.Utils
Imports System.Xml.Serialization

Public Class MPItemMQ

    'Properties and config settings
    Dim Null As DBNull
    ''' <summary>
    ''' Starts True so that the CheckedChanged handler fired while InitializeComponent and the first
    ''' RefreshLocalEntries set values does not report them as changes; the full constructor sets it
    ''' False as its last step.
    ''' </summary>
    Private m_Initializing As Boolean = True
    Private m_Active As Boolean = False
    Private m_ToolTip As ToolTip
    Private m_ImageList As ImageList
    ''' <summary>
    ''' Typed Object so the edit handlers below can call Cut, Copy, Undo and SelectAll by late
    ''' binding on either a TextBox or a ComboBox. It stays Nothing until a field is entered, and
    ''' any call that fails on it is swallowed by the handler's empty Catch.
    ''' </summary>
    Private m_ActiveTextControl As Object 'Which TextBox is currently active
    ''' <summary>
    ''' Filled once by InitializeCustomContextMenu in the constructor; SetMenu can swap in a
    ''' different menu, and SetContextMenu hands whichever one is current to each field as it gains
    ''' focus.
    ''' </summary>
    Private CustomContextMenu As New ContextMenu

    ''' <summary>
    ''' Holds the profile being edited. The full constructor replaces this default instance with the
    ''' caller's item, so panel and owner refer to one object; SaveValues writes into it and
    ''' LoadProject refreshes the fields from it.
    ''' </summary>
    Public M_Item As New MessageProviderProperties
    Private m_MPSerializer As New XmlSerializer(M_Item.GetType) 'XML serializer object

    'A few constants used to collapse and expand the listbox item
    Public Const SIZE_COLLAPSED As Integer = 32
    Public Const SIZE_EXPANDED As Integer = 525

    Public M_Group As MessageProviderPropertiesCollection

    ''' <summary>
    ''' The move and delete events pass Me so the host can tell which panel asked; this control
    ''' never reorders or removes itself.
    ''' </summary>
    Public Event DeleteRequest(ByVal Sender As Object)
    Public Event MoveUp(ByVal Sender As Object)
    Public Event MoveDown(ByVal Sender As Object)
    Public Event ItemExpand(ByVal sender As Object)
    ''' <summary>
    ''' Raised with no arguments whenever a field, checkbox or combo box changes while
    ''' m_Initializing is False.
    ''' </summary>
    Public Event ItemChanged()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Constructor for MPItemMQ
    Public Sub New(ByRef Item As MessageProviderProperties, ByRef Group As MessageProviderPropertiesCollection, ByRef IL As ImageList, ByRef TipCtl As ToolTip, ByVal ImageIndex As Integer)
        'Call superclass constructor
        MyBase.New()

        'Init form components
        InitializeComponent()
        m_Initializing = True

        'Init local variables
        m_ToolTip = TipCtl
        m_ImageList = IL

        'Set the local item pointer object reference
        M_Item = Item
        M_Group = Group

        'Set the default height for this element
        Me.Height = SIZE_EXPANDED

        ' Null is a DBNull variable that is never assigned, so it holds Nothing and this is a
        ' plain Nothing check; without an item the designer's sample values stay in the fields.
        If M_Item IsNot Null Then RefreshLocalEntries()
        InitializeCustomContextMenu()
        SetPanelEventHandlers(Me)
        RemoveHandler cbGetQueueEnabled.CheckedChanged, AddressOf FieldChanged
        ' From here on every field change raises ItemChanged, including the bulk updates
        ' LoadProject makes through RefreshLocalEntries.
        m_Initializing = False
    End Sub

    ''' <summary>
    ''' Copies every property of M_Item into its control, the reverse of SaveValues; the two must
    ''' list the same fields or a value will not survive a load, edit and save round trip. It has no
    ''' error handling, so an exception here reaches the caller, the constructor included.
    ''' </summary>
    Public Sub RefreshLocalEntries()
        ToolTip1.SetToolTip(lbTask, M_Item.GetTooltip)
        txMqHostName.Text = M_Item.PropertiesMQ.MqHostName
        txMqPort.Text = M_Item.PropertiesMQ.MqPort
        txMqChannelName.Text = M_Item.PropertiesMQ.MqChannelName
        txMqQueueManagerName.Text = M_Item.PropertiesMQ.MqQueueManagerName
        txMqPutQueueName.Text = M_Item.PropertiesMQ.MqPutQueueName
        txMqGetQueueName.Text = M_Item.PropertiesMQ.MqGetQueueName
        cbGetQueueEnabled.Checked = M_Item.PropertiesMQ.MqGetQueueEnabled
        txMqUser.Text = M_Item.PropertiesMQ.MqUser
        txMqPassword.Text = M_Item.PropertiesMQ.MqPassword
        txReadTimeout.Text = M_Item.PropertiesMQ.MqReadTimeout
        txMsgExpiry.Text = M_Item.PropertiesMQ.MqMsgExpiry
        cxUseMsgExpiry.Checked = M_Item.PropertiesMQ.UseMsgExpiry
        txMsgCCSID.Text = M_Item.PropertiesMQ.MqMsgCCSID
        cxUseCCSID.Checked = M_Item.PropertiesMQ.UseMsgCCSID
        cxUseCorrelationId.Checked = M_Item.PropertiesMQ.UseCorrelationID
        ' The stored number is used as the list position: 0 Non Persistent, 1 Persistent, 2 Use
        ' Queue Default Persistence, in the designer's item order. A value below -1 or above 2
        ' makes the combo box throw.
        cbPersistence.SelectedIndex = M_Item.PropertiesMQ.MqMsgPersistence
        txAlias.Text = M_Item.NameAlias
    End Sub
    Public Sub SaveValues()
        SaveValues(M_Item)
    End Sub
    ''' <summary>
    ''' Writes each control back into Item in the same order RefreshLocalEntries reads them. If an
    ''' assignment throws, the catch shows the error; properties before it are already updated and
    ''' the rest keep their old values. Persistence is stored as SelectedIndex, so -1 is saved when
    ''' nothing is selected.
    ''' </summary>
    Public Sub SaveValues(ByRef Item As MessageProviderProperties, Optional ByVal Initialize As Boolean = False)
        Try
            If Item IsNot Null Then
                Item.PropertiesMQ.MqHostName = txMqHostName.Text
                Item.PropertiesMQ.MqPort = txMqPort.Text
                Item.PropertiesMQ.MqChannelName = txMqChannelName.Text
                Item.PropertiesMQ.MqQueueManagerName = txMqQueueManagerName.Text
                Item.PropertiesMQ.MqPutQueueName = txMqPutQueueName.Text
                Item.PropertiesMQ.MqGetQueueName = txMqGetQueueName.Text
                Item.PropertiesMQ.MqGetQueueEnabled = cbGetQueueEnabled.Checked
                Item.PropertiesMQ.MqUser = txMqUser.Text
                Item.PropertiesMQ.MqPassword = txMqPassword.Text
                Item.PropertiesMQ.MqReadTimeout = txReadTimeout.Text
                Item.PropertiesMQ.MqMsgExpiry = CInt(Val(txMsgExpiry.Text))
                Item.PropertiesMQ.UseMsgExpiry = cxUseMsgExpiry.Checked
                Item.PropertiesMQ.MqMsgCCSID = txMsgCCSID.Text
                Item.PropertiesMQ.UseMsgCCSID = cxUseCCSID.Checked
                Item.PropertiesMQ.UseCorrelationID = cxUseCorrelationId.Checked
                Item.PropertiesMQ.MqMsgPersistence = cbPersistence.SelectedIndex
                Item.NameAlias = txAlias.Text
                ToolTip1.SetToolTip(lbTask, M_Item.GetTooltip)
            End If
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    'Paint event to draw the bottom border
    Private Sub MPItemMQ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Drawn at Height - 1 because that is the last visible pixel row; for a height of 525 the
        ' line lands on row 524, giving each stacked panel a dividing rule.
        g.DrawLine(Pens.DarkGray, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

    'Refresh the item
    Private Sub AAFElement_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Refresh invalidates the whole control, so the bottom line is redrawn at the new height
        ' rather than only in the newly exposed area.
        Me.Refresh()
    End Sub

    Private Sub MenuMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMoveDown.Click
        RaiseEvent MoveDown(Me)
    End Sub

    Private Sub MenuMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMoveUp.Click
        RaiseEvent MoveUp(Me)
    End Sub

    Private Sub MenuRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuRemove.Click
        RaiseEvent DeleteRequest(Me)
    End Sub


    ''' <summary>
    ''' Walks the control tree recursively, so fields inside PanelSettings and its group boxes are
    ''' reached. Text boxes and combo boxes get the context-menu hook on Enter and change tracking
    ''' on TextChanged; checkboxes get change tracking only; labels and buttons are skipped.
    ''' </summary>
    Private Sub SetPanelEventHandlers(ByRef Pane As Object)

        Dim subctl As Control

        Try
            ' Pane is Object, so Controls is resolved by late binding; any exception during the
            ' walk is shown and ends the walk.
            For Each subctl In Pane.Controls
                If TypeOf subctl Is TextBox Then
                    AddHandler DirectCast(subctl, TextBox).Enter, AddressOf SetContextMenu
                    AddHandler DirectCast(subctl, TextBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf subctl Is ComboBox Then
                    AddHandler DirectCast(subctl, ComboBox).Enter, AddressOf SetContextMenu
                    AddHandler DirectCast(subctl, ComboBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf subctl Is CheckBox Then
                    AddHandler DirectCast(subctl, CheckBox).CheckedChanged, AddressOf FieldChanged
                ElseIf (TypeOf subctl Is Panel) Or (TypeOf subctl Is UserControl) Or (TypeOf subctl Is GroupBox) Then
                    SetPanelEventHandlers(subctl)
                End If
            Next
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    'Remember the active text control and attach the custom context menu to it
    Private Sub SetContextMenu(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl = sender
            ' Late-bound assignment of the current shared menu, so the field shows it instead of
            ' its built-in menu; a menu replaced by SetMenu reaches a field the next time that
            ' field is entered.
            sender.contextMenu = CustomContextMenu
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recurses through submenus and attaches CustomTextControlHandler only to leaf items, since an
    ''' item with children just opens its submenu.
    ''' </summary>
    Private Sub SetEventHandler(ByRef Items As Menu.MenuItemCollection)
        Dim cItem As MenuItem

        For Each cItem In Items
            If cItem.MenuItems.Count > 0 Then
                SetEventHandler(cItem.MenuItems)
            Else
                AddHandler cItem.Click, AddressOf CustomTextControlHandler
            End If
        Next
    End Sub

    Private Sub FieldChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Initializing <> True Then
            RaiseEvent ItemChanged()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the shared context menu with one supplied by the caller and wires its leaf items to
    ''' CustomTextControlHandler; errors while wiring are ignored.
    ''' </summary>
    Public Sub SetMenu(ByRef CustomMenu As ContextMenu)
        Try
            CustomContextMenu = CustomMenu
            SetEventHandler(CustomContextMenu.MenuItems)
        Catch ex As Exception
        End Try
    End Sub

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
            ' Goes through PasteText with the clipboard's text rather than the control's own
            ' Paste, the same route the variable inserts use.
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
    ''' Builds the menu in display order: Undo, Redo, separator, Cut, Copy, Paste, Delete,
    ''' separator, Select All, separator, then the two variable items. It runs once from the
    ''' constructor; a second call would append a duplicate set to the same menu.
    ''' </summary>
    Private Function InitializeCustomContextMenu()
        Try
            Dim cutItem As New MenuItem("Cut")
            Dim copyItem As New MenuItem("Copy")
            Dim pasteItem As New MenuItem("Paste")
            Dim deleteItem As New MenuItem("Delete")
            Dim sellAllItem As New MenuItem("Select All")
            Dim undoItem As New MenuItem("Undo")
            Dim redoItem As New MenuItem("Redo")
            ' A MenuItem whose caption is a single hyphen is drawn by Windows Forms as a separator
            ' line.
            Dim itemSep1 As New MenuItem("-")
            Dim itemSep2 As New MenuItem("-")
            Dim itemSep3 As New MenuItem("-")
            Dim itemSep4 As New MenuItem("-")

            Dim fieldItem1 As MenuItem
            Dim fieldItem2 As MenuItem

            CustomContextMenu.MenuItems.Add(undoItem)
            CustomContextMenu.MenuItems.Add(redoItem)
            CustomContextMenu.MenuItems.Add(itemSep1)
            CustomContextMenu.MenuItems.Add(cutItem)
            CustomContextMenu.MenuItems.Add(copyItem)
            CustomContextMenu.MenuItems.Add(pasteItem)
            CustomContextMenu.MenuItems.Add(deleteItem)
            CustomContextMenu.MenuItems.Add(itemSep2)
            CustomContextMenu.MenuItems.Add(sellAllItem)

            ' These two items get FieldAddCF through the constructor's handler argument, so they
            ' prompt for a name instead of inserting their caption text.
            fieldItem1 = New MenuItem("Env(VARNAME)", New EventHandler(AddressOf FieldAddCF))
            fieldItem2 = New MenuItem("Global(VARNAME)", New EventHandler(AddressOf FieldAddCF))
            ' FieldAddCF works from the caption, not from this Tag; a leading $ in a Tag is what
            ' CustomTextControlHandler checks for on menus wired by SetMenu.
            fieldItem1.Tag = "$fn:Env(VARNAME)$"
            fieldItem2.Tag = "$fn:Global(VARNAME)$"
            CustomContextMenu.MenuItems.Add(itemSep3)
            CustomContextMenu.MenuItems.Add(fieldItem1)
            CustomContextMenu.MenuItems.Add(fieldItem2)

            AddHandler undoItem.Click, AddressOf TextUndo
            AddHandler redoItem.Click, AddressOf TextRedo
            AddHandler cutItem.Click, AddressOf TextCut
            AddHandler copyItem.Click, AddressOf TextCopy
            AddHandler pasteItem.Click, AddressOf TextPaste
            AddHandler deleteItem.Click, AddressOf TextDelete
            AddHandler sellAllItem.Click, AddressOf TextSelectAll

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Inserts the Tag string of a clicked leaf item from a menu given to SetMenu. Items without a
    ''' Tag, or whose Tag does not start with $, insert nothing.
    ''' </summary>
    Private Sub CustomTextControlHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim varString As String = ""

            If TypeOf sender Is System.Windows.Forms.MenuItem Then
                ' AndAlso stops before StartsWith when Tag is Nothing, so an untagged item does
                ' not throw.
                If DirectCast(sender, MenuItem).Tag IsNot Null AndAlso DirectCast(sender, MenuItem).Tag.StartsWith("$") Then
                    varString = CStr(DirectCast(sender, MenuItem).Tag)
                End If
            End If

            If varString.Length = 0 Then Exit Sub

            PasteText(m_ActiveTextControl, varString, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a placeholder of the form $fn:Name(value)$ and pastes it into the active field.
    ''' Captions are compared in lower case, so Env(VARNAME) matches. Entering PATH for Env inserts
    ''' $fn:Env(PATH)$; cancelling the prompt makes InputBox return an empty string, giving
    ''' $fn:Env()$.
    ''' </summary>
    Private Sub FieldAddCF(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Fallback for any other caption: Other(X) becomes $fn:Other(X)$.
            Dim varString As String = "$fn:" & sender.text & "$"
            If sender.text.tolower = "env(varname)" Then
                Dim varname = InputBox("Please enter the name of the Windows Environment variable", "Windows Environment Variable")
                varString = "$fn:Env(" & varname & ")$"
            ElseIf sender.text.tolower = "global(varname)" Then
                Dim varname = InputBox("Please enter the name of the Global variable", "Global Variable")
                varString = "$fn:Global(" & varname & ")$"
            End If
            PasteText(m_ActiveTextControl, varString, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the alias from the text box, not M_Item, so it reflects edits not yet written by
    ''' SaveValues; an alias of Orders gives "MQ Policy Alias: Orders".
    ''' </summary>
    Public Function GetDisplayName() As String
        Dim name As String = "MQ Policy Alias: " + txAlias.Text
        Return (name)
    End Function

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveProject()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        LoadProject()
    End Sub

    ''' <summary>
    ''' With no path the user picks a file; otherwise the given path is read with no dialog. Either
    ''' way the file must hold a serialized MessageProviderProperties of the MQ type.
    ''' </summary>
    Public Sub LoadProject(Optional ByVal ProjectLocation As String = "")
        Dim str_filename As String
        Dim fs As IO.Stream = Nothing
        Dim b_OverwriteAll As Boolean = False
        Dim b_OverwriteNone As Boolean = False

        Try
            If ProjectLocation.Length = 0 Then
                Dim currentfolder As String = ""
                Dim openFileDialog As OpenFileDialog

                ' Each pass opens a fresh dialog. A chosen name with no extension is treated as a
                ' folder and the dialog reopens inside it, so picking profiles reopens at
                ' profiles\; a name with any extension ends the loop.
                Do
                    openFileDialog = New OpenFileDialog
                    With openFileDialog
                        If currentfolder.Length > 0 Then .InitialDirectory = currentfolder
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
                        ' Cancel leaves the panel and M_Item untouched.
                        If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

                        If IO.Path.GetExtension(openFileDialog.FileName).Length = 0 Then
                            currentfolder = openFileDialog.FileName & "\"
                        Else
                            Exit Do
                        End If
                    End With
                Loop
                str_filename = openFileDialog.FileName
                openFileDialog = Nothing
            Else
                str_filename = ProjectLocation
            End If

            Try
                ' Opened read-only and shared for reading, so other readers of the file are not
                ' blocked.
                fs = New IO.FileStream(str_filename, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Dim tProvider As New MessageProviderProperties
                tProvider = DirectCast(m_MPSerializer.Deserialize(fs), GarroTro.MessageProviderProperties)
                ' A profile of any other provider type is refused and M_Item is left as it was.
                If tProvider.ProviderType = MessageProviderProperties.MessageProviderPropertyType.MQ Then
                    'Always keep the ID and alias of the current instance
                    tProvider.ID = M_Item.ID
                    tProvider.NameAlias = M_Item.NameAlias

                    'Return the deserialized data
                    tProvider.Clone(M_Item)
                    ' RefreshLocalEntries reads from M_Item, so the fields show whatever Clone
                    ' left there; with m_Initializing False each changed field also raises
                    ' ItemChanged.
                    RefreshLocalEntries()
                Else
                    MsgBox("The selected Message Provider is not an MQ Message Provider type", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' This inner catch covers opening and deserializing; the Finally still closes the
                ' stream, which is Nothing if the FileStream constructor itself failed.
                ShowExceptionDialog(ex.Message)
            Finally
                If fs IsNot Null Then fs.Close()
            End Try

        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a target file, confirms an overwrite, then serializes M_Item as it stands; the text
    ''' boxes are not read here, so edits not yet written by SaveValues are not in the file.
    ''' </summary>
    Public Function SaveProject() As Boolean
        Dim str_filename As String = ""
        Dim bSuccess As Boolean = False
        Dim fs As IO.Stream = Nothing

        Try
            With Me.SaveFileDialog1

                '*** Set save file dialog properties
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

                If .ShowDialog() = DialogResult.OK Then
                    str_filename = .FileName
                    If System.IO.Path.GetExtension(.FileName).ToLower <> ".xml" Then .FileName = .FileName & ".xml"
                    If FileExists(str_filename) Then
                        ' Cancel in the replace prompt returns before anything is deleted or
                        ' written.
                        If MsgBox("This folder already contains a file named " & IO.Path.GetFileName(str_filename) & "." & vbCrLf & vbCrLf & "Would you like to replace the existing file?", MsgBoxStyle.OkCancel, "Confirm File Replace") = MsgBoxResult.Cancel Then Exit Function
                    End If
                Else
                    Exit Function
                End If
            End With

        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try

        Try
            ' A name with no extension gets .xml appended, so orders becomes orders.xml; a name
            ' with another extension is kept as typed.
            If IO.Path.GetExtension(str_filename).Length = 0 Then str_filename = str_filename & ".xml"
            Dim fileName As String = str_filename
            Dim exportOK As Boolean = False

            Try
                FileDelete(fileName)
                ' FileShare.None keeps other processes from opening the file while it is being
                ' written.
                fs = New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
                m_MPSerializer.Serialize(fs, M_Item)
                exportOK = True
                bSuccess = True
                MsgBox("Settings successfully saved to " & fileName, MsgBoxStyle.Information)
            Catch ex As Exception
                ShowExceptionDialog(ex.Message)
            Finally
                If fs IsNot Null Then fs.Close()
            End Try
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try

        Return bSuccess
    End Function

    Private Sub btnCopytoClipboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopytoClipboard.Click
        ' Puts MQ:: followed by the alias on the clipboard, so an alias of Orders gives
        ' MQ::Orders.
        Clipboard.SetText("MQ::" & txAlias.Text)
    End Sub

    Private Sub cbGetQueueEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGetQueueEnabled.CheckedChanged
        ' The receive queue name can be edited only while its checkbox is ticked. Because this
        ' handler is wired with Handles it also runs during InitializeComponent and the first
        ' refresh, which is why it checks m_Initializing itself.
        txMqGetQueueName.Enabled = cbGetQueueEnabled.Checked
        If m_Initializing <> True Then
            RaiseEvent ItemChanged()
        End If
    End Sub

    Private Sub cxUseMsgExpiry_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxUseMsgExpiry.CheckedChanged
        ' These checkboxes only enable or disable their value boxes; their change notification
        ' comes from FieldChanged, attached by SetPanelEventHandlers.
        txMsgExpiry.Enabled = cxUseMsgExpiry.Checked
    End Sub

    Private Sub cxUseCCSID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxUseCCSID.CheckedChanged
        ' The CCSID box keeps its text while disabled and SaveValues still writes it; UseMsgCCSID
        ' records whether the value applies.
        txMsgCCSID.Enabled = cxUseCCSID.Checked
    End Sub
End Class

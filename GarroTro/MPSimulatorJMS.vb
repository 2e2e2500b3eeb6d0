Imports System.IO
Imports System.Xml.Serialization
Imports MeltaNex

Public Class MPSimulatorJMS
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Never assigned, so it holds Nothing, and every "Is Null" test in this class is a plain
    ''' Nothing check rather than a comparison with a database null.
    ''' </summary>
    Private Null As System.DBNull
#Region " Private Elements "
    ''' <summary>
    ''' While True, FieldChanged raises no ItemChanged, so filling the fields from M_Item does not
    ''' count as a user edit; it starts True and is cleared only after the constructor or
    ''' UpdateSource has populated the controls.
    ''' </summary>
    Private m_Initializing As Boolean = True
    Private m_Active As Boolean = False
    Private m_ToolTip As ToolTip
    Private m_ImageList As ImageList

    ''' <summary>
    ''' Declared without a type, so it is Object and every Cut, Copy, Undo or SelectAll call on it
    ''' is late-bound; it holds the text box or combo box that last received focus, and is Nothing
    ''' until one has.
    ''' </summary>
    Private m_ActiveTextControl

    ''' <summary>
    ''' Menu shown on text boxes and combo boxes in place of their own; SetContextMenu attaches it
    ''' on Enter and SetMenu can swap it for a caller-supplied menu.
    ''' </summary>
    Private CustomContextMenu As New ContextMenu
    Public M_Item As New MessageProviderProperties
    ''' <summary>
    ''' Field initializers run in declaration order, so M_Item already exists here and the
    ''' serializer is fixed to MessageProviderProperties, the type LoadProject casts its result to
    ''' and SaveProject writes.
    ''' </summary>
    Private m_MPSerializer As New XmlSerializer(M_Item.GetType)
#End Region
#Region " Public Elements "
    ''' <summary>
    ''' Panel heights in pixels; the constructor and UpdateSource both set the expanded height.
    ''' </summary>
    Public Const SIZE_COLLAPSED = 32
    Public Const SIZE_EXPANDED = 590
    Public M_Group As MessageProviderPropertiesCollection
#End Region
#Region " Public Events "
    ''' <summary>
    ''' Reordering and removal are left to the host, which gets this panel as Sender from the Move
    ''' Up, Move Down and Remove context menu items.
    ''' </summary>
    Public Event DeleteRequest(ByVal Sender As Object)
    Public Event MoveUp(ByVal Sender As Object)
    Public Event MoveDown(ByVal Sender As Object)
    Public Event ItemExpand(ByVal sender As Object)
    ''' <summary>
    ''' Raised by FieldChanged on any edit to a text box, combo box or check box once initialization
    ''' is over.
    ''' </summary>
    Public Event ItemChanged()
#End Region
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByRef Item As MessageProviderProperties, _
        ByRef Group As MessageProviderPropertiesCollection, _
        ByRef IL As ImageList, _
        ByRef TipCtl As ToolTip, _
        ByVal ImageIndex As Integer)
        MyBase.New()
        Me.InitializeComponent()
        ' Held True through RefreshLocalEntries so the TextChanged and CheckedChanged events it
        ' triggers are not reported as edits.
        m_Initializing = True
        m_ToolTip = TipCtl
        m_ImageList = IL

        M_Item = Item
        M_Group = Group

        MyBase.Height = SIZE_EXPANDED
        If Not M_Item Is Null Then
            ' Filling the combo boxes here also fires cbJvmSetting_SelectedIndexChanged and
            ' cbDebug_CheckedChanged, so the path box's enabled state and the trace file box's
            ' visibility follow the loaded values.
            RefreshLocalEntries()
        End If
        Me.InitializeCustomContextMenu()
        ' Handlers are wired after the fields are filled and before the flag drops, so only later
        ' user edits reach FieldChanged.
        Me.SetPanelEventHandlers(Me)

        m_Initializing = False
    End Sub
    ''' <summary>
    ''' Repeats the constructor's loading steps for a different item; an exception while filling
    ''' the fields is shown, and the fields are wired all the same.
    ''' </summary>
    Public Sub UpdateSource(ByRef Item As MessageProviderProperties)
        Try
            m_Initializing = True

            M_Item = Item

            MyBase.Height = SIZE_EXPANDED
            If Not M_Item Is Null Then
                RefreshLocalEntries()
            End If
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
        If CustomContextMenu.MenuItems.Count = 0 Then Me.InitializeCustomContextMenu()
        Me.SetPanelEventHandlers(Me)

        m_Initializing = False
    End Sub
#Region " Public Methods "
    ''' <summary>
    ''' Copies the stored settings into the controls; each stored integer becomes a SelectedIndex,
    ''' so it must fit the fixed item lists (0 or 1 for JVM setting, persistence and format, only 0
    ''' for factory type), because an index past the list throws and -1 clears the selection.
    ''' </summary>
    Public Sub RefreshLocalEntries()
        ToolTip1.SetToolTip(Me.lbTask, M_Item.GetTooltip)
        txAlias.Text = M_Item.PropertiesJMS.NameAlias
        cbJvmSetting.SelectedIndex = M_Item.PropertiesJMS.JmsJvmSetting
        txJvmPath.Text = M_Item.PropertiesJMS.JmsJvmPath
        txJmsClasspath.Text = M_Item.PropertiesJMS.JmsJvmClasspath
        txJmsNamingFactoryInitial.Text = M_Item.PropertiesJMS.JmsNamingFactoryInitial
        txJmsNamingProviderUrl.Text = M_Item.PropertiesJMS.JmsNamingProviderUrl
        txJmsConnectionFactory.Text = M_Item.PropertiesJMS.JmsConnectionFactory
        cbJmsFactoryType.SelectedIndex = M_Item.PropertiesJMS.JmsFactoryType
        txJmsPutQueueName.Text = M_Item.PropertiesJMS.JmsPutQueueName
        txJmsGetQueueName.Text = M_Item.PropertiesJMS.JmsGetQueueName
        cxUseMsgExpiry.Checked = M_Item.PropertiesJMS.UseMsgExpiry
        txMsgExpiry.Text = M_Item.PropertiesJMS.JmsMsgExpiry
        cxUseCorrelationId.Checked = M_Item.PropertiesJMS.UseCorrelationID
        ' Index 0 is "Non Persistent" and 1 is "Persistent", following the order of the designer's
        ' item list.
        cbPersistence.SelectedIndex = M_Item.PropertiesJMS.JmsMsgPersistence
        cbMsgFormat.SelectedIndex = M_Item.PropertiesJMS.JmsMsgFormat
        cbDebug.Checked = M_Item.PropertiesJMS.JmsUseDebug
        txDebugFile.Text = M_Item.PropertiesJMS.JmsDebugFile
    End Sub
    ''' <summary>
    ''' Writes the on-screen values back into the item this panel is bound to.
    ''' </summary>
    Public Sub SaveValues()
        SaveValues(M_Item, False)
    End Sub
    ''' <summary>
    ''' Reverse of RefreshLocalEntries: each combo box stores its SelectedIndex, which is -1 if
    ''' nothing is selected, and each check box stores its Checked state; exceptions are shown in a
    ''' dialog instead of propagating.
    ''' </summary>
    Public Sub SaveValues(ByRef Item As MessageProviderProperties, ByVal Initialize As Boolean)
        Try
            If Not Item Is Null Then
                Item.PropertiesJMS.NameAlias = txAlias.Text
                Item.PropertiesJMS.JmsJvmSetting = cbJvmSetting.SelectedIndex
                Item.PropertiesJMS.JmsJvmPath = txJvmPath.Text
                Item.PropertiesJMS.JmsJvmClasspath = txJmsClasspath.Text
                Item.PropertiesJMS.JmsNamingFactoryInitial = txJmsNamingFactoryInitial.Text
                Item.PropertiesJMS.JmsNamingProviderUrl = txJmsNamingProviderUrl.Text
                Item.PropertiesJMS.JmsConnectionFactory = txJmsConnectionFactory.Text
                Item.PropertiesJMS.JmsFactoryType = cbJmsFactoryType.SelectedIndex
                Item.PropertiesJMS.JmsPutQueueName = txJmsPutQueueName.Text
                Item.PropertiesJMS.JmsGetQueueName = txJmsGetQueueName.Text
                Item.PropertiesJMS.UseMsgExpiry = cxUseMsgExpiry.Checked
                Item.PropertiesJMS.JmsMsgExpiry = CInt(Val(txMsgExpiry.Text))
                Item.PropertiesJMS.UseCorrelationID = cxUseCorrelationId.Checked
                Item.PropertiesJMS.JmsMsgPersistence = cbPersistence.SelectedIndex
                Item.PropertiesJMS.JmsMsgFormat = cbMsgFormat.SelectedIndex
                Item.PropertiesJMS.JmsUseDebug = cbDebug.Checked
                Item.PropertiesJMS.JmsDebugFile = txDebugFile.Text

                ToolTip1.SetToolTip(Me.lbTask, M_Item.GetTooltip)
            End If
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub
#End Region

#Region " Panel Resize/Update "

    Private Sub MPItemMQ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim G As Graphics = e.Graphics
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Draws a one-pixel dark gray rule along the bottom pixel row, e.g. y = 589 at the
        ' expanded height of 590, separating stacked panels.
        G.DrawLine(Pens.DarkGray, 0, MyBase.Height - 1, MyBase.Width, MyBase.Height - 1)
    End Sub

    Private Sub AAFElement_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Forces a repaint so the bottom rule is redrawn at the new height.
        MyBase.Refresh()
    End Sub
#End Region
#Region " Context Menu Events "
    Private Sub MenuMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMoveDown.Click
        RaiseEvent MoveDown(Me)
    End Sub
    Private Sub MenuMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMoveUp.Click
        RaiseEvent MoveUp(Me)
    End Sub
    Private Sub MenuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRemove.Click
        RaiseEvent DeleteRequest(Me)
    End Sub
#End Region
#Region " Event Forwarders "
#Region " TextBox Event handlers "
    ''' <summary>
    ''' Walks the control tree recursively (this control, then PanelSettings, then each GroupBox) so
    ''' nested fields are wired too; Pane is Object, so Pane.Controls is resolved late-bound.
    ''' </summary>
    Private Sub SetPanelEventHandlers(ByRef Pane As Object)
        Try
            Dim Ctl As Control
            For Each Ctl In Pane.Controls
                If TypeOf Ctl Is TextBox Then
                    ' Text boxes and combo boxes get the custom context menu on focus and report
                    ' edits through TextChanged; a drop-down list's Text follows its selection, so
                    ' selection changes count as edits.
                    RemoveHandler DirectCast(Ctl, TextBox).Enter, AddressOf Me.SetContextMenu
                    RemoveHandler DirectCast(Ctl, TextBox).TextChanged, AddressOf Me.FieldChanged
                    AddHandler DirectCast(Ctl, TextBox).Enter, AddressOf Me.SetContextMenu
                    AddHandler DirectCast(Ctl, TextBox).TextChanged, AddressOf Me.FieldChanged
                ElseIf TypeOf Ctl Is ComboBox Then
                    RemoveHandler DirectCast(Ctl, ComboBox).Enter, AddressOf Me.SetContextMenu
                    RemoveHandler DirectCast(Ctl, ComboBox).TextChanged, AddressOf Me.FieldChanged
                    AddHandler DirectCast(Ctl, ComboBox).Enter, AddressOf Me.SetContextMenu
                    AddHandler DirectCast(Ctl, ComboBox).TextChanged, AddressOf Me.FieldChanged
                ElseIf TypeOf Ctl Is CheckBox Then
                    ' Check boxes report edits but get no context menu, since there is no text to
                    ' cut or paste.
                    RemoveHandler DirectCast(Ctl, CheckBox).CheckedChanged, AddressOf Me.FieldChanged
                    AddHandler DirectCast(Ctl, CheckBox).CheckedChanged, AddressOf Me.FieldChanged
                ElseIf TypeOf Ctl Is Panel Or TypeOf Ctl Is UserControl Or TypeOf Ctl Is GroupBox Then
                    Me.SetPanelEventHandlers(Ctl)
                End If
            Next
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    Private Sub SetContextMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Remembering the sender is what lets every menu handler below act on the field the
            ' user last entered.
            m_ActiveTextControl = sender
            ' Reads CustomContextMenu at Enter time, so a menu set later through SetMenu is picked
            ' up the next time a field gains focus.
            sender.contextMenu = CustomContextMenu
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not m_Initializing Then
            RaiseEvent ItemChanged()
        End If
    End Sub
#End Region
#Region " Context menu handlers "
    ''' <summary>
    ''' Recurses into submenus and attaches CustomTextControlHandler only to leaf items, so submenu
    ''' headers do not paste anything.
    ''' </summary>
    Private Sub SetEventHandler(ByRef Items As Menu.MenuItemCollection)
        Dim mItem As MenuItem
        For Each mItem In Items
            If mItem.MenuItems.Count > 0 Then
                SetEventHandler(mItem.MenuItems)
            Else
                AddHandler mItem.Click, AddressOf CustomTextControlHandler
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces the default menu with the caller's; its leaf items then paste their Tag strings
    ''' through CustomTextControlHandler.
    ''' </summary>
    Public Sub SetMenu(ByRef CustomMenu As ContextMenu)
        Try
            Me.CustomContextMenu = CustomMenu
            SetEventHandler(CustomContextMenu.MenuItems)
        Catch
        End Try
    End Sub

    Private Sub TextCut(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' If no field has been entered yet, m_ActiveTextControl is Nothing, the late-bound
            ' call throws, and the empty Catch makes the click do nothing.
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
            ' Passes the clipboard's text and the focused field to Utils.PasteText.
            Utils.PasteText(m_ActiveTextControl, Clipboard.GetText(), False)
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
    ''' Builds the default menu in this order: Undo, Redo, separator, Cut, Copy, Paste, Delete,
    ''' separator, Select All, separator, Env, Global; a MenuItem whose caption is "-" renders as a
    ''' separator line.
    ''' </summary>
    Private Function InitializeCustomContextMenu()
        Try
            Dim MenuTextCut As New MenuItem("Cut")
            Dim MenuTextCopy As New MenuItem("Copy")
            Dim MenuTextPaste As New MenuItem("Paste")
            Dim MenuTextDelete As New MenuItem("Delete")
            Dim MenuTextSelectAll As New MenuItem("Select All")

            Dim MenuUndo As New MenuItem("Undo")
            Dim MenuRedo As New MenuItem("Redo")

            Dim MenuSeparator1 As New MenuItem("-")
            Dim MenuSeparator2 As New MenuItem("-")
            Dim MenuSeparator3 As New MenuItem("-")
            Dim MenuSeparator4 As New MenuItem("-")


            CustomContextMenu.MenuItems.Add(MenuUndo)
            CustomContextMenu.MenuItems.Add(MenuRedo)
            CustomContextMenu.MenuItems.Add(MenuSeparator1)
            CustomContextMenu.MenuItems.Add(MenuTextCut)
            CustomContextMenu.MenuItems.Add(MenuTextCopy)
            CustomContextMenu.MenuItems.Add(MenuTextPaste)
            CustomContextMenu.MenuItems.Add(MenuTextDelete)
            CustomContextMenu.MenuItems.Add(MenuSeparator2)
            CustomContextMenu.MenuItems.Add(MenuTextSelectAll)

            ' These two items are handled by FieldAddCF, which prompts for a variable name instead
            ' of pasting the Tag as it stands.
            Dim MenuEnv As New MenuItem("Env(VARNAME)", New EventHandler(AddressOf FieldAddCF))
            Dim MenuGlobal As New MenuItem("Global(VARNAME)", New EventHandler(AddressOf FieldAddCF))
            MenuEnv.Tag = "$fn:Env(VARNAME)$"
            MenuGlobal.Tag = "$fn:Global(VARNAME)$"

            CustomContextMenu.MenuItems.Add(MenuSeparator3)
            CustomContextMenu.MenuItems.Add(MenuEnv)
            CustomContextMenu.MenuItems.Add(MenuGlobal)

            AddHandler MenuUndo.Click, AddressOf TextUndo
            AddHandler MenuRedo.Click, AddressOf TextRedo
            AddHandler MenuTextCut.Click, AddressOf TextCut
            AddHandler MenuTextCopy.Click, AddressOf TextCopy
            AddHandler MenuTextPaste.Click, AddressOf TextPaste
            AddHandler MenuTextDelete.Click, AddressOf TextDelete
            AddHandler MenuTextSelectAll.Click, AddressOf TextSelectAll


        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Pastes a menu item's Tag into the focused field only when the Tag is set and starts with
    ''' "$"; e.g. a Tag of "$fn:Env(VARNAME)$" is pasted verbatim, while an item without a Tag does
    ''' nothing.
    ''' </summary>
    Private Sub CustomTextControlHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim MenuVar As String
        Try
            MenuVar = ""
            If TypeOf (sender) Is MenuItem Then
                ' Tag is Object, so StartsWith is late-bound; a non-string Tag throws and ends in
                ' the message box below.
                If Not DirectCast(sender, MenuItem).Tag Is Null AndAlso DirectCast(sender, MenuItem).Tag.StartsWith("$") Then
                    MenuVar = DirectCast(sender, MenuItem).Tag
                End If
            End If
            If MenuVar.Length = 0 Then Exit Sub
            Utils.PasteText(m_ActiveTextControl, MenuVar, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    Private Sub FieldAddCF(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Fn As String
        Try
            ' Default placeholder wraps the item's caption; for a caption "X" it yields "$fn:X$".
            Fn = "$fn:" & sender.Text & "$"
            ' Caption is compared case-insensitively; typing PATH at the prompt yields
            ' "$fn:Env(PATH)$", and cancelling the InputBox returns an empty string, giving
            ' "$fn:Env()$".
            If sender.text.tolower = "env(varname)" Then
                Dim EnvVar = InputBox("Please enter the name of the Windows Environment variable", "Windows Environment Variable")
                Fn = "$fn:Env(" & EnvVar & ")$"
            ElseIf sender.text.tolower = "global(varname)" Then
                Dim GlobalVar = InputBox("Please enter the name of the Global variable", "Global Variable")
                Fn = "$fn:Global(" & GlobalVar & ")$"
            End If
            Utils.PasteText(m_ActiveTextControl, Fn, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
#End Region
#End Region
#Region " Load/Save Media Collection "
    Public Function GetDisplayName() As String

    End Function
#End Region
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Copies the on-screen values into M_Item first, since SaveProject serializes M_Item
        ' rather than reading the controls.
        Me.SaveValues()
        Me.SaveProject()
    End Sub
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Me.LoadProject()
    End Sub
    ''' <summary>
    ''' With no path given, asks the user for a file; otherwise reads the given path directly.
    ''' </summary>
    Public Sub LoadProject(Optional ByVal ProjectLocation As String = "")
        Try
            Dim FileOpened As Boolean = False
            Dim LineEntry As String
            Dim ProjectPath As String
            If ProjectLocation.Length = 0 Then
                Dim TmpProjectPath = ""
read_again:
                Dim OpenProject As New OpenFileDialog()
                With OpenProject
                    If TmpProjectPath.Length > 0 Then .InitialDirectory = TmpProjectPath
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

                    If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
                    ' A selection with no extension is treated as a folder: the dialog reopens
                    ' inside it, e.g. picking "Settings" reopens at "Settings\".
                    If Path.GetExtension(.FileName).Length = 0 Then
                        TmpProjectPath = .FileName & "\"
                        GoTo read_again
                    End If

                    ProjectPath = .FileName
                End With
            Else
                ProjectPath = ProjectLocation
            End If
            Dim MessageStream As Stream
            Try
                ' Read-only access with FileShare.Read lets other readers keep the file open while
                ' it is deserialized.
                MessageStream = New FileStream(ProjectPath, FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim NewItem As New MessageProviderProperties
                NewItem = m_MPSerializer.Deserialize(MessageStream)
                ' Only JMS-type settings are accepted; the loaded item takes the current item's ID
                ' and NameAlias before Clone is called with M_Item, and RefreshLocalEntries then
                ' repopulates the fields from M_Item.
                If NewItem.ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS Then
                    NewItem.ID = M_Item.ID
                    NewItem.NameAlias = M_Item.NameAlias
                    NewItem.Clone(M_Item)
                    RefreshLocalEntries()
                Else
                    MsgBox("The selected Message Provider is not a JMS Message Provider type", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                Utils.ShowExceptionDialog(ex.Message)
            Finally
                ' MessageStream stays Nothing if the FileStream constructor threw, so the check
                ' avoids closing a stream that was never opened.
                If Not MessageStream Is Null Then MessageStream.Close()
            End Try
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    Public Function SaveProject() As Boolean
        Dim ProjectPath As String = ""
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
                    ProjectPath = .FileName
                    If Path.GetExtension(.FileName).ToLower <> ".xml" Then
                        .FileName &= ".xml"
                    End If
                    ' An existing file needs confirmation; Cancel leaves the function before
                    ' anything is written, returning the Boolean default of False.
                    If Utils.FileExists(ProjectPath) Then
                        If MsgBox("This folder already contains a file named " _
                            & Path.GetFileName(ProjectPath) _
                            & "." & vbCrLf & vbCrLf & "Would you like to replace the existing file?" _
                            , MsgBoxStyle.OkCancel, "Confirm File Replace") = MsgBoxResult.Cancel Then
                            Exit Function
                        End If
                    End If
                Else
                    Exit Function
                End If

            End With
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try

        Try
            ' A bare name gets the XML extension, e.g. "settings" becomes "settings.xml".
            If Path.GetExtension(ProjectPath).Length = 0 Then ProjectPath &= ".xml"
            Dim TmpFilePath As String = ProjectPath
            Dim FileSaveSucceeded As Boolean = False
            Dim MessageStream As Stream
            Try
                ' The old file is removed first and then recreated with FileMode.Create;
                ' FileShare.None keeps other processes out while M_Item is serialized.
                Utils.FileDelete(TmpFilePath)
                MessageStream = New FileStream(TmpFilePath, FileMode.Create, FileAccess.Write, FileShare.None)
                m_MPSerializer.Serialize(MessageStream, M_Item)
                FileSaveSucceeded = True
                SaveProject = True
                MsgBox("Settings successfully saved to " & TmpFilePath, MsgBoxStyle.Information)
            Catch ex As Exception
                Utils.ShowExceptionDialog(ex.Message)
            Finally
                If Not MessageStream Is Null Then MessageStream.Close()
            End Try
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Function

    Private Sub cbJvmSetting_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbJvmSetting.SelectedIndexChanged
        ' Index 0 is "Use Default", so the JVM path box is editable only when "Specify" (index 1)
        ' is chosen.
        If cbJvmSetting.SelectedIndex = 0 Then
            txJvmPath.Enabled = False
        Else
            txJvmPath.Enabled = True
        End If
    End Sub

    Private Sub cbDebug_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDebug.CheckedChanged
        ' The trace file box is shown only while debugging is checked; its text is kept when it is
        ' hidden.
        txDebugFile.Visible = cbDebug.Checked
    End Sub

End Class

Imports System.Xml.Serialization
Imports MeltaNex


''' <summary>
''' A settings editor for one JMS message provider. The constructor loads M_Item into the controls
''' through RefreshLocalEntries; user edits raise ItemChanged; SaveValues writes the controls back
''' into M_Item. Export serializes M_Item to XML, and import deserializes a file and merges it into
''' M_Item. The context-menu items do not move or remove the control themselves; they raise MoveUp,
''' MoveDown and DeleteRequest for the host.
''' </summary>
Public Class MPItemJMS
    ''' <summary>
    ''' The item being edited. RefreshLocalEntries reads from it, SaveValues() writes to it,
    ''' SaveProject serializes it and LoadProject merges imported values into it. It starts as a new
    ''' instance, so the field initializer for m_MPSerializer has an object to take its type from.
    ''' </summary>
    Public M_Item As New MessageProviderProperties
    Public M_Group As MessageProviderPropertiesCollection

    'Reserve Space for 2 labels above panel.  Set to 0 to suppress labels
    Public Const SIZE_COLLAPSED As Integer = 32
    ''' <summary>
    ''' The constructor sets the control's Height to this value.
    ''' </summary>
    Public Const SIZE_EXPANDED As Integer = 600

    Private Null As DBNull 'Used for comparing objects to nothing.
    ''' <summary>
    ''' Starts True, so events fired while the designer code and the constructor fill the controls
    ''' do not raise ItemChanged. Only the full constructor sets it to False.
    ''' </summary>
    Private m_Initializing As Boolean = True
    Private m_ToolTip As ToolTip
    Private m_Active As Boolean = False
    Private m_ImageList As ImageList
    ''' <summary>
    ''' The last TextBox or ComboBox that received focus, set by SetContextMenu. Every context-menu
    ''' command acts on it through late-bound calls, which is why each one is wrapped in Try.
    ''' </summary>
    Private m_ActiveTextControl As Object
    ''' <summary>
    ''' The menu that SetContextMenu attaches to each text control on Enter.
    ''' InitializeCustomContextMenu fills it, and SetMenu can replace it.
    ''' </summary>
    Private CustomContextMenu As New ContextMenu
    ''' <summary>
    ''' Built once from the type of the initial M_Item, because field initializers run before the
    ''' constructor body. LoadProject and SaveProject both reuse it.
    ''' </summary>
    Private m_MPSerializer As XmlSerializer = New XmlSerializer(M_Item.GetType)

    ''' <summary>
    ''' Each of these events passes the control itself as Sender, so the host can find the item to
    ''' remove or reorder.
    ''' </summary>
    Public Event DeleteRequest(ByVal Sender As Object)
    Public Event MoveUp(ByVal Sender As Object)
    Public Event MoveDown(ByVal Sender As Object)
    Public Event ItemExpand(ByVal sender As Object)
    ''' <summary>
    ''' Raised with no arguments for any field edit made after initialization. One edit can raise it
    ''' more than once (see cbJvmSetting_SelectedIndexChanged), so listeners should tolerate
    ''' repeats.
    ''' </summary>
    Public Event ItemChanged()

    ''' <summary>
    ''' Constructor for the designer. It leaves m_Initializing True and does not build the custom
    ''' menu or attach the field handlers.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The order of steps matters. InitializeComponent creates the controls; RefreshLocalEntries
    ''' fills them while m_Initializing is still True; the handlers are attached only after that, so
    ''' the initial load does not reach FieldChanged. Clearing the flag comes last.
    ''' </summary>
    Public Sub New(ByRef Item As MessageProviderProperties, ByRef Group As MessageProviderPropertiesCollection, ByRef IL As ImageList, ByRef TipCtl As ToolTip, ByVal ImageIndex As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_Initializing = True
        m_ToolTip = TipCtl

        m_ImageList = IL 'Pointer to ImageList control that can be used to set image icon for label

        M_Item = Item
        M_Group = Group

        Me.Height = SIZE_EXPANDED
        ' When Item is Nothing, the controls keep the designer defaults.
        If M_Item IsNot Null Then RefreshLocalEntries()
        InitializeCustomContextMenu()
        SetPanelEventHandlers(Me)
        RemoveHandler cbGetQueueEnabled.CheckedChanged, AddressOf FieldChanged
        m_Initializing = False
    End Sub
    ''' <summary>
    ''' Copies every stored field into its control. Combo indices map directly to the stored
    ''' integers in item order; for example, JmsFactoryType 1 selects "Topic". An index outside -1
    ''' to Count-1 makes ComboBox throw. Called after initialization (as LoadProject does), the
    ''' handlers below also raise ItemChanged.
    ''' </summary>
    Public Sub RefreshLocalEntries()
        ToolTip1.SetToolTip(lbTask, M_Item.GetTooltip())

        txAlias.Text = M_Item.NameAlias
        ' Setting the index fires cbJvmSetting_SelectedIndexChanged. Index 0 ("Use Default")
        ' disables txJvmPath.
        cbJvmSetting.SelectedIndex = M_Item.PropertiesJMS.JmsJvmSetting
        txJvmPath.Text = M_Item.PropertiesJMS.JmsJvmPath
        txJmsClasspath.Text = M_Item.PropertiesJMS.JmsJvmClasspath
        txJmsNamingFactoryInitial.Text = M_Item.PropertiesJMS.JmsNamingFactoryInitial
        txJmsNamingProviderUrl.Text = M_Item.PropertiesJMS.JmsNamingProviderUrl

        txJmsConnectionFactory.Text = M_Item.PropertiesJMS.JmsConnectionFactory
        cbJmsFactoryType.SelectedIndex = M_Item.PropertiesJMS.JmsFactoryType
        txJmsPutQueueName.Text = M_Item.PropertiesJMS.JmsPutQueueName
        txJmsGetQueueName.Text = M_Item.PropertiesJMS.JmsGetQueueName
        txReadTimeout.Text = M_Item.PropertiesJMS.JmsReadTimeout

        cxUseMsgExpiry.Checked = M_Item.PropertiesJMS.UseMsgExpiry
        txMsgExpiry.Text = M_Item.PropertiesJMS.JmsMsgExpiry
        cxUseCorrelationId.Checked = M_Item.PropertiesJMS.UseCorrelationID
        cbPersistence.SelectedIndex = M_Item.PropertiesJMS.JmsMsgPersistence
        cbMsgFormat.SelectedIndex = M_Item.PropertiesJMS.JmsMsgFormat

        ' If the value changes, cbDebug_CheckedChanged shows or hides txDebugFile to match.
        cbDebug.Checked = M_Item.PropertiesJMS.JmsUseDebug
        txDebugFile.Text = M_Item.PropertiesJMS.JmsDebugFile

        ' If the value changes, cbGetMessage_CheckedChanged enables or disables the receive-queue
        ' name to match.
        cbGetQueueEnabled.Checked = M_Item.PropertiesJMS.JmsGetQueueEnabled
    End Sub
    ''' <summary>
    ''' Writes the on-screen values into the edited item.
    ''' </summary>
    Public Overloads Sub SaveValues()
        SaveValues(M_Item, False)
    End Sub

    ''' <summary>
    ''' Copies the controls into Item in the same field order that RefreshLocalEntries reads them.
    ''' The tooltip is refreshed from M_Item whichever Item was filled.
    ''' </summary>
    Public Overloads Sub SaveValues(ByRef Item As MessageProviderProperties, ByVal Initialize As Boolean)
        Try
            If Item IsNot Null Then
                Item.NameAlias = txAlias.Text
                Item.PropertiesJMS.NameAlias = txAlias.Text
                Item.PropertiesJMS.JmsJvmSetting = cbJvmSetting.SelectedIndex()
                Item.PropertiesJMS.JmsJvmPath = txJvmPath.Text
                Item.PropertiesJMS.JmsJvmClasspath = txJmsClasspath.Text
                Item.PropertiesJMS.JmsNamingFactoryInitial = txJmsNamingFactoryInitial.Text
                Item.PropertiesJMS.JmsNamingProviderUrl = txJmsNamingProviderUrl.Text
                Item.PropertiesJMS.JmsConnectionFactory = txJmsConnectionFactory.Text
                Item.PropertiesJMS.JmsFactoryType = cbJmsFactoryType.SelectedIndex()
                Item.PropertiesJMS.JmsPutQueueName = txJmsPutQueueName.Text
                Item.PropertiesJMS.JmsGetQueueName = txJmsGetQueueName.Text
                Item.PropertiesJMS.JmsReadTimeout = txReadTimeout.Text
                Item.PropertiesJMS.UseMsgExpiry = cxUseMsgExpiry.Checked
                ' Val turns "5000" into 5000, and empty or non-numeric text into 0, so the
                ' fields below are saved too.
                Item.PropertiesJMS.JmsMsgExpiry = CInt(Val(txMsgExpiry.Text))
                Item.PropertiesJMS.UseCorrelationID = cxUseCorrelationId.Checked
                Item.PropertiesJMS.JmsMsgPersistence = cbPersistence.SelectedIndex()
                Item.PropertiesJMS.JmsMsgFormat = cbMsgFormat.SelectedIndex()
                Item.PropertiesJMS.JmsUseDebug = cbDebug.Checked
                Item.PropertiesJMS.JmsDebugFile = txDebugFile.Text
                Item.PropertiesJMS.JmsGetQueueEnabled = cbGetQueueEnabled.Checked

                ToolTip1.SetToolTip(lbTask, M_Item.GetTooltip())
            End If
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a one-pixel dark gray line along the bottom edge as a separator between stacked items.
    ''' At Height 600 it is drawn at y = 599.
    ''' </summary>
    Private Sub MPItemMQ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.DrawLine(Pens.DarkGray, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub
    ''' <summary>
    ''' Repaints right away so the separator follows the new bottom edge.
    ''' </summary>
    Private Sub AAFElement_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Refresh()
    End Sub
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
    ''' Walks the control tree recursively. TextBoxes and ComboBoxes get Enter (to attach the menu)
    ''' and TextChanged; CheckBoxes get CheckedChanged. Panels, GroupBoxes and UserControls are
    ''' searched in turn, and labels and buttons are ignored. A second call would attach every
    ''' handler twice.
    ''' </summary>
    Private Sub SetPanelEventHandlers(ByRef Pane As Object)
        Dim Ctl As Control
        Try
            For Each Ctl In Pane.Controls
                If TypeOf Ctl Is TextBox Then
                    AddHandler CType(Ctl, TextBox).Enter, AddressOf SetContextMenu
                    AddHandler CType(Ctl, TextBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf Ctl Is ComboBox Then
                    AddHandler CType(Ctl, ComboBox).Enter, AddressOf SetContextMenu
                    AddHandler CType(Ctl, ComboBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf Ctl Is CheckBox Then
                    AddHandler CType(Ctl, CheckBox).CheckedChanged, AddressOf FieldChanged
                ElseIf TypeOf Ctl Is Panel Or TypeOf Ctl Is UserControl Or TypeOf Ctl Is GroupBox Then
                    SetPanelEventHandlers(Ctl)
                End If
            Next
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Records the focused control as the menu target and gives it the shared menu. The property is
    ''' set late-bound, and any failure is ignored.
    ''' </summary>
    Private Sub SetContextMenu(ByVal sender As Object, ByVal e As EventArgs)
        Try
            m_ActiveTextControl = sender
            sender.contextMenu = CustomContextMenu
        Catch ex As Exception
            'Just suppress the error - it means we may not have a nicely configured menu for the source control.
        End Try
    End Sub
    ''' <summary>
    ''' The shared change handler for every field. It does nothing while the controls are being
    ''' loaded.
    ''' </summary>
    Private Sub FieldChanged(ByVal sender As Object, ByVal e As EventArgs)
        If m_Initializing Then Exit Sub
        RaiseEvent ItemChanged()
    End Sub

    ''' <summary>
    ''' Attaches CustomTextControlHandler only to leaf items; items that own submenus are descended
    ''' into instead.
    ''' </summary>
    Private Sub SetEventHandler(ByRef Items As Menu.MenuItemCollection)
        Dim Item As MenuItem
        For Each Item In Items
            If Item.MenuItems.Count > 0 Then
                SetEventHandler(Item.MenuItems)
            Else
                AddHandler Item.Click, AddressOf CustomTextControlHandler
            End If
        Next
    End Sub
    ''' <summary>
    ''' Replaces the menu with the caller's. Its leaves paste their Tag when the Tag starts with
    ''' "$fn". A control gets the new menu the next time it receives focus, because SetContextMenu
    ''' assigns the menu on Enter.
    ''' </summary>
    Public Sub SetMenu(ByRef CustomMenu As ContextMenu)
        Try
            CustomContextMenu = CustomMenu
            SetEventHandler(CustomContextMenu.MenuItems)
        Catch ex As Exception
            'Just suppress the error - it means we may not have a nicely configured menu for the source control.
        End Try
    End Sub
    ''' <summary>
    ''' When the active control lacks this member, or no control has had focus yet, the late-bound
    ''' call throws and the empty Catch ignores it. The same holds for the other Text handlers
    ''' below.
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
    ''' <summary>
    ''' Passes the clipboard text to Utils.PasteText for the active control.
    ''' </summary>
    Private Sub TextPaste(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Utils.PasteText(m_ActiveTextControl, Clipboard.GetText, False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextDelete(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.SelectedText = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reverts the last edit of a TextBox through the late-bound Undo.
    ''' </summary>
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
    ''' <summary>
    ''' Selects all the text in the active control.
    ''' </summary>
    Private Sub TextSelectAll(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the default menu in this order: Undo, Redo, separator, Cut, Copy, Paste, Delete,
    ''' separator, Select All, separator, then the two placeholder items.
    ''' </summary>
    Private Function InitializeCustomContextMenu()
        Try
            'Construct the Custom Context Menu component.
            Dim Item_Undo As New MenuItem("Undo")
            Dim Item_Redo As New MenuItem("Redo")
            Dim Item_Cut As New MenuItem("Cut")
            Dim Item_Copy As New MenuItem("Copy")
            Dim Item_Paste As New MenuItem("Paste")
            Dim Item_Delete As New MenuItem("Delete")
            Dim Item_SelectAll As New MenuItem("Select All")
            Dim Delim1 As New MenuItem("-")
            Dim Delim2 As New MenuItem("-")
            Dim Delim3 As New MenuItem("-")
            Dim Delim4 As New MenuItem("-")
            ' These items are wired to FieldAddCF through the constructor. The Tag holds the
            ' literal placeholder that CustomTextControlHandler pastes; FieldAddCF builds its text
            ' from the item's Text and the user's input instead.
            Dim Item_Environment As New MenuItem("Env(VARNAME)", AddressOf FieldAddCF)
            Dim Item_Global As New MenuItem("Global(VARNAME)", AddressOf FieldAddCF)
            Item_Environment.Tag = "$fn:Env(VARNAME)$"
            Item_Global.Tag = "$fn:Global(VARNAME)$"

            CustomContextMenu.MenuItems.Add(Item_Undo)
            CustomContextMenu.MenuItems.Add(Item_Redo)
            Me.CustomContextMenu.MenuItems.Add(Delim1)
            CustomContextMenu.MenuItems.Add(Item_Cut)
            CustomContextMenu.MenuItems.Add(Item_Copy)
            CustomContextMenu.MenuItems.Add(Item_Paste)
            CustomContextMenu.MenuItems.Add(Item_Delete)
            CustomContextMenu.MenuItems.Add(Delim2)
            CustomContextMenu.MenuItems.Add(Item_SelectAll)
            CustomContextMenu.MenuItems.Add(Delim3)
            CustomContextMenu.MenuItems.Add(Item_Environment)
            CustomContextMenu.MenuItems.Add(Item_Global)

            AddHandler Item_Undo.Click, AddressOf TextUndo
            AddHandler Item_Redo.Click, AddressOf TextRedo
            AddHandler Item_Cut.Click, AddressOf TextCut
            AddHandler Item_Copy.Click, AddressOf TextCopy
            AddHandler Item_Paste.Click, AddressOf TextPaste
            AddHandler Item_Delete.Click, AddressOf TextDelete
            AddHandler Item_SelectAll.Click, AddressOf TextSelectAll

        Catch ex As Exception
            'Just suppress the error - it means we may not have a nicely configured menu for the source control.
        End Try
    End Function
    ''' <summary>
    ''' Pastes the Tag of the clicked leaf item only when it starts with "$fn". For example,
    ''' "$fn:Global(VARNAME)$" is pasted verbatim, while a Tag of "abc" leaves Data empty and
    ''' nothing happens. A Tag that is not a string makes the late-bound StartsWith throw, and the
    ''' error goes to a message box.
    ''' </summary>
    Private Sub CustomTextControlHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Data As String
        Try

            Data = ""
            If TypeOf sender Is MenuItem Then
                If CType(sender, MenuItem).Tag IsNot Null AndAlso CType(sender, MenuItem).Tag.StartsWith("$fn") Then
                    Data = CType(sender, MenuItem).Tag
                End If
            End If
            If Data.Length = 0 Then Exit Sub
            Utils.PasteText(m_ActiveTextControl, Data, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a placeholder from the menu text, comparing it without regard to case. Entering PATH
    ''' for the environment item gives "$fn:Env(PATH)$". Cancelling the InputBox yields an empty
    ''' name, so "$fn:Env()$" is still pasted. Any other text, such as "Foo", gives "$fn:Foo$".
    ''' </summary>
    Private Sub FieldAddCF(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim Placeholder As String = "$fn:" & sender.text & "$"
            If sender.text.tolower = "env(varname)" Then
                Dim VariableName As Object = InputBox("Please enter the name of the Windows Environment variable", "Windows Environment Variable")
                Placeholder = "$fn:Env(" + VariableName + ")$"
            ElseIf sender.text.tolower = "global(varname)" Then
                Dim VariableName As Object = InputBox("Please enter the name of the Global variable", "Global Variable")
                Placeholder = "$fn:Global(" + VariableName + ")$"
            End If

            Utils.PasteText(m_ActiveTextControl, Placeholder, False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' With alias "Orders" this returns "MQ Policy Alias: Orders".
    ''' </summary>
    Public Function GetDisplayName() As String
        GetDisplayName = "MQ Policy Alias: " & txAlias.Text
    End Function


    ''' <summary>
    ''' SaveValues runs first so the file holds the on-screen edits. If it fails partway, the export
    ''' still runs with a partly updated item.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveValues()
        SaveProject()
    End Sub
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        LoadProject()
    End Sub
    ''' <summary>
    ''' An empty ProjectLocation asks for a file; otherwise the given path is used without a dialog.
    ''' A JMS file is merged into M_Item and the controls are reloaded, while any other provider
    ''' type is rejected and M_Item is left unchanged. Errors are shown rather than thrown.
    ''' </summary>
    Public Sub LoadProject(Optional ByVal ProjectLocation As String = "")
        Dim OfdlgOpenProject As OpenFileDialog
        Dim OfdlgLocation As String
        Dim ProjectStream As IO.Stream
        Dim LocationSet As Boolean = False
        Dim ProjectLoaded As Boolean = False
        Dim FilePath As String
        Dim NewItem As MessageProviderProperties 'Used for loading the new process
        Try
            If ProjectLocation.Length = 0 Then
                FilePath = ""
                Do
                    OfdlgOpenProject = New OpenFileDialog()
                    With OfdlgOpenProject
                        If FilePath.Length > 0 Then .InitialDirectory = FilePath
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
                        ' Cancelling the dialog ends the import with nothing changed.
                        If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
                        ' A name with no extension is treated as a folder. The loop reopens the
                        ' dialog starting inside it, so typing "exports" browses into that folder.
                        If Not IO.Path.GetExtension(OfdlgOpenProject.FileName).Length > 0 Then
                            FilePath = OfdlgOpenProject.FileName & "\"
                        Else
                            Exit Do
                        End If
                    End With
                Loop
                OfdlgLocation = OfdlgOpenProject.FileName
                OfdlgOpenProject = Nothing
            Else
                OfdlgLocation = ProjectLocation
            End If

            Try
                ProjectStream = New IO.FileStream(OfdlgLocation, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                NewItem = New MessageProviderProperties 'Create an empty shell for the loading process
                ' Deserialize returns Object, which is converted implicitly. Malformed XML throws,
                ' and the inner Catch shows its message.
                NewItem = m_MPSerializer.Deserialize(ProjectStream)
                If NewItem.ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS Then
                    ' The current ID and alias are copied onto the imported item before M_Item is
                    ' passed to NewItem.Clone, so the import does not change this item's identity.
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
                If ProjectStream IsNot Null Then
                    ' The stream is closed whether or not deserialization succeeded, so the file
                    ' is not left open.
                    ProjectStream.Close()
                End If
            End Try
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a target, forces an .xml extension, confirms any overwrite and writes M_Item as
    ''' XML. Cancelling either prompt exits without writing.
    ''' </summary>
    Public Function SaveProject() As Boolean
        Dim saveFileName As String = ""
        Dim ProjectWasSaved As Boolean = False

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
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Function
                saveFileName = .FileName
                If IO.Path.GetExtension(.FileName).ToLower <> ".xml" Then
                    .FileName += ".xml"
                End If
                If Utils.FileExists(saveFileName) Then
                    If MsgBox("This folder already contains a file named " & IO.Path.GetFileName(saveFileName) & vbCrLf & vbCrLf & _
                    "Would you like to replace the existing file?", MsgBoxStyle.OkCancel, "Confirm File Replace") = MsgBoxResult.Cancel Then Exit Function
                End If
            End With
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try

        Try
            ' "orders" becomes "orders.xml"; a name that already has an extension, such as
            ' "orders.txt", is kept as is.
            If IO.Path.GetExtension(saveFileName).Length = 0 Then saveFileName += ".xml"
            Dim FullName As String = saveFileName
            Dim FileSaved As Boolean = False
            Dim SaveStream As IO.Stream
            Try
                ' Any existing file is removed first. FileShare.None keeps other readers out while
                ' the file is written.
                Utils.FileDelete(FullName)
                SaveStream = New IO.FileStream(FullName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
                ' Serializes M_Item as it stands, without reading the controls. Callers other than
                ' btnSave_Click must call SaveValues first, or unsaved edits are left out of the
                ' file.
                m_MPSerializer.Serialize(SaveStream, M_Item)
                FileSaved = True
                SaveProject = True
                MsgBox("Settings successfully saved to " & FullName, MsgBoxStyle.Information)
            Catch ex As Exception
                Utils.ShowExceptionDialog(ex.Message)
            Finally
                If SaveStream IsNot Null Then SaveStream.Close()
            End Try
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try

    End Function


    Private Sub btnCopytoClipboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopytoClipboard.Click
        ' With alias "Orders" this puts "JMS::Orders" on the clipboard.
        Clipboard.SetText("JMS::" & txAlias.Text)
    End Sub

    ''' <summary>
    ''' Index 0 ("Use Default") disables the path box; "Specify" and no selection (-1) enable it.
    ''' After initialization this raises ItemChanged in addition to the one FieldChanged raises
    ''' through TextChanged.
    ''' </summary>
    Private Sub cbJvmSetting_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbJvmSetting.SelectedIndexChanged
        If cbJvmSetting.SelectedIndex = 0 Then
            txJvmPath.Enabled = False
        Else
            txJvmPath.Enabled = True
        End If
        If m_Initializing Then Exit Sub
        RaiseEvent ItemChanged()
    End Sub

    Private Sub cbDebug_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDebug.CheckedChanged
        ' The file box is hidden rather than disabled, so its text is kept and still saved.
        txDebugFile.Visible = cbDebug.Checked
        If m_Initializing Then Exit Sub
        RaiseEvent ItemChanged()
    End Sub
    Private Sub cbGetMessage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGetQueueEnabled.CheckedChanged
        ' An unchecked box only disables the queue name; SaveValues still stores its text.
        txJmsGetQueueName.Enabled = cbGetQueueEnabled.Checked
        If m_Initializing Then Exit Sub
        RaiseEvent ItemChanged()
    End Sub


End Class

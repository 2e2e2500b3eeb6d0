Imports MeltaNex.Utils
Imports System.IO
Public Class MPItemEMS
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Never assigned, so it holds Nothing; every "IsNot Null" test in this class is a plain
    ''' Nothing check.
    ''' </summary>
    Private Null As DBNull

    ''' <summary>
    ''' Starts True so that change events fired while the controls are being filled do not raise
    ''' ItemChanged. Only the parameterised constructor sets it back to False, so a panel built with
    ''' the parameterless constructor never raises ItemChanged from FieldChanged or the
    ''' receive-queue checkbox.
    ''' </summary>
    Private m_Initializing As Boolean = True
    Private m_Active As Boolean = False
    Private m_ToolTip As ToolTip
    Private m_ImageList As ImageList
    ''' <summary>
    ''' The TextBox or ComboBox that last received focus, recorded by SetContextMenu. All edit-menu
    ''' handlers call into it late-bound, and they silently do nothing if no field has had focus
    ''' yet.
    ''' </summary>
    Private m_ActiveTextControl As Object
    ''' <summary>
    ''' One menu is shared by every text field and handed to whichever field gains focus. SetMenu
    ''' can swap it for a menu supplied by the caller.
    ''' </summary>
    Private CustomContextMenu As ContextMenu = New ContextMenu
    ''' <summary>
    ''' The settings object that the controls mirror. RefreshLocalEntries copies it into the
    ''' controls, SaveValues copies the controls back into it, and SaveProject serialises it.
    ''' </summary>
    Public M_Item As MessageProviderProperties = New MessageProviderProperties
    Public M_Group As MessageProviderPropertiesCollection
    ''' <summary>
    ''' Built once during field initialisation from the type of the default instance, before any
    ''' constructor body runs. LoadProject and SaveProject share it.
    ''' </summary>
    Private m_MPSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(M_Item.GetType())

    ''' <summary>
    ''' Each of these reorder and removal events passes Me, so the hosting list knows which panel
    ''' the request came from.
    ''' </summary>
    Public Event DeleteRequest(ByVal Sender As Object)
    Public Event MoveUp(ByVal Sender As Object)
    Public Event MoveDown(ByVal Sender As Object)
    Public Event ItemExpand(ByVal sender As Object)
    Public Event ItemChanged()

    ''' <summary>
    ''' Heights for the collapsed and expanded states. The parameterised constructor always opens
    ''' the panel expanded.
    ''' </summary>
    Public Const SIZE_COLLAPSED As Integer = 32
    Public Const SIZE_EXPANDED As Integer = 600

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' Order matters here. InitializeComponent must create the controls before RefreshLocalEntries
    ''' fills them, and the fill happens while m_Initializing is True. That blocks
    ''' cbGetMessage_CheckedChanged, which is wired by its Handles clause, from raising ItemChanged.
    ''' The generic change handlers are attached only afterwards.
    ''' </summary>
    Public Sub New(ByRef Item As MessageProviderProperties, ByRef Group As MessageProviderPropertiesCollection, ByRef IL As ImageList, ByRef TipCtl As ToolTip, ByVal ImageIndex As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_Initializing = True
        m_ToolTip = TipCtl
        m_ImageList = IL
        M_Item = Item
        M_Group = Group

        Me.Height = SIZE_EXPANDED

        'Add any initialization after the InitializeComponent() call
        If M_Item IsNot Null Then
            RefreshLocalEntries()
        End If

        InitializeCustomContextMenu()
        SetPanelEventHandlers(Me)
        RemoveHandler cbGetQueueEnabled.CheckedChanged, AddressOf FieldChanged
        m_Initializing = False

    End Sub
    ''' <summary>
    ''' Copies the model into the controls. The non-text properties are converted to text
    ''' implicitly.
    ''' </summary>
    Public Sub RefreshLocalEntries()

        ToolTip1.SetToolTip(Me.lbTask, M_Item.GetTooltip())

        txAlias.Text = M_Item.NameAlias
        txMqHostName.Text = M_Item.PropertiesEMS.EMSServer
        txMqPort.Text = M_Item.PropertiesEMS.EMSPort
        txMqUser.Text = M_Item.PropertiesEMS.EMSUsername
        txMqPassword.Text = M_Item.PropertiesEMS.EMSPassword
        txEmsPutQueueName.Text = M_Item.PropertiesEMS.EMSPutQueueName
        txEmsGetQueueName.Text = M_Item.PropertiesEMS.EMSGetQueueName
        txReadTimeout.Text = M_Item.PropertiesEMS.EMSReadTimeout
        cxUseMsgExpiry.Checked = M_Item.PropertiesEMS.UseMsgExpiry
        txMsgExpiry.Text = M_Item.PropertiesEMS.EMSMsgExpiry
        cxUseCorrelationId.Checked = M_Item.PropertiesEMS.UseCorrelationID
        ' Both combos hold two entries, so the stored indexes map as follows: persistence 0 is Non
        ' Persistent and 1 is Persistent; format 0 is Map Message and 1 is Text Message. Any value
        ' other than -1, 0 or 1 makes the SelectedIndex assignment throw.
        cbPersistence.SelectedIndex = M_Item.PropertiesEMS.EMSMsgPersistence
        cbMsgFormat.SelectedIndex = M_Item.PropertiesEMS.EMSMsgFormat
        ' Setting Checked fires cbGetMessage_CheckedChanged. That enables or disables the
        ' receive-queue name field to match the stored flag.
        cbGetQueueEnabled.Checked = M_Item.PropertiesEMS.EMSGetQueueEnabled
        cbMsgTracing.Checked = M_Item.PropertiesEMS.EMSMsgTracing

    End Sub
    Public Sub SaveValues()
        SaveValues(M_Item, False)
    End Sub
    ''' <summary>
    ''' Copies the controls into Item in a fixed order. The expiry text is read with Val, so empty
    ''' or non-numeric text saves 0. If one assignment throws, the fields after it keep their old
    ''' values and the exception is shown in a dialog.
    ''' </summary>
    Public Sub SaveValues(ByRef Item As MessageProviderProperties, ByVal Initialize As Boolean)
        Try

            If Item IsNot Null Then
                Item.NameAlias = txAlias.Text
                ' The alias is stored on both the outer item and its EMS properties, so the two
                ' always match after a save.
                Item.PropertiesEMS.NameAlias = txAlias.Text
                Item.PropertiesEMS.EMSServer = txMqHostName.Text
                Item.PropertiesEMS.EMSPort = txMqPort.Text
                Item.PropertiesEMS.EMSUsername = txMqUser.Text
                Item.PropertiesEMS.EMSPassword = txMqPassword.Text
                Item.PropertiesEMS.EMSPutQueueName = txEmsPutQueueName.Text
                Item.PropertiesEMS.EMSGetQueueName = txEmsGetQueueName.Text
                Item.PropertiesEMS.EMSReadTimeout = txReadTimeout.Text
                Item.PropertiesEMS.UseMsgExpiry = cxUseMsgExpiry.Checked
                Item.PropertiesEMS.EMSMsgExpiry = CInt(Val(txMsgExpiry.Text))
                Item.PropertiesEMS.UseCorrelationID = cxUseCorrelationId.Checked
                Item.PropertiesEMS.EMSMsgPersistence = cbPersistence.SelectedIndex
                Item.PropertiesEMS.EMSMsgFormat = cbMsgFormat.SelectedIndex
                Item.PropertiesEMS.EMSGetQueueEnabled = cbGetQueueEnabled.Checked
                Item.PropertiesEMS.EMSMsgTracing = cbMsgTracing.Checked

                ToolTip1.SetToolTip(Me.lbTask, M_Item.GetTooltip())
            End If

        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a one-pixel dark grey line along the bottom edge, which separates stacked panels
    ''' visually.
    ''' </summary>
    Private Sub MPItemMQ_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        g.DrawLine(Pens.DarkGray, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

    ''' <summary>
    ''' Without a full repaint on resize, the previous bottom line would stay visible at the old
    ''' height.
    ''' </summary>
    Private Sub AAFElement_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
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
    ''' Walks the control tree recursively through Panel, GroupBox and UserControl containers.
    ''' Text-entry controls get the shared context menu on Enter, and they and checkboxes report
    ''' edits through FieldChanged; labels and buttons are skipped. Calling this twice would
    ''' subscribe every handler twice, which is why the constructor calls it only once.
    ''' </summary>
    Private Sub SetPanelEventHandlers(ByRef Pane As Object)
        Try
            For Each ctl As Control In Pane.Controls

                If TypeOf (ctl) Is TextBox Then
                    AddHandler CType(ctl, TextBox).Enter, AddressOf SetContextMenu
                    AddHandler CType(ctl, TextBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf (ctl) Is ComboBox Then
                    AddHandler CType(ctl, ComboBox).Enter, AddressOf SetContextMenu
                    AddHandler CType(ctl, ComboBox).TextChanged, AddressOf FieldChanged
                ElseIf TypeOf (ctl) Is CheckBox Then
                    AddHandler CType(ctl, CheckBox).CheckedChanged, AddressOf FieldChanged
                ElseIf TypeOf (ctl) Is Panel Or TypeOf (ctl) Is UserControl Or TypeOf (ctl) Is GroupBox Then
                    SetPanelEventHandlers(ctl)
                End If

            Next
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The menu is assigned on focus rather than up front, so a menu swapped in by SetMenu reaches
    ''' each field the next time that field is entered.
    ''' </summary>
    Private Sub SetContextMenu(ByVal sender As Object, ByVal e As EventArgs)
        Try

            m_ActiveTextControl = sender
            sender.contextMenu = CustomContextMenu
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FieldChanged(ByVal sender As Object, ByVal e As EventArgs)
        If m_Initializing = False Then
            RaiseEvent ItemChanged()
        End If
    End Sub

    ''' <summary>
    ''' Recurses into submenus and attaches CustomTextControlHandler only to leaf items, so parent
    ''' items that just open a submenu do nothing when clicked.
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
    ''' Replaces the built-in edit menu with the caller's menu. Each leaf item of that menu then
    ''' inserts its "$"-prefixed Tag into the focused field.
    ''' </summary>
    Public Sub SetMenu(ByRef CustomMenu As ContextMenu)
        Try

            CustomContextMenu = CustomMenu
            SetEventHandler(CustomContextMenu.MenuItems)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The edit handlers below call members on m_ActiveTextControl late-bound. A ComboBox has no
    ''' Cut, Copy or Undo, so on a combo those calls throw and the exception is swallowed.
    ''' </summary>
    Private Sub TextCut(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.Cut()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextCopy(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.Copy()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextPaste(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            PasteText(m_ActiveTextControl, Clipboard.GetText, False)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextDelete(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.SelectedText = ""
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextUndo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.Undo()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextRedo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.Undo()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextSelectAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            m_ActiveTextControl.SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the default menu in this order: Undo, Redo, Cut, Copy, Paste, Delete, Select All,
    ''' then the two placeholder items, with "-" entries rendered as separators. The placeholder
    ''' items are wired to FieldAddCF through their constructor.
    ''' </summary>
    Private Function InitializeCustomContextMenu()
        Try
            Dim CMCut As New MenuItem("Cut")
            Dim CMCopy As New MenuItem("Copy")
            Dim CMPaste As New MenuItem("Paste")
            Dim CMDelete As New MenuItem("Delete")
            Dim CMSelectAll As New MenuItem("Select All")

            Dim CMUndo As New MenuItem("Undo")
            Dim CMRedo As New MenuItem("Redo")
            Dim CMSpacer As New MenuItem("-")
            Dim CMSpacer2 As New MenuItem("-")
            Dim CMSpacer3 As New MenuItem("-")
            Dim CMSpacer4 As New MenuItem("-")

            CustomContextMenu.MenuItems.Add(CMUndo)
            CustomContextMenu.MenuItems.Add(CMRedo)
            CustomContextMenu.MenuItems.Add(CMSpacer)

            CustomContextMenu.MenuItems.Add(CMCut)
            CustomContextMenu.MenuItems.Add(CMCopy)
            CustomContextMenu.MenuItems.Add(CMPaste)
            CustomContextMenu.MenuItems.Add(CMDelete)

            CustomContextMenu.MenuItems.Add(CMSpacer2)
            CustomContextMenu.MenuItems.Add(CMSelectAll)

            Dim cmEnvVar As New MenuItem("Env(VARNAME)", AddressOf FieldAddCF)
            Dim cmGlobalVar As New MenuItem("Global(VARNAME)", AddressOf FieldAddCF)

            cmEnvVar.Tag = "$fn:Env(VARNAME)$"
            cmGlobalVar.Tag = "$fn:Global(VARNAME)$"

            CustomContextMenu.MenuItems.Add(CMSpacer3)

            CustomContextMenu.MenuItems.Add(cmEnvVar)
            CustomContextMenu.MenuItems.Add(cmGlobalVar)

            AddHandler CMUndo.Click, AddressOf TextUndo
            AddHandler CMRedo.Click, AddressOf TextRedo
            AddHandler CMCut.Click, AddressOf TextCut
            AddHandler CMCopy.Click, AddressOf TextCopy
            AddHandler CMPaste.Click, AddressOf TextPaste
            AddHandler CMDelete.Click, AddressOf TextDelete
            AddHandler CMSelectAll.Click, AddressOf TextSelectAll
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Used only for menus supplied through SetMenu. The clicked item's Tag is pasted verbatim; for
    ''' example, a Tag of "$fn:Env(PATH)$" inserts exactly that text.
    ''' </summary>
    Private Sub CustomTextControlHandler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim ControlFunction As String = ""

            Try
                If TypeOf (sender) Is MenuItem Then
                    ' Tag is read late-bound. A non-string Tag throws at StartsWith, and the inner
                    ' handler reports it in a message box.
                    If sender.Tag IsNot Null = True AndAlso sender.Tag.StartsWith("$") = True Then
                        ControlFunction = sender.Tag
                    End If
                End If

                ' Items without a "$" Tag fall through to here and insert nothing.
                If ControlFunction.Length = 0 Then Exit Sub

                PasteText(m_ActiveTextControl, ControlFunction, False)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Builds a placeholder from the clicked item's caption. For the two known captions, matched
    ''' case-insensitively, the user is prompted for a variable name; typing PATH for the
    ''' environment item gives "$fn:Env(PATH)$". An empty answer still inserts "$fn:Env()$".
    ''' </summary>
    Private Sub FieldAddCF(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim Variable As String = "$fn:" & sender.text & "$"

            If sender.text.tolower = "env(varname)" Then
                Dim EnvVarName = InputBox("Please enter the name of the Windows Environment variable", "Windows Environment Variable")
                Variable = "$fn:Env(" & EnvVarName & ")$"
            ElseIf sender.text.tolower = "global(varname)" Then
                'Global Function
                Dim GlobalVarName = InputBox("Please enter the name of the Global variable", "Global Variable")
                Variable = "$fn:Global(" & GlobalVarName & ")$"
            End If

            PasteText(m_ActiveTextControl, Variable, False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Prefixes the alias; an alias of Orders yields "MQ Policy Alias: Orders".
    ''' </summary>
    Public Function GetDisplayName() As String
        Dim WmqAlias As String = "MQ Policy Alias: " & txAlias.Text
        Return WmqAlias
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' SaveValues must run first because SaveProject serialises M_Item, not the controls.
        ' Without it, the file would hold the values from before the user's edits.
        SaveValues()
        SaveProject()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        LoadProject()
    End Sub
    ''' <summary>
    ''' An empty ProjectLocation opens a file dialog; otherwise the given path is read directly.
    ''' Cancelling the dialog leaves everything unchanged.
    ''' </summary>
    Public Sub LoadProject(Optional ByVal ProjectLocation As String = "")
        Try
            Dim IsLoading As Boolean = False
            Dim FileSelected As Boolean = False

            Dim FileLocation As String

            If ProjectLocation.Length = 0 Then
                Dim Directory As String = ""
                Dim ofDialog As OpenFileDialog

                While 1 = 1
                    ofDialog = New OpenFileDialog

                    With ofDialog
                        If Directory.Length > 0 Then
                            .InitialDirectory = Directory
                        End If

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

                        If .ShowDialog() = DialogResult.OK Then
                            ' ValidateNames is False, so a name without an extension, such as
                            ' Exports, can come back from the dialog. Such a name is treated as a
                            ' folder and the dialog reopens there, which is why this runs in a
                            ' loop.
                            If Path.GetExtension(.FileName).Length = 0 Then
                                Directory = .FileName & "\"
                            Else
                                Exit While
                            End If
                        Else
                            Exit Sub
                        End If
                    End With

                End While

                FileLocation = ofDialog.FileName
                ofDialog = Nothing
            Else
                FileLocation = ProjectLocation
            End If

            Dim NewMPProps As MessageProviderProperties
            Dim fStream As IO.Stream
            Try
                fStream = New IO.FileStream(FileLocation, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)

                NewMPProps = New MessageProviderProperties
                NewMPProps = m_MPSerializer.Deserialize(fStream)
                ' Only settings exported from an EMS panel are accepted; any other provider type
                ' is rejected with a message and M_Item is left untouched.
                If NewMPProps.ProviderType = MessageProviderProperties.MessageProviderPropertyType.EMS Then
                    ' The loaded object's ID and alias are overwritten with the current item's
                    ' before Clone is called with M_Item. This means the file's own ID and alias
                    ' never pass through the loaded object. The controls are then reloaded from
                    ' M_Item.
                    NewMPProps.ID = M_Item.ID
                    NewMPProps.NameAlias = M_Item.NameAlias
                    NewMPProps.Clone(M_Item)
                    RefreshLocalEntries()
                Else
                    MsgBox("The selected Message Provider is not a Ems Message Provider type", MsgBoxStyle.Information)
                End If
            Catch ex As Exception

                ShowExceptionDialog(ex.Message)

            Finally
                ' If opening the file failed, fStream is still Nothing, and closing is skipped.
                If fStream IsNot Null Then
                    fStream.Close()
                End If

            End Try
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a target file, confirms before replacing an existing one, then writes M_Item as
    ''' XML. Cancelling either the dialog or the confirmation returns without writing anything.
    ''' </summary>
    Public Function SaveProject() As Boolean
        Dim FileLocation As String = ""
        Dim RetVal As Boolean = False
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

                If .ShowDialog() = DialogResult.OK Then
                    FileLocation = .FileName
                    If Path.GetExtension(.FileName).ToLower <> ".xml" Then
                        .FileName += ".xml"
                    End If

                    If FileExists(FileLocation) Then
                        Dim res As MsgBoxResult = MsgBox("This folder already contains a file named " & Path.GetFileName(FileLocation) & "." & vbCrLf & vbCrLf & "Would you like to replace the existing file?", MsgBoxStyle.OkCancel, "Confirm File Replace")

                        If res = MsgBoxResult.Cancel Then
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
            ' Only a name with no extension gets ".xml" appended, so "settings" becomes
            ' "settings.xml". A name such as "settings.txt" is kept as it is.
            If Path.GetExtension(FileLocation).Length = 0 Then
                FileLocation = FileLocation & ".xml"
            End If
            Dim xmlFileLocation As String = FileLocation
            Dim Saved As Boolean = False
            Dim fs As IO.Stream = Nothing

            Try
                ' Any existing file is removed before a new one is created. FileShare.None keeps
                ' other processes out while the serialiser writes.
                FileDelete(xmlFileLocation)
                fs = New IO.FileStream(xmlFileLocation, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
                m_MPSerializer.Serialize(fs, M_Item)
                Saved = True
                MsgBox("Settings successfully saved to " & xmlFileLocation, MsgBoxStyle.Information)
            Catch ex As Exception
                ShowExceptionDialog(ex.Message)
            Finally
                If fs IsNot Null Then fs.Close()
            End Try
            RetVal = Saved

        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try

        Return RetVal
    End Function

    Private Sub btnCopytoClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopytoClipboard.Click
        ' Puts a reference token on the clipboard, so an alias of Orders copies "Ems::Orders".
        Clipboard.SetText("Ems::" & txAlias.Text)
    End Sub

    ''' <summary>
    ''' Keeps the receive-queue name editable only while receiving is enabled. This handler is wired
    ''' by its Handles clause, so it also fires during InitializeComponent and RefreshLocalEntries.
    ''' At those times the m_Initializing test suppresses ItemChanged.
    ''' </summary>
    Private Sub cbGetMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGetQueueEnabled.CheckedChanged
        txEmsGetQueueName.Enabled = cbGetQueueEnabled.Checked
        If m_Initializing = False Then
            RaiseEvent ItemChanged()
        End If
    End Sub

End Class

Imports System.Security.Cryptography.X509Certificates
Imports GarroTro
Imports MeltaNex
Imports RenbeTor

''' <summary>
''' A Windows Forms user control for one server listener. UpdateSettings copies a
''' ServerListenerSettings into the controls while M_Initializing is set. The change handlers then
''' raise ItemChanged for user edits and call BuildURI to rebuild the address. The host reads values
''' back through the GetPanelSettings functions and X509.
''' </summary>
Public Class ServerListenerSettingsPanel


    Private Null As System.DBNull


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Creates the designer controls, then moves the three transport panels into PanelTop and docks
    ''' everything to fill. If DisableEdit on the JMS provider throws, the constructor returns
    ''' straight after InitializeComponent, so none of the docking below and no default radio choice
    ''' is applied.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        Try
            'Try instantiating the panels
            MpSimulatorJMS1.DisableEdit()

        Catch
            Return
        End Try


        'Change the MessageProvider Parent and visible property to false.  You will only want to show it when you need it.
        '(It's currently on top of everything).  Add any initialization after the InitializeComponent() call
        PanelTop.Dock = DockStyle.Fill
        PanelServer.Dock = DockStyle.Fill

        ' PanelJMS, PanelMQ and PanelHTTP all get PanelTop as parent and all fill it, so they
        ' share the same area.
        PanelJMS.Parent = PanelTop
        PanelJMS.Dock = DockStyle.Fill

        ' This takes MpSimulatorJMS1 out of GroupBox2, where the designer placed it, and puts it
        ' in PanelJMS; MpSimulatorMQ1 is moved the same way below.
        MpSimulatorJMS1.Parent = PanelJMS
        MpSimulatorJMS1.Dock = DockStyle.Fill


        PanelMQ.Parent = PanelTop
        PanelMQ.Dock = DockStyle.Fill

        MpSimulatorMQ1.Parent = PanelMQ
        MpSimulatorMQ1.Dock = DockStyle.Fill


        PanelHTTP.Parent = PanelTop
        PanelHTTP.Dock = DockStyle.Fill


        'Set the default to the HTTP tab -- don't do this here.  Do this in the override to the 
        'add server listener method if the settings is new.  If ther setting is old, then you will want to 
        'set the active tab to the corresponding message provider proper TAB (http, mq, jms).


        'Set the active tab for each corresponing listener type.
        tabPolicyType.Dock = DockStyle.Fill


        ' Checking rbHTTP runs rbHTTP_CheckedChanged while M_Initializing is False, which selects
        ' the HTTP tab and builds txURI from empty fields. An empty protocol, IP and port give
        ' "://:/". No host can have attached to ItemChanged yet, so the events raised here reach
        ' nobody.
        rbHTTP.Checked = True
    End Sub

    ''' <summary>
    ''' Does the same setup as the parameterless constructor, in the same order.
    ''' </summary>
    Public Sub New(ByVal ActiveLicense As MeltaNex.ComponentLicenseSimulator)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        Try
            'Try instantiating the panels
            MpSimulatorJMS1.DisableEdit()

        Catch
            Return
        End Try


        'Change the MessageProvider Parent and visible property to false.  You will only want to show it when you need it.
        '(It's currently on top of everything).  Add any initialization after the InitializeComponent() call
        PanelTop.Dock = DockStyle.Fill
        PanelServer.Dock = DockStyle.Fill

        PanelJMS.Parent = PanelTop
        PanelJMS.Dock = DockStyle.Fill

        MpSimulatorJMS1.Parent = PanelJMS
        MpSimulatorJMS1.Dock = DockStyle.Fill

        PanelMQ.Parent = PanelTop
        PanelMQ.Dock = DockStyle.Fill

        MpSimulatorMQ1.Parent = PanelMQ
        MpSimulatorMQ1.Dock = DockStyle.Fill


        PanelHTTP.Parent = PanelTop
        PanelHTTP.Dock = DockStyle.Fill


        'Set the default to the HTTP tab -- don't do this here.  Do this in the override to the 
        'add server listener method if the settings is new.  If ther setting is old, then you will want to 
        'set the active tab to the corresponding message provider proper TAB (http, mq, jms).


        'Set the active tab for each corresponing listener type.
        tabPolicyType.Dock = DockStyle.Fill
        rbHTTP.Checked = True
    End Sub

#End Region

    ''' <summary>
    ''' True only while UpdateSettings writes stored values into the controls. The change handlers,
    ''' BuildURI and UpdateTab return early while it is set, so a load neither rebuilds nor
    ''' overwrites the stored URI.
    ''' </summary>
    Dim M_Initializing As Boolean
    ''' <summary>
    ''' Raw certificate bytes from the resources. They are set when an HTTPS listener is loaded or a
    ''' key pair is chosen, and callers read the field directly.
    ''' </summary>
    Public X509 As Byte()

    ''' <summary>
    ''' Carries no arguments, so a handler must read the current values back through this panel's
    ''' members.
    ''' </summary>
    Public Event ItemChanged()


    Public Sub DisableMessageProviders()
    End Sub

    ''' <summary>
    ''' Order matters here: BuildURI is called while M_Initializing is True, so it returns at once,
    ''' and txURI then takes the stored SimulatorURI instead of a rebuilt one. Any exception raised
    ''' in the Try block, including the one for an unknown type, is caught inside, so callers never
    ''' see it. M_Initializing is cleared afterwards either way.
    ''' </summary>
    Public Sub UpdateSettings(ByRef Settings As RenbeTor.ServerListenerSettings)
        'Set values from the settings parameter into the UI.
        Try
            M_Initializing = True

            txPort.Text = Settings.Port
            txName.Text = Settings.Name
            cbIP.Text = Settings.IP
            BuildURI()
            txURI.Text = Settings.SimulatorURI
            ' Both stay disabled after a load, because nothing in this class enables them again.
            btnTestPort.Enabled = False
            cbSSLX509Auth.Enabled = False


            'Check to determine which type of Server Listener to load (these have their own
            'unique settings that are not relative to the other panels).


            If Settings.ListenerType = ServerListenerSettings.ServerListenerSettingsType.HTTP Then
                rbJMS.Checked = False
                MpSimulatorJMS1.DisableEdit()

                ' The radio handlers return early while M_Initializing is set, so checking a button
                ' here raises no ItemChanged during a load and txURI stays as it is. The tab is
                ' selected once the load is done.
                rbHTTP.Checked = True
                rbMQ.Checked = False

                cbProtocol.Text = Settings.Protocol
                cbProtocol.Enabled = False

                ' The comparison is case-sensitive, so a stored protocol of "https" skips the SSL
                ' loading.
                If cbProtocol.Text = "HTTPS" Then
                    'Load the server listener X509 cert.
                    cbSSLX509Auth.Checked = Settings.SSLX509Authentication
                    txCertHash.Text = My.Resources.Certificate
                    X509 = My.Resources.X509Certificate2

                Else
                End If

            ElseIf Settings.ListenerType = ServerListenerSettings.ServerListenerSettingsType.JMS Then
                rbJMS.Checked = True
                rbMQ.Checked = False
                rbHTTP.Checked = False

                MpSimulatorMQ1.DisableEdit()

                MpSimulatorJMS1.EnableEdit()

                MpSimulatorJMS1.LoadSettings(Settings.JmsSettings)

            ElseIf Settings.ListenerType = ServerListenerSettings.ServerListenerSettingsType.MQSeries Then
                rbJMS.Checked = False
                rbMQ.Checked = True
                rbHTTP.Checked = False

                MpSimulatorJMS1.DisableEdit()

                MpSimulatorMQ1.EnableEdit()

                MpSimulatorMQ1.LoadSettings(Settings.MqSeriesSettings)

            Else
                ' The Catch below takes this exception. Port, name, IP and URI are already filled
                ' by then, but no transport settings come from Settings.
                Throw New System.Exception("Error, unrecognized server listener settings type detected.  Settings could not be loaded in the User Interface.")

            End If


        Catch ex As Exception
        End Try

        M_Initializing = False
        UpdateTab()
    End Sub

    ''' <summary>
    ''' Returns whatever the MQ provider control currently holds, whichever transport radio button
    ''' is checked.
    ''' </summary>
    Public Function GetPanelSettingsMQ() As MessageProviderPropertiesMQ
        Return MpSimulatorMQ1.GetPanelSettings
    End Function

    Public Function GetPanelSettingsJMS() As MessageProviderPropertiesJMS
        Return MpSimulatorJMS1.GetPanelSettings
    End Function

    ''' <summary>
    ''' Tests HTTP, then MQ, then JMS, so HTTP wins if more than one is checked, and HTTP is also
    ''' returned when none is.
    ''' </summary>
    Public Function GetPanelSettingsListenerType() As ServerListenerSettings.ServerListenerSettingsType
        'Ordinal of 0 = "HTTP"
        'Ordinal of 1 = "MQ"
        'Ordinal of 2 = "JMS"

        If rbHTTP.Checked Then
            Return ServerListenerSettings.ServerListenerSettingsType.HTTP

        ElseIf rbMQ.Checked Then
            Return ServerListenerSettings.ServerListenerSettingsType.MQSeries

        ElseIf rbJMS.Checked Then
            Return ServerListenerSettings.ServerListenerSettingsType.JMS

        Else
            Return ServerListenerSettings.ServerListenerSettingsType.HTTP    'explicitly setting it to the first item in the collection so that the procedure will always return a value.

        End If

    End Function

    Public Sub CommitSettings()
        'Save settings to the object specified (done by the presenter)
        'The presenter will implement the code to add or remove listeners.
    End Sub

    ''' <summary>
    ''' Only notifies the host. Calling BuildURI here would write txURI again from inside its own
    ''' change event.
    ''' </summary>
    Private Sub txURI_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txURI.TextChanged
        If M_Initializing Then Return

        RaiseEvent ItemChanged()

    End Sub

    ''' <summary>
    ''' A user edit raises ItemChanged twice: once here, then again through txURI_TextChanged when
    ''' BuildURI changes the URI text.
    ''' </summary>
    Private Sub cbIP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbIP.TextChanged
        If M_Initializing Then Return

        RaiseEvent ItemChanged()
        BuildURI()

    End Sub

    Private Sub txPort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort.TextChanged
        If M_Initializing Then Return

        RaiseEvent ItemChanged()
        BuildURI()

    End Sub

    Private Sub txName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txName.KeyDown

        If M_Initializing Then Return


    End Sub

    ''' <summary>
    ''' The name is not part of the URI, so this only notifies the host.
    ''' </summary>
    Private Sub txName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txName.TextChanged
        If M_Initializing Then Return
        RaiseEvent ItemChanged()
    End Sub

    Private Sub BuildURI()
        'recursive assignment problem because BuildURI is inside item changed event handler.
        If M_Initializing Then Return

        If rbHTTP.Checked Then
            txURI.Text = cbProtocol.Text.ToLower & "://" & cbIP.Text & ":" & txPort.Text & "/"

        ElseIf rbMQ.Checked Then
            ' Takes its values from the MQ provider's own IP and port fields, not cbIP or txPort.
            ' MpSimulator_ItemChanged calls BuildURI, so edits there show up in txURI.
            txURI.Text = "mqs://" & MpSimulatorMQ1.txQMIP.Text & ":" & MpSimulatorMQ1.txQMPort.Text & "/"

        ElseIf rbJMS.Checked Then
            txURI.Text = "net.tcp://" & cbIP.Text & ":" & txPort.Text & "/"

        Else
            'Do nothing...
            'This should never happen.

        End If


    End Sub

    Private Sub btnTestPort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTestPort.Click

    End Sub

    ''' <summary>
    ''' The certificate bytes are first parsed into an X509Certificate2. If that constructor throws,
    ''' X509 and txCertHash are left as they were.
    ''' </summary>
    Private Sub btnSelectKeyPair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectKeyPair.Click

        Try
            Dim X509CertificateObj As X509Certificate2

            X509CertificateObj = New X509Certificate2(My.Resources.X509Certificate2)

            X509 = My.Resources.X509Certificate2

            Dim I As Integer
            Dim SB As System.Text.StringBuilder
            Dim Buffer() As Byte


            Buffer = X509

            SB = New System.Text.StringBuilder


            For I = 0 To Buffer.Length - 1
                SB.Append(Buffer(I))
                SB.Append(":")
            Next

            'Set the cert hash text
            txCertHash.Text = My.Resources.Certificate

        Catch
        End Try

        ' This runs after the Try block, so the host is told of a change even when loading the key
        ' pair failed.
        RaiseEvent ItemChanged()

    End Sub


    ''' <summary>
    ''' Handles only SelectedIndexChanged, so text typed into the combo that matches no list item
    ''' neither notifies the host nor rebuilds the URI.
    ''' </summary>
    Private Sub cbProtocol_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProtocol.SelectedIndexChanged
        If M_Initializing Then Return

        RaiseEvent ItemChanged()

        BuildURI()
    End Sub

    Private Sub txCertHash_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If M_Initializing Then Return

        RaiseEvent ItemChanged()
    End Sub

    Private Sub cbSSLX509Auth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If M_Initializing Then Return

        RaiseEvent ItemChanged()
    End Sub

    ''' <summary>
    ''' Each radio button acts only when it becomes checked and returns when it is unchecked. A
    ''' switch between transports therefore runs UpdateTab, BuildURI and ItemChanged once, from the
    ''' newly checked button.
    ''' </summary>
    Private Sub rbHTTP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHTTP.CheckedChanged
        If rbHTTP.Checked AndAlso Not M_Initializing Then

            UpdateTab()
            BuildURI()

            RaiseEvent ItemChanged()

        Else
            Return

        End If

    End Sub

    Private Sub rbMQ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMQ.CheckedChanged
        If rbMQ.Checked AndAlso Not M_Initializing Then

            UpdateTab()
            BuildURI()

            RaiseEvent ItemChanged()

        Else
            Return

        End If


    End Sub

    Private Sub rbJMS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbJMS.CheckedChanged
        If rbJMS.Checked AndAlso Not M_Initializing Then

            UpdateTab()
            BuildURI()

            RaiseEvent ItemChanged()


        Else
            Return

        End If

    End Sub

    ''' <summary>
    ''' Passes the listener-type enum as the index into tabPolicyType.Tabs, so each enum value's
    ''' number must match its tab's position. Any state other than JMS or MQ checked, including
    ''' none, selects the HTTP tab.
    ''' </summary>
    Private Sub UpdateTab()
        If M_Initializing Then Return

        If rbJMS.Checked Then

            tabPolicyType.SelectedTab = tabPolicyType.Tabs.Item(RenbeTor.ServerListenerSettings.ServerListenerSettingsType.JMS)

            If MpSimulatorMQ1 Is Nothing Then Return


        ElseIf rbMQ.Checked Then

            tabPolicyType.SelectedTab = tabPolicyType.Tabs.Item(RenbeTor.ServerListenerSettings.ServerListenerSettingsType.MQSeries)

            If MpSimulatorMQ1 Is Nothing Then Return


        Else 'This must be the HTTP tab since all other local values in the server listener are names for UI controls.

            tabPolicyType.SelectedTab = tabPolicyType.Tabs.Item(ServerListenerSettings.ServerListenerSettingsType.HTTP)

        End If
    End Sub

    ''' <summary>
    ''' Passes edits from either message-provider control on as this panel's ItemChanged, except
    ''' while a load is in progress.
    ''' </summary>
    Private Sub MpSimulator_ItemChanged() Handles MpSimulatorJMS1.ItemChanged, MpSimulatorMQ1.ItemChanged
        If M_Initializing Then Return

        RaiseEvent ItemChanged()
        BuildURI()
    End Sub
End Class

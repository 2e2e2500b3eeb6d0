Option Strict Off
Option Explicit On
''' <summary>
''' Shows the live state of one simulated listener. Initialize stores the RuntimeServer and results,
''' then sets up the transport tab strip, the WSDL link and the statistics source, in that order.
''' Timer1, enabled at design time with a 1000 ms interval, then polls the server status and the
''' statistics object each second to update the icons and the status strip. The expand and collapse
''' icons switch the panel between the height captured in Initialize and a height just below
''' ListenerTree. Until Initialize runs, m_RuntimeServer is Nothing and each tick does nothing.
''' </summary>
Public Class RuntimeServerPanel
    Private Shared [Null] As System.DBNull
    Private m_Stats As SimulationStatistics
    Private m_RuntimeServer As RuntimeServer
    Private m_Results As TestResults

    Private m_PreviousHits As Integer
    Private m_Animation As Boolean
    Private m_IPList As ArrayList

    ''' <summary>
    ''' The panel height captured in Initialize; IconExpand_Click restores it.
    ''' </summary>
    Private M_ExpandedHeight As Integer

    ''' <summary>
    ''' Initialize's parameter of the same name hides this field, so it is assigned through Me.
    ''' </summary>
    Public ListenerPath As String
    Public Event OfflineEvent(ByVal URI As String)
    Public Event OnlineEvent(ByVal URI As String)
    ''' <summary>
    ''' Raised with Nothing when the panel collapses.
    ''' </summary>
    Public Event ViewTransaction(ByVal Test As TestResult)

    ''' <summary>
    ''' Only the references to RServer and Results are kept. Initialize must run before expanding,
    ''' collapsing or any tree update, because those calls use m_RuntimeServer without a null check.
    ''' </summary>
    Public Sub Initialize(ByVal Name As String, ByVal ListenerPath As String, ByRef RServer As RuntimeServer, ByRef Results As TestResults, ByVal bIsWSDL As Boolean)
        ' Set panel variables
        m_RuntimeServer = RServer
        m_Results = Results
        Me.ListenerPath = ListenerPath

        IconCollapse.Visible = True
        ' The panel starts expanded, so its current height (249 from the designer unless resized)
        ' becomes the expanded height, and IconCollapse is shown to match.
        M_ExpandedHeight = Me.Height

        lbName.Text = " " & Name
        lbName.Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)

        BuildMessageProviders() ' create policies per message provider
        UpdateListenerTree()
        ' update the panel information
        UpdateSource(RServer.Statistics)

    End Sub


    ''' <summary>
    ''' Returns the RuntimeServer object itself, which UpdateListenerTree attaches to the WSDL link
    ''' as its link data.
    ''' </summary>
    Public ReadOnly Property ID() As Object
        Get
            Return Me.m_RuntimeServer
        End Get
    End Property

    Public Sub UpdateListenerTree()
        Dim ServerID As Object
        Dim PolicyName As String, WSDLAlias As String
        Dim bDefaultSchema As Boolean, bOpenAllSchemas As Boolean

        BuildURI()

        ' For an invalid server, the tree, the link and the transport configuration are left as
        ' they were.
        If Me.m_RuntimeServer.IsValid Then

            PolicyName = Me.m_RuntimeServer.ListenerPolicy.Name
            WSDLAlias = Me.m_RuntimeServer.WSDLAlias
            bDefaultSchema = Me.m_RuntimeServer.ListenerPolicy.DefaultSchema
            bOpenAllSchemas = Me.m_RuntimeServer.ListenerPolicy.OpenAllSchemas
            ServerID = Me.ID
            ListenerTree.Visible = False

            Me.ListenerTree.Nodes.Clear()
            Me.ListenerTree.BackColor = Color.Yellow

            linkWSDL.Links.Clear()
            ' The link covers the whole current text (the URI from BuildURI) and carries the server
            ' object as its data.
            linkWSDL.Links.Add(0, linkWSDL.Text.Length, ServerID)
            linkWSDL.Visible = True
            pbCopyClipboard.Visible = True
            ' While NewOperations is True, Timer1_Tick skips every refresh.
            NewOperations = True

            Dim DetailPage As TabPage, DetailPolicy() As TabPage, DetailXraysList() As ListBox
            Dim sDetailPolicy As String, Index As Integer = 0
            Dim PolicyType As String
            Dim Min_PolicyType As String
            PolicyType = Me.m_RuntimeServer.ListenerPolicy.TransportMessageProvider.ProtocolName
            Min_PolicyType = Me.m_RuntimeServer.ListenerPolicy.TransportMessageProvider.ProtocolVersion
            sDetailPolicy = PolicyType

            ' With Index at 0, each array ends up with one element.
            ReDim Preserve DetailPolicy(Index)
            ReDim Preserve DetailXraysList(Index)
            ' Runs after the policy values above have been read.
            Me.m_RuntimeServer.ApplyTransportConfiguration()
            NewOperations = False
        End If

    End Sub

    ''' <summary>
    ''' Timer1_Tick reads m_Stats without a null check, so this must be called before the timer
    ''' reaches the counter labels.
    ''' </summary>
    Public Sub UpdateSource(ByRef Stats As SimulationStatistics)
        Me.m_Stats = Stats
    End Sub

    ''' <summary>
    ''' Status 2 swaps PBActive and PBActive2 on each tick to make the icon blink; for example,
    ''' ticks one, two and three show PBActive, PBActive2, then PBActive. Status -1 shows the
    ''' server's ErrorMessage in dark red, 1 shows "Initializing...", and any other value shows only
    ''' the idle icon.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim EngineStatus As Integer
        Dim EngineStatusMessage As String

        If Not NewOperations Then
            If Not m_RuntimeServer Is Nothing Then

                EngineStatus = Me.m_RuntimeServer.ListenerStatus

                If EngineStatus = 2 Then
                    PBIdle.Visible = False
                    If PBActive.Visible Then
                        PBActive.Visible = False
                        PBActive2.Visible = True
                    Else
                        PBActive.Visible = True
                        PBActive2.Visible = False
                    End If
                ElseIf EngineStatus = -1 Then
                    EngineStatusMessage = m_RuntimeServer.ErrorMessage
                    lbStatusMessage.ForeColor = Color.DarkRed
                    lbStatusMessage.Text = EngineStatusMessage
                ElseIf EngineStatus = 1 Then
                    lbStatusMessage.Text = "Initializing..."
                Else
                    PBIdle.Visible = True
                    PBActive.Visible = False
                    PBActive2.Visible = False
                End If

                ' The text is compared first, so the font is rebuilt only when a count changes.
                If lbFail.Text <> "Fail: " & m_Stats.NbrOfFailedMessages.ToString Then
                    lbFail.Text = "Fail: " & m_Stats.NbrOfFailedMessages.ToString
                    lbFail.Font = New System.Drawing.Font("Arial", lbFail.Font.Size, FontStyle.Bold)
                End If

                If lbPass.Text <> "Pass: " & m_Stats.NbrOfSucceedMessages.ToString Then
                    lbPass.Text = "Pass: " & m_Stats.NbrOfSucceedMessages.ToString
                    lbPass.Font = New System.Drawing.Font("Arial", lbPass.Font.Size, FontStyle.Bold)
                End If

                ' The format is minimum/average/maximum/total, for example "Req:
                ' 120/300/512/2400".
                lbRequestBytes.Text = "Req: " & m_Stats.MinBytesReceivedOneMessage.ToString & "/" & m_Stats.AvgBytesReceivedOneMessage.ToString & "/" & m_Stats.MaxBytesReceivedOneMessage.ToString & "/" _
                            & m_Stats.TotalBytesReceivedOneMessage.ToString
                lbResponseBytes.Text = "Res: " & m_Stats.MinBytesSentOneMessage.ToString & "/" & m_Stats.AvgBytesSentOneMessage.ToString & "/" & m_Stats.MaxBytesSentOneMessage.ToString & "/" _
                             & m_Stats.TotalBytesSentOneMessage.ToString

            End If

        End If


    End Sub

    Private Sub BuildMessageProviders()
        ' this builds the transport
        tabPolicyType.Visible = True
        ' Show the page of the server's transport
        tabPolicyType.SelectedTab = Choose(m_RuntimeServer.ListenerType + 1, PanelHTTP, PanelMQ, PanelJMS)

    End Sub


    Private Sub BuildURI()
        Dim MessageProvider_Name As String
        linkWSDL.Text = m_RuntimeServer.GetURIList(ListenerPath)(0)
        With m_RuntimeServer.ServerListenerInfo.MqSeriesSettings
            lbMqServer.Text = .MqHostName & ":" & .MqPort : lbMqQueueManager.Text = .MqQueueManagerName : lbMqChannel.Text = .MqChannelName
            lbMqPutQueue.Text = .MqPutQueueName : lbMqGetQueue.Text = .MqGetQueueName
        End With
        With m_RuntimeServer.ServerListenerInfo.JmsSettings
            lbJmsJvm.Text = .JmsJvmPath : lbJmsNaming.Text = .JmsNamingFactoryInitial : lbJmsProviderUri.Text = .JmsNamingProviderUrl
            lbJMSPutQueue.Text = .JmsPutQueueName : lbJmsGetQueue.Text = .JmsGetQueueName
        End With
    End Sub

    Private Sub cbListeners_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BuildURI()
    End Sub

    Private Sub TimerAnimation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAnimation.Tick
    End Sub

    Private Sub linkWSDL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkWSDL.LinkClicked
        ' Only a right click opens the copy menu, placed at the cursor in the link's own
        ' coordinates.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuLink.Show(Me.linkWSDL, Me.linkWSDL.PointToClient(Control.MousePosition))
        End If


    End Sub

    Public Sub VisitLink(ByVal Link As String)
        ' Process.Start opens the link with its default shell handler, and any exception is
        ' swallowed so a bad link has no effect.
        Try
            Process.Start(Link)
        Catch

        End Try

    End Sub

    Private Sub CopyLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyLinkToolStripMenuItem.Click
    End Sub

    Private Sub pbCopyClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCopyClipboard.Click
    End Sub

    Private Sub IconExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IconExpand.Click
        ' Expanding is allowed only for a valid server.
        If m_RuntimeServer.IsValid Then
            ' expand tree
            Me.ListenerTree.Visible = True

            Me.Height = M_ExpandedHeight

            IconCollapse.Visible = True
            IconExpand.Visible = False

        End If

    End Sub
    Private Sub IconCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IconCollapse.Click
        ' collapse tree

        Me.ListenerTree.Visible = False

        RaiseEvent ViewTransaction(Nothing)

        Dim i As Integer

        ' Looks at every child except the two icons and keeps the bottom of ListenerTree or
        ' PanelWSDLLink in i while i is below the panel height.
        For Each o As Object In Me.Controls
            Dim c As Control

            c = CType(o, Control)
            If Not c Is IconCollapse And Not c Is IconExpand Then
                If (c.Name = "ListenerTree" OrElse c.Name = "PanelWSDLLink") AndAlso i < Me.Height Then
                    i = c.Bottom
                End If
            End If
        Next

        ' For example, ListenerTree at y 3 with height 15 has a bottom of 18, so the panel becomes
        ' 19 pixels high.
        Me.Height = Me.ListenerTree.Bottom + 1

        IconCollapse.Visible = False
        IconExpand.Visible = True
    End Sub
End Class

Imports FentaVan.XMLPanelControls
Imports FentaVan.WSDL
Imports RenbeTor.WSDL
Imports FentaVan.WSI
Imports System.Text
Imports FentaVan.Messaging

''' <summary>
''' Panel for one simulated service. Initialize must run before anything else, because it stores the
''' listener path and the runtime server. The address and listener displays that the other methods
''' read are built from those two values.
''' </summary>
Public Class RuntimeServerPanelv2
    Inherits System.Windows.Forms.UserControl

    Private Shared Null As DBNull
    ''' <summary>
    ''' Holds whatever statistics object was last passed to UpdateSource; each call replaces the
    ''' reference.
    ''' </summary>
    Private m_Stats As SimulationStatistics
    Private m_RuntimeServer As RuntimeServer
    Private m_Results As TestResults
    Private m_PreviousHits As Integer

    Private m_Animation As Boolean
    Private m_IPList As ArrayList
    ''' <summary>
    ''' Taken from PanelBottom's height in Initialize (267 from the designer layout) and reapplied
    ''' by IconExpand_Click.
    ''' </summary>
    Private M_ExpandedHeight As Integer
    Private M_UserExpanded As Boolean
    Private m_ListenerLabels As ArrayList
    ''' <summary>
    ''' Key passed to the runtime server when asking for both the message providers and the
    ''' reachable URIs of this service.
    ''' </summary>
    Public ListenerPath As String


    Event OfflineEvent(ByVal URI As String)
    Event OnlineEvent(ByVal URI As String)
    Event ViewTransaction(ByVal Test As TestResult)
    Event TestCaseChanged(ByVal TC As TestCase)

#Region " Designer work "


#End Region

    ''' <summary>
    ''' Assignment order matters here. BuildMessageProviders and BuildURI both call m_RuntimeServer
    ''' with ListenerPath, so both fields are set first. The status, byte and pass/fail labels start
    ''' hidden, and the address panel is hidden when bIsWSDL is False.
    ''' </summary>
    Sub Initialize(ByVal Name As String, ByVal ListenerPath As String, ByRef RServer As RuntimeServer, ByRef Results As TestResults, ByVal bIsWSDL As Boolean)
        Me.ListenerPath = ListenerPath

        SimulatorTestCaseView1.Initialize(RServer)


        ' Captured while the panel is still at full size, so expanding later returns to the
        ' designed height.
        M_ExpandedHeight = PanelBottom.Height
        M_UserExpanded = True

        lbStatusMessage.Visible = False
        lbRequestBytes.Visible = False
        lbResponseBytes.Visible = False
        lbPass.Visible = False
        lbFail.Visible = False
        If Not bIsWSDL Then
            PanelWSDLLink.Visible = False
        Else

        End If

        m_IPList = New ArrayList

        m_Animation = False
        m_RuntimeServer = RServer
        m_Results = Results
        m_PreviousHits = -1
        BuildMessageProviders()
        BuildURI()
        lbName.Text = Name
    End Sub

    ''' <summary>
    ''' Returns the displayed name, so it only identifies the service after Initialize has replaced
    ''' the designer text "Name of service".
    ''' </summary>
    ReadOnly Property ID()
        Get
            Return lbName.Text
        End Get
    End Property

    ''' <summary>
    ''' Only keeps the reference; nothing on the panel is redrawn by this call.
    ''' </summary>
    Sub UpdateSource(ByRef Stats As SimulationStatistics)
        m_Stats = Stats

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

    ''' <summary>
    ''' Shows the listener path, starts a fresh listener label list, then hands each provider
    ''' registered for that path to DefineProvider in index order. With zero providers the loop body
    ''' never runs.
    ''' </summary>
    Private Sub BuildMessageProviders()
        Dim CurrentColor As Drawing.Color
        Dim CurrentProvider As MessageProvider
        Dim MessageProviders As MessageProviders
        Dim X As Integer

        Label3.Text = "Listeners path:"

        txListener.Text = ListenerPath

        ' Build the message server panels
        MessageProviders = m_RuntimeServer.GetMessageProviders(ListenerPath)

        m_ListenerLabels = New ArrayList

        For X = 0 To MessageProviders.Count - 1
            CurrentProvider = MessageProviders.Item(X)

            CurrentColor = Drawing.Color.FromArgb(192 + X, 192 + X, 192 + X)
            DefineProvider(CurrentProvider)
        Next
    End Sub


    ''' <summary>
    ''' Fills the address link from the server's URI list for this listener path, with three
    ''' outcomes. No URIs shows an explanatory sentence, one URI is shown as is, and several are
    ''' joined into one line.
    ''' </summary>
    Private Sub BuildURI()
        Dim URIList As ArrayList
        Dim sb As StringBuilder

        URIList = m_RuntimeServer.GetURIList(ListenerPath)

        sb = New StringBuilder

        If URIList.Count = 0 Then
            linkWSDL.Text = "Using the current operations policy, there are no resources on this service that can be reached"

        ElseIf URIList.Count = 1 Then
            linkWSDL.Text = URIList.Item(0)
        Else
            linkWSDL.Text = ""

            ' Each URI is followed by ", ", so the last two characters are then cut off. For
            ' example, "a" and "b" give "a, b, " and then "a, b".
            For Each URI As String In URIList
                sb.AppendFormat("{0}, ", URI)
            Next
            linkWSDL.Text = sb.ToString
            linkWSDL.Text = linkWSDL.Text.Substring(0, linkWSDL.Text.Length - 2)

        End If
    End Sub

    ''' <summary>
    ''' Acts as a one-shot. When m_Animation is set, the first tick clears it, stops this timer and
    ''' turns the status text red. lastState is Static, so it keeps its value between ticks and
    ''' flips on every tick.
    ''' </summary>
    Private Sub TimerAnimation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAnimation.Tick
        Static lastState As Boolean
        lastState = Not lastState

        If (m_Animation = True) Then
            m_Animation = False
            TimerAnimation.Enabled = False
            lbStatusMessage.ForeColor = Color.Red
        End If

    End Sub
    Private Sub linkWSDL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkWSDL.LinkClicked
        If m_RuntimeServer.GetURIList(ListenerPath).Count = 1 Then
            VisitLink(linkWSDL.Text)
        End If

    End Sub

    ''' <summary>
    ''' UseShellExecute lets the shell pick the program for the text, such as the default browser
    ''' for an http address. The link handler passes the text only when it is a single URI.
    ''' </summary>
    Sub VisitLink(ByVal Link As String)
        Dim psi As Diagnostics.ProcessStartInfo

        psi = New Diagnostics.ProcessStartInfo()

        psi.UseShellExecute = True

        psi.FileName = Link

        Diagnostics.Process.Start(psi)

    End Sub

    ''' <summary>
    ''' Replaces the clipboard contents with the link text as plain text. For links longer than 20
    ''' characters the message keeps only the part from index 20 onward, so a 25-character link
    ''' shows its last 5 characters.
    ''' </summary>
    Private Sub CopyLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ifo As IDataObject
        ifo = Clipboard.GetDataObject()
        Dim ifoBox As DataObject
        Dim sFile As String
        Dim TextString As String
        Dim endBy As Integer
        sFile = linkWSDL.Text
        ifoBox = New DataObject()

        ifoBox.SetData(DataFormats.Text, sFile)
        Clipboard.SetDataObject(ifoBox)
        endBy = sFile.Length()

        If endBy > 20 Then
            TextString = "The text, ""<A href=""" + sFile + """>" + sFile.Substring(20, endBy - 20) + "</A>"
        Else
            TextString = "The text, ""<A href=""" + sFile + """>" + sFile + "</A>"
        End If
        TextString += """ has been copied to your clipboard."


    End Sub

    ''' <summary>
    ''' Same copy and message logic as the context menu item, run from the copy icon beside the
    ''' address.
    ''' </summary>
    Private Sub pbCopyClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ifo As IDataObject
        ifo = Clipboard.GetDataObject()
        Dim ifoBox As DataObject
        Dim sFile As String
        Dim TextString As String
        Dim endBy As Integer
        sFile = linkWSDL.Text
        ifoBox = New DataObject()

        ifoBox.SetData(DataFormats.Text, sFile)
        Clipboard.SetDataObject(ifoBox)
        endBy = sFile.Length()

        If endBy > 20 Then
            TextString = "The text, ""<A href=""" + sFile + """>" + sFile.Substring(20, endBy - 20) + "</A>"
        Else
            TextString = "The text, ""<A href=""" + sFile + """>" + sFile + "</A>"
        End If
        TextString += """ has been copied to your clipboard."


    End Sub


    ''' <summary>
    ''' Restores the height saved in Initialize and records that the user chose the expanded view.
    ''' </summary>
    Private Sub IconExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        M_UserExpanded = True
        Me.Height = M_ExpandedHeight

    End Sub

    ''' <summary>
    ''' Shrinks the panel to a fixed 60 pixels, so only the top strip stays visible.
    ''' </summary>
    Private Sub IconCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        M_UserExpanded = False
        Me.Height = 60
    End Sub

    Private Sub ActiveIPLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub SimulatorTestCaseView1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimulatorTestCaseView1.Load

    End Sub

    ''' <summary>
    ''' Re-raises the test case view's event, so code that owns this panel can subscribe to the
    ''' panel alone.
    ''' </summary>
    Private Sub SimulatorTestCaseView1_TestCaseChanged(ByVal TC As TestCase) Handles SimulatorTestCaseView1.TestCaseChanged
        RaiseEvent TestCaseChanged(TC)

    End Sub
End Class

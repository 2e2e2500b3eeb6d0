Imports FentaVan
Imports RenbeTor
Imports MeltaNex
Imports FentaVan.XMLPanelControls

''' <summary>
''' Shows one editable section per listener setting and turns edits or an apply click into a
''' SettingsCommitted event that carries the whole collection. UpdateData stores the collection and
''' builds the sections. Each section's ItemChanged goes straight to ItemChangedHandler. Apply
''' validates child controls and then starts Timer1, whose tick raises this control's own
''' ItemChanged, which reaches the same handler.
''' </summary>
Public Class ServerListenerSettingsContainer

    Dim Null As DBNull
    Public M_ValuesCommitted As Boolean
    Public ActiveLicense As ComponentLicenseSimulator
    Public M_ServerListeners As RenbeTor.ServerListenerSettingsCollection

    Public Event ItemChanged()
    Public Event SettingsCommitted(ByVal ListenerSettings As RenbeTor.ServerListenerSettingsCollection)

    Public Sub UpdateData(ByRef ServerListeners As RenbeTor.ServerListenerSettingsCollection)

        M_ServerListeners = ServerListeners

        PopulatePanel()

    End Sub

    Public Sub PopulatePanel()

        Dim XMLPanel As XMLSchemaPanelContainer
        Dim ListenerSettings As RenbeTor.ServerListenerSettings

        If Not M_ServerListeners Is Nothing Then

            If M_ServerListeners.Count > 0 Then

                ' Each setting gets a section 200 pixels high docked to the top of PanelControls;
                ' a missing or empty collection adds none.
                For Each ListenerSettings In M_ServerListeners

                    XMLPanel = New XMLSchemaPanelContainer

                    XMLPanel.M_Detailed = True
                    XMLPanel.AddCollapseButton = True
                    XMLPanel.PopulatePanel(ListenerSettings, Me.PanelControls, New Size(Me.PanelControls.Width, 200), FieldDockStyle:=DockStyle.Top)

                    AddHandler XMLPanel.ItemChanged, AddressOf ItemChangedHandler

                Next

            End If

        End If

    End Sub

    Public Sub ItemChangedHandler() Handles Me.ItemChanged

        ProcessItemChanged()

    End Sub

    Public Function CommitValues() As Boolean

        Dim ChildrenValid As Boolean = Me.ValidateChildren()

        ' The event is raised on a later tick, after about 100 ms, the default interval, since
        ' none is set.
        Timer1.Enabled = True

        Return ChildrenValid

    End Function

    Private Function ProcessItemChanged()

        Try

            RaiseEvent SettingsCommitted(M_ServerListeners)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Settings were not committed", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Turning the timer off first makes each click raise ItemChanged only once.
        Timer1.Enabled = False

        RaiseEvent ItemChanged()

    End Sub

    Private Sub ToolStripButtonCommit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCommit.Click

        CommitValues()

    End Sub

End Class

Imports FentaVan.WSDL.WSDLProject
Imports System.Xml
Imports System.IO
Imports FentaVan.WSDL.API

Public Class SelectSimulationDialog

    ''' <summary>
    ''' Set by lbFiles_ItemSelectionChanged to the full path of the chosen row, or by Browse to the
    ''' chosen file, and Nothing until either happens.
    ''' </summary>
    Public SelectedProjectFile As String

    ''' <summary>
    ''' Both lists are cleared and refilled, so calling this again before each ShowDialog refreshes
    ''' them without duplicate entries.
    ''' </summary>
    Public Sub PopulateWSDLAndProjectMenu()

        Dim sim_directory As String
        ' For example, a profilesdirectory value of C:\prof gives C:\prof\simulations.
        sim_directory = Globals.Config_Info("profilesdirectory") + "\simulations"
        'Pull project names from a directory which holds projects

        If Not System.IO.Directory.Exists(sim_directory) Then
            System.IO.Directory.CreateDirectory(sim_directory)
        End If

        Dim i As New IO.DirectoryInfo(sim_directory)

        ' Only the top folder is searched, and each .xml file found becomes one row.
        Dim aryFi As IO.FileInfo() = i.GetFiles("*.xml")
        Dim fi As IO.FileInfo

        WSDLDoc.Items.Clear()

        lbFiles.Items.Clear()

        Dim WSDL_list As New List(Of String)
        For Each fi In aryFi

            lbFiles.Items.Add(fi.FullName)
            lbFiles.Items(lbFiles.Items.Count - 1).SubItems.Add(fi.LastWriteTime.ToLongDateString + " " + fi.LastWriteTime.ToLongTimeString)

            'load wsdl_list with unique wsdl files
            Dim doc As New XmlDocument
            ' With no resolver, loading never fetches external DTDs or entities that a file refers
            ' to.
            doc.XmlResolver = Nothing
            Dim proj As SimulationProject = Nothing
            Try
                doc.Load(fi.FullName)
                proj = New SimulationProject(doc, projectLoadTypes.ProjectID)
            Catch ex As Exception
                Continue For
            End Try
            ' Locations are compared as exact, case-sensitive strings, so the same path written
            ' with different casing appears twice.
            If Not WSDL_list.Contains(proj.wsdl_location) Then
                WSDL_list.Add(proj.wsdl_location)
            End If
        Next

        For Each wsdl_path As String In WSDL_list
            WSDLDoc.Items.Add(wsdl_path)
        Next
    End Sub


    Private Sub SelectSimulationDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim wsdl_location As String
        wsdl_location = BrowseForProjectFile()
        If wsdl_location <> "" Then
            WSDLDoc.Text = wsdl_location
            SelectedProjectFile = wsdl_location
        End If

    End Sub

    Private Function BrowseForProjectFile() As String

        ' When that option is checked, an empty string comes back and btnBrowse_Click leaves
        ' WSDLDoc's text and SelectedProjectFile as they were.
        If Globals.Options_Dialog.ProjectPathCheckBox.Checked Then

            Return ""
        End If

        Dim dlgOpenFile As OpenFileDialog = New OpenFileDialog

        dlgOpenFile.Filter = "XML File|*.xml"

        dlgOpenFile.Title = "Select Your SOAP WSDL File"

        dlgOpenFile.ShowDialog()
        ' A cancelled dialog leaves FileName empty, which falls through to the empty result.
        If dlgOpenFile.FileName <> "" Then
            Return dlgOpenFile.FileName.ToString()
        End If

        Return ""


    End Function

    ''' <summary>
    ''' Setting DialogResult closes a dialog shown with ShowDialog, whether or not a row is
    ''' selected.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Populate the project and exit with oK if one is found
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub lbFiles_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lbFiles.ItemSelectionChanged

        ' The event also fires when a row loses its selection, so this check keeps
        ' SelectedProjectFile at its last chosen value in that case.
        If lbFiles.SelectedItems.Count = 1 Then

            'loop through lbFiles until we find file name
            Dim i As Integer

            ' Rows hold full paths from one folder, so the first text match is the selected row
            ' itself.
            For i = 0 To lbFiles.Items.Count - 1
                If lbFiles.Items(i).Text = lbFiles.SelectedItems(0).Text Then
                    Me.SelectedProjectFile = lbFiles.Items(i).Text
                    Exit For
                End If
            Next
        End If
    End Sub
End Class

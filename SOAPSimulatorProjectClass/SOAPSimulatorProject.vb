Imports MeltaNex.Utils
Imports MeltaNex
Imports System
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Windows.Forms
Imports RenbeTor
Imports RentaRa
Imports SOAPSimulatorProjectClass.TestManager
Imports GalreVo
Imports GarvaZa
Imports FenroRo


''' <summary>
''' Holds every part of one project in public fields so that XmlSerializer can write and read
''' them; the Serializable attribute also allows binary serialization of the same object graph.
''' </summary>
<Serializable()> _
Public Class SOAPSimulatorProject
    Private Null As DBNull
    Public ProjectXML As New CustomXMLCollection
    Public ProjectWSDL As New WSDLCollection
    Public ProjectWSI As New SSWSIAnalyzerCollection 'WSI verification
    ''' <summary>
    ''' Older project files keep their tests here as groups under Root; Upgrade copies those
    ''' groups into a suite in ProjectSuites.
    ''' </summary>
    Public ProjectTestManager As New TestManager.TestManager ' test manager
    Public ProjectSuites As New TestSuiteCollection ' test suites
    Public ProjectADF As New GalreVo.AAF 'AVD ADF
    ''' <summary>
    ''' On load, the value stored in the file replaces this default, which is what lets Upgrade
    ''' tell an older file apart; Upgrade sets it back to this same string when it finishes.
    ''' </summary>
    Public Version As String = "4.5.4"
    Public DefaultLogPath As String = ""
    Public IsEnterprise As Boolean = True
    ''' <summary>
    ''' Marked XmlIgnore, so neither key map is written to or read from the project XML; after a
    ''' load, both start as new empty collections.
    ''' </summary>
    <XmlIgnore()> Public M_RecentCerts As New KeyMapCollection
    <XmlIgnore()> Public M_AliasMap As New KeyMapCollection

    ''' <summary>
    ''' Empties the XML, WSI, WSDL, test manager and suite collections; ProjectADF, Version and
    ''' DefaultLogPath keep their values. An exception from any call stops the remaining clears
    ''' and is shown in a dialog.
    ''' </summary>
    Public Sub Clear()
        Try
            ProjectXML.Clear()
            ProjectWSI.Clear()
            ProjectWSDL.Clear()
            ProjectTestManager.Clear()
            ProjectSuites.Clear()
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Gives each test case of the incoming project a new GUID and passes the old and new ID to
    ''' the incoming suite collection, so suite references follow their cases to the new IDs.
    ''' Any exception ends the walk silently, and cases already visited keep their new IDs.
    ''' </summary>
    Private Sub UpdateIDs(ByRef Prj As SOAPSimulatorProject)
        Try
            ' Returns without renumbering when the incoming project has no suite collection.
            If Prj.ProjectSuites Is Nothing Then : Exit Sub : End If
            Dim OldID As String
            ' Custom XML test cases are renumbered first, then the cases under every WSDL
            ' service operation.
            For Each CustomXML As CustomXML In Prj.ProjectXML
                For Each Tc As WSDL.TestCase In CustomXML.Tests
                    OldID = Tc.ID
                    Tc.ID = System.Guid.NewGuid.ToString()
                    Prj.ProjectSuites.UpdateID(OldID, Tc.ID)
                Next
            Next
            For Each WSDL As WSDL In Prj.ProjectWSDL
                For Each Svc As WSDL.WSDLService In WSDL.Service
                    For Each Op As WSDL.WSDLOperation In Svc.Operation
                        For Each Tc As WSDL.TestCase In Op.Test
                            OldID = Tc.ID
                            Tc.ID = System.Guid.NewGuid.ToString()
                            Prj.ProjectSuites.UpdateID(OldID, Tc.ID)
                        Next
                    Next
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Appends every non-empty part of another project to this one; IDs are renewed first so
    ''' that the appended test cases and their suite references carry fresh GUIDs.
    ''' </summary>
    Public Sub Add(ByVal Prj As SOAPSimulatorProject)
        'update for duplicate suite case IDs
        UpdateIDs(Prj)

        If Prj.ProjectXML.Count > 0 Then : ProjectXML.Add(Prj.ProjectXML) : End If
        If Prj.ProjectWSDL.Count > 0 Then : ProjectWSDL.Add(Prj.ProjectWSDL) : End If
        If Prj.ProjectSuites.Count > 0 Then : ProjectSuites.Add(Prj.ProjectSuites) : End If
        If Prj.ProjectWSI.Count > 0 Then : ProjectWSI.Add(Prj.ProjectWSI) : End If
        If Prj.ProjectADF.Count > 0 Then : ProjectADF.Add(Prj.ProjectADF) : End If
    End Sub

    ''' <summary>
    ''' Combines another project into this one through each collection's own Merge, without
    ''' renewing IDs; the ADF collection is appended with Add, as it is in Add.
    ''' </summary>
    Public Sub Merge(ByVal Prj As SOAPSimulatorProject)
        If Prj.ProjectXML.Count > 0 Then : ProjectXML.Merge(Prj.ProjectXML) : End If
        If Prj.ProjectWSDL.Count > 0 Then : ProjectWSDL.Merge(Prj.ProjectWSDL) : End If
        If Prj.ProjectSuites.Count > 0 Then : ProjectSuites.Merge(Prj.ProjectSuites) : End If
        If Prj.ProjectWSI.Count > 0 Then : ProjectWSI.Merge(Prj.ProjectWSI) : End If
        If Prj.ProjectADF.Count > 0 Then : ProjectADF.Add(Prj.ProjectADF) : End If
    End Sub

    ''' <summary>
    ''' Counts only service descriptions and custom XML messages, so a project holding only
    ''' suites, WSI settings or ADF entries still reports empty.
    ''' </summary>
    Public Function IsEmpty() As Boolean
        IsEmpty = False
        If ProjectXML.Count = 0 And ProjectWSDL.Count = 0 Then
            IsEmpty = True
        Else
            IsEmpty = False
        End If
    End Function

    ''' <summary>
    ''' Has no declared return type, so the version string comes back as an Object.
    ''' </summary>
    Public Function GetVersion()
        Return Version
    End Function

    ''' <summary>
    ''' Brings a loaded project up to the current format in steps: it migrates field controls
    ''' for version 2.5 files, copies the old test manager groups into a suite, normalizes array
    ''' definitions, upgrades the WSDL and XML collections, and finally stamps the current
    ''' version.
    ''' </summary>
    Public Sub Upgrade(ByVal ViewSettings As XMLControls.XMLControlViewSettings)
        Try
            ' Counts migrated operations; the legacy notice is shown only while the count is
            ' below one, so a project with five unmigrated operations gets one message box,
            ' not five.
            Dim i As Integer = 0 'used to max out the prompts, we want user to see the Legacy formatting once anyway
            Dim ImportWSDL As Boolean = False
            If Version = "2.5" Then
                Dim Tests As New WSDL.TestCaseCollection
                For Each WSDL As WSDL In ProjectWSDL
                    For Each Svc As WSDL.WSDLService In WSDL.Service
                        For Each Op As WSDL.WSDLOperation In Svc.Operation
                            ' Only operations with no field controls yet are migrated, so an
                            ' operation that already has controls is left as is.
                            If Op.XControl.Controls.Count = 0 Then
                                Op.MigrateXControls(ViewSettings)
                                If i < 1 Then
                                    MsgBox("This version of SOAPSimulator contains enhanced XSD parsing technology.  The project you are importing is from a previous product release which did not provide the enhanced field view support for XSD arrays, abstract types, and more.  Legacy support is enabled, but to gain full support of these features, please reload your WSDL file(s).", MsgBoxStyle.Information)
                                End If
                                i += 1
                            End If
                        Next
                    Next
                Next
                ImportWSDL = True
            ElseIf Version = "2.6" Then
                ImportWSDL = True
            End If

            Try
                If Not ProjectTestManager Is Nothing Then
                    ' Converts only when the old test manager has at least one group; each
                    ' group becomes a group reference, and each of its tests becomes an
                    ' enabled reference sharing the test's ID.
                    If ProjectTestManager.Root.Count > 0 Then
                        Dim OldSuite As New TestSuite
                        OldSuite.Name = "TestSuite"
                        Dim newSuite As TestSuite = ProjectSuites.AddSuite("DefaultSuite")
                        ' Result folders for the new suite are set beneath the application's
                        ' startup directory, one per test kind.
                        newSuite.PropertiesCompliance.ResultDirectory = Application.StartupPath & "\log\Compliance"
                        newSuite.PropertiesPerformance.ResultDirectory = Application.StartupPath & "\log\Performance"
                        newSuite.PropertiesQA.ResultDirectory = Application.StartupPath & "\log\QA"
                        newSuite.PropertiesVulnerability.ResultDirectory = Application.StartupPath & "\log\Vulnerability"
                        Dim g As TestManager.TestManager.TestGroup

                        For Each g In ProjectTestManager.Root
                            Dim gr As New TestGroupReference
                            gr.Name = g.Name
                            Dim t As TestManager.TestManager.Test
                            For Each t In g.TC
                                Dim tr As New TestCaseReference
                                tr.ID = t.ID
                                tr.Name = t.Name
                                tr.TestCaseID = t.ID
                                ' The parent ID comes from the group reference created just
                                ' above, which ties each test reference to its group.
                                tr.ParentID = gr.ID
                                tr.Enabled = True
                                ' Passes this project's WSDL and XML collections so that the
                                ' reference can work out its dependencies from them.
                                tr.AddDependencies(ProjectWSDL, ProjectXML)
                                gr.Tests.Add(tr)
                            Next
                            newSuite.Groups.Add(gr)
                        Next
                        ' A failure anywhere in this conversion is swallowed by the
                        ' surrounding Try, and the later upgrade steps still run.
                        ProjectSuites.Add(newSuite)
                    End If
                End If
            Catch ex As Exception

            End Try

            ' normalize wsdl array definition to ads style definitions
            Try
                ' Failures here are shown to the user but do not stop the collection upgrades
                ' that follow.
                ProjectWSDL.NormalizeADS()
            Catch ex As Exception
                ShowExceptionDialog(ex)
            End Try

            Try
                ' Exceptions from either upgrade are dropped silently; if the WSDL upgrade
                ' throws, the XML upgrade is skipped.
                ProjectWSDL.Upgrade()
                ProjectXML.Upgrade()
            Catch ex As Exception
                'show no exceptions
            End Try
            'this is a final version to ensure consistency between version checks down the line
            Version = "4.5.4"

        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calls Initialize on every service description and then on every custom XML message; the
    ''' first exception stops the loops and is shown in a dialog.
    ''' </summary>
    Public Sub Initialize()
        Try
            For Each Wsdl As WSDL In ProjectWSDL
                Wsdl.Initialize()
            Next
            For Each Xml As CustomXML In ProjectXML
                Xml.Initialize()
            Next
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    Public Sub ClearADS()
        Try
            'call clear ADS for each wsdl in the collection
            ProjectWSDL.ClearADS()
            ProjectXML.ClearADS()
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the first entry that is the very same object as the argument, compared by
    ''' reference rather than by name; nothing happens when the argument is not in the
    ''' collection.
    ''' </summary>
    Public Sub RemoveWSDL(ByRef WSDLRef As WSDL)
        For i As Integer = 0 To ProjectWSDL.Count - 1
            If ProjectWSDL.Item(i) Is WSDLRef Then
                ProjectWSDL.RemoveAt(i)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds a service description whose stored filename equals the extracted filename of Name,
    ''' ignoring case and surrounding spaces; returns Nothing when none matches or an exception
    ''' occurs.
    ''' </summary>
    Public Function GetWSDLProject(ByVal Name As String) As WSDL
        Try
            GetWSDLProject = Nothing
            Dim x As Integer
            Dim t As String
            For x = 0 To ProjectWSDL.Count - 1
                t = MeltaNex.Utils.ExtractFilename(Name)
                If ProjectWSDL.Item(x).Filename.ToLower.Trim = t.ToLower.Trim Then
                    GetWSDLProject = ProjectWSDL.Item(x)
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Function

    Public Function ExportSuite(ByRef Tests As WSDL.TestCaseCollection)


    End Function

    ''' <summary>
    ''' Applies the test policy to both collections; any exception is discarded and, with no
    ''' return statement, the function yields Nothing.
    ''' </summary>
    Public Function SetTestPolicy()
        Try
            ProjectWSDL.SetTestPolicy()
            ProjectXML.SetTestPolicy()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Collects only enabled test cases: WSDL cases first, in service and operation order, then
    ''' custom XML cases. On an exception, the function returns Nothing instead of a partial
    ''' list.
    ''' </summary>
    Public Function GetAllTestCases() As WSDL.TestCaseCollection
        Try
            Dim AllTests As New WSDL.TestCaseCollection
            For Each Wsdl As WSDL In ProjectWSDL
                For Each Svc As WSDL.WSDLService In Wsdl.Service
                    For Each Op As RenbeTor.WSDL.WSDLOperation In Svc.Operation
                        For Each tc As WSDL.TestCase In Op.Test
                            If tc.Enabled Then : AllTests.Add(tc) : End If

                        Next
                    Next
                Next
            Next
            For Each Xml As CustomXML In ProjectXML
                For Each tc As WSDL.TestCase In Xml.Tests
                    If tc.Enabled Then : AllTests.Add(tc) : End If
                Next
            Next
            Return AllTests

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns False as soon as any service description has the same filename as Name, using
    ''' the same comparison as GetWSDLProject; otherwise returns True.
    ''' </summary>
    Public Function isUnique(ByVal Name As String)
        Try
            isUnique = True
            Dim x As Integer
            Dim t As String
            For x = 0 To ProjectWSDL.Count - 1
                t = MeltaNex.Utils.ExtractFilename(Name)
                If ProjectWSDL.Item(x).Filename.ToLower.Trim = t.ToLower.Trim Then
                    isUnique = False
                    Exit Function
                End If
            Next
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Appends a counter in brackets to the extracted filename and returns the first candidate
    ''' that isUnique accepts; for example, if "Svc [1]" and "Svc [2]" are taken, the result is
    ''' "Svc [3]".
    ''' </summary>
    Public Function GetUniqueName(ByVal Name As String) As String
        Try
            Dim i As Integer = 1
            Dim sName As String
            Do
                sName = MeltaNex.Utils.ExtractFilename(Name) & " [" & i & "]"
                If isUnique(sName) = True Then
                    GetUniqueName = sName : Exit Do
                End If
                ' The loop stops after 10000 tries; if every candidate is taken, the function
                ' returns Nothing.
                i += 1
            Loop While i <= 10000
        Catch ex As Exception

        End Try
    End Function
End Class

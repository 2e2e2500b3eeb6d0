Imports SOAPSimulatorServer.AppLicensing

Partial Public Class About
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' About_Load reads LicensingServices.IsEnterprise, not this field, when deciding which widgets
    ''' to hide.
    ''' </summary>
    Public IsEnterprise As Boolean

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds only the designer controls, so at this point the code and days labels are still
    ''' hidden with their default texts. About_Load fills in all license-dependent content
    ''' afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Declare binds each function to the export of the same name in the native DLL, resolved when
    ''' it is first called. ArmEnviron's Alias clause maps it to the export named Environ, keeping
    ''' it apart from the VB runtime's own Environ function.
    ''' </summary>
    Declare Function CheckCode Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
    Declare Function VerifyKey Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
    Declare Function InstallKey Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
    Declare Function InstallKeyLater Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
    Declare Function UninstallKey Lib "ArmAccess.DLL" () As Byte
    Declare Function SetDefaultKey Lib "ArmAccess.DLL" () As Byte
    Declare Function UpdateEnvironment Lib "ArmAccess.DLL" () As Byte
    Declare Function IncrementCounter Lib "ArmAccess.DLL" () As Byte
    Declare Function CopiesRunning Lib "ArmAccess.DLL" () As Long
    Declare Function ChangeHardwareLock Lib "ArmAccess.DLL" () As Byte
    Declare Function GetShellProcessID Lib "ArmAccess.DLL" () As Long
    Declare Function FixClock Lib "ArmAccess.DLL" (ByVal FixClockKey As String) As Byte
    Declare Function RawFingerprintInfo Lib "ArmAccess.DLL" (ByVal Item As Long) As Long
    Declare Function SetUserString Lib "ArmAccess.DLL" (ByVal Which As Long, ByVal Str As String) As Byte
    Declare Function VBGetUserString Lib "ArmAccess.DLL" (ByVal Which As Long) As String
    Declare Function WriteHardwareChangeLog Lib "ArmAccess.DLL" (ByVal Filename As String) As Byte
    Declare Function ConnectedToServer Lib "ArmAccess.DLL" () As Byte
    Declare Function CallBuyNowURL Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Byte
    Declare Function ShowReminderMessage Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Object
    Declare Function ShowReminderMessage2 Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Object
    Declare Function ShowEnterKeyDialog Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Byte
    Declare Function ExpireCurrentKey Lib "ArmAccess.DLL" () As Byte
    Declare Function ArmEnviron Lib "ArmAccess.DLL" Alias "Environ" (ByVal Name As String) As String

#End Region

    ''' <summary>
    ''' The OK button closes the form, which also ends a modal ShowDialog call if the form was
    ''' opened that way.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Process.Start hands the http address to the shell, which opens it with the registered
    ''' default handler, normally the user's browser. It can throw if no handler is registered.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.product-site.example")
    End Sub

    Public Sub VisitLink()

    End Sub

    ''' <summary>
    ''' Fills every license field in a fixed order, where later assignments win. LabelVersion is
    ''' written three times: first from the assembly version, then from the licensed version, and
    ''' finally with a fixed v3.0 or v3.1 when the version code is 30 or 31.
    ''' </summary>
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Name As String = FentaVan.Utils.ProjectEnvironment.CompanyKey
        Dim Code As String = FentaVan.Utils.ProjectEnvironment.LicenseKey

        If Code = Nothing Or Code = "" Or Code = "Invalid" Then
            Me.lbCode.Visible = False
            Me.lbWarning.Text = "Invalid license, please set the license key using the Project Details page"

            Me.btnSysInfo.Visible = False
        End If

        Me.LabelVersion.Text = "v" & My.Application.Info.Version.Major.ToString() & "." & My.Application.Info.Version.Minor.ToString()
        ' Enterprise licenses hide the code and days widgets. For other licenses the widgets'
        ' texts are filled, but their visibility is left as the designer set it.
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsEnterprise Then
            'Si es enterprise no se muestra el tiempo remaenente
            Me.Label4.Visible = False
            Me.lbCode.Visible = False
            Me.LabelDays.Visible = False
            Me.lbDaysRemain.Visible = False

        Else
            ' Convert.ToString returns empty text for Nothing rather than throwing, so a missing
            ' value simply shows blank.
            Me.lbDaysRemain.Text = Convert.ToString(SOAPSimulatorServer.AppLicensing.LicensingServices.DaysRemaining)
            Me.lbCode.Text = Convert.ToString(SOAPSimulatorServer.AppLicensing.LicensingServices.SerialNumber)

        End If


        ' The license type is shown for every license, enterprise or not.
        Me.lbLicenseType.Text = Convert.ToString(SOAPSimulatorServer.AppLicensing.LicensingServices.LicenseType)

        ' LicensedVersion is turned into text and split on dots, and the next line needs at least
        ' two parts. For example, "3.1.2" splits to {"3","1","2"} and shows "License v 3.1".
        Dim featureVersion() As String = Convert.ToString(SOAPSimulatorServer.AppLicensing.LicensingServices.LicensedVersion).Split("."c)

        Me.LabelVersion.Text = "License v " + featureVersion(0) + "." + featureVersion(1)

        ' Clearing first means the list shows only the features licensed now, even if the same
        ' form instance is loaded again.
        Me.lvFeatures.Items.Clear()


        ' IsLicensed's result is turned into a string and compared with the numbers 30 and 31.
        ' When neither matches, the window title keeps the designer text and LabelVersion keeps
        ' the "License v" text.
        If CStr(SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSDLVERSION)) = 30 Then
            Me.Text = "About SOAP Simulator v3.0"
            Me.LabelVersion.Text = "v3.0"

        ElseIf CStr(SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSDLVERSION)) = 31 Then
            Me.Text = "About SOAP Simulator v3.1"
            Me.LabelVersion.Text = "v3.1"

        End If

        ' Each check appends one entry and marks the most recently added item checked through the
        ' index Count - 1. The list order therefore follows the order of these checks.
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.HTTPS) Then
            Me.lvFeatures.Items.Add("Secure Server (HTTPS)")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.XSDFIXING) Then
            Me.lvFeatures.Items.Add("Invalid XSD Schema Fix")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSI01) Then
            Me.lvFeatures.Items.Add("WS-I Basic Profile V1.1 AP Validation")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSI02) Then
            Me.lvFeatures.Items.Add("WS-I Basic Security Profile V1.0  AP Validation")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.GRADES) Then
            Me.lvFeatures.Items.Add("Project Grades")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.AAF) Then
            Me.lvFeatures.Items.Add("Authentication And Access Framework")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSSWEBSSO) Then
            Me.lvFeatures.Items.Add("Web Server Single Sign On")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSSWEBSSL) Then
            Me.lvFeatures.Items.Add("Web Server SSL")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSSWEBSECURITY) Then
            Me.lvFeatures.Items.Add("Web Server Security")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If


        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSE10) Then
            Me.lvFeatures.Items.Add("Web Service Enhancements 1.0")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSE20) Then
            Me.lvFeatures.Items.Add("Web Service Enhancements 2.0")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True

        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.WSERELIABLEMESSAGING) Then
            Me.lvFeatures.Items.Add("Web Service Enhancements Reliable Messaging")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.POLICY1008) Then
            Me.lvFeatures.Items.Add("Global Policy")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.GDS) Then
            Me.lvFeatures.Items.Add("Generic Data Store")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.LOADTEST) Then
            Me.lvFeatures.Items.Add("Load Scripting")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        ' A read-only license adds ViewOnly but hides the whole list, while any other license
        ' makes the list visible. In the read-only case the One Workspace entry below is added to
        ' a hidden list.
        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.[READONLY]) Then
            Me.lvFeatures.Items.Add("ViewOnly")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
            Me.lvFeatures.Visible = False

        Else
            Me.lvFeatures.Visible = True


        End If

        If SOAPSimulatorServer.AppLicensing.LicensingServices.IsLicensed(SOAPSimulatorServer.AppLicensing.Features.ONEWORKSPACE) Then
            Me.lvFeatures.Items.Add("One Workspace")
            Me.lvFeatures.Items(Me.lvFeatures.Items.Count - 1).Checked = True
        End If

        ' Centering on screen after everything is filled overrides the CenterParent start position
        ' set in the designer.
        Me.CenterToScreen()


    End Sub

    Private Sub btnSysInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysInfo.Click

        ' Shell starts the named executable, searched on the path, and returns at once without
        ' waiting for it. It throws FileNotFoundException if the file cannot be found.
        Call Shell("ssinfo32.exe", 10)

    End Sub
End Class

Option Strict On
Option Explicit On 

Imports Microsoft.Win32
Public Class LicenseTypeManager

    ''' <summary>
    ''' Passed to DoLicenseCheck as ShowLicenseScreen: Instance or Floating forces that dialog, and
    ''' None lets the stored type and lease state decide. GetActiveLicenseType only ever returns
    ''' Instance or Floating.
    ''' </summary>
    Public Enum LicenseTypeManagerEnum
        Instance = 0
        Floating = 1
        None = 3
    End Enum

    Public Enum LicenseTypeManagerActionResponseEnum
        ActivationSuccess = 0
        ActivationFailed = 1
        LeaseSuccess = 2
        LeaseFailed = 3
        ShowLeaseDialog = 4
        ShowInstanceDialog = 5
        ActionFailed = 10
        ExitApplication = 11
    End Enum

    ''' <summary>
    ''' These are the exact strings stored under the ActiveLicenseType registry value. Reading
    ''' compares only against FLOATING_TYPE, so any other stored text counts as Instance.
    ''' </summary>
    Public Const FLOATING_TYPE As String = "Floating"
    Public Const INSTANCE_TYPE As String = "Instance"

    Public Shared ActiveLicenseType As LicenseTypeManagerEnum = LicenseTypeManagerEnum.Instance

    ''' <summary>
    ''' Version and Product are held as Object and converted with CType to String when the
    ''' instance-level dialogs are built.
    ''' </summary>
    Public Version As Object = "4.5.4"
    Public Product As Object = "E"
    Public M_HTTPSettings As FenroRo.HTTPRequestCredentials


    ''' <summary>
    ''' Moves between the lease and activation dialogs until one license type is usable or the user
    ''' quits. It then stores the winning type in the registry and returns the matching object
    ''' through ActiveLicense. ExitApplication means the user gave up. A lease confirmed in the
    ''' dialog returns LeaseSuccess, and the other success paths leave ActionResult at its zero
    ''' value, ActivationSuccess.
    ''' </summary>
    Public Shared Function DoLicenseCheck(ByRef InstanceLicense As MeltaNex.ComponentLicenseSimulator, ByRef LeaseLicense As MeltaNex.ComponentLicenseSimulator, ByRef ActiveLicense As MeltaNex.ComponentLicenseSimulator, ByRef HTTPSettings As FenroRo.HTTPRequestCredentials, ByVal ShowLicenseScreen As LicenseTypeManagerEnum) As LicenseTypeManagerActionResponseEnum
        Dim ActionResult As LicenseTypeManagerActionResponseEnum
        Dim ActiveType As LicenseTypeManagerEnum = GetActiveLicenseType()
        Dim ProductType As String
        Dim LeaseLicenseCode As String
        ProductType = MeltaNex.ActivationManagerSimulator.GetProductType()

        'get our lease from the registry
        LeaseLicenseCode = MeltaNex.ActivationManagerSimulator.ReadLeaseFromRegistry()
        ' A missing or unreadable lease is not an error. Decode and parse failures are swallowed,
        ' and LeaseLicense keeps the state the caller passed in, which the expiry checks below
        ' then judge.
        If Not LeaseLicenseCode Is Nothing AndAlso LeaseLicenseCode.Length > 0 Then
            Try
                LeaseLicenseCode = MeltaNex.Utils.DecodeTransfer(LeaseLicenseCode)
                'we have our lease code
                LeaseLicense.ParseLease(LeaseLicenseCode)
            Catch ex As Exception
            End Try
        End If

        ' Floating goes straight to the lease dialog. Instance, or a stored type other than
        ' Floating, goes to activation. Only None with a stored Floating type consults the lease:
        ' an unexpired lease skips every dialog. For example, None with "Floating" stored and an
        ' expired lease reaches ShowLeaseScreen.
        If ShowLicenseScreen <> LicenseTypeManagerEnum.Floating Then
            If ShowLicenseScreen = LicenseTypeManagerEnum.Instance OrElse ActiveType <> LicenseTypeManagerEnum.Floating Then
                GoTo ShowTheTwoOptions
            End If
            If LeaseLicense.IsExpired() = False Then
                GoTo LeaseTheNetOk
            End If
        End If

ShowLeaseScreen:
        ' The dialog works on the lease object passed in, and the object is read back afterwards,
        ' so whatever license the dialog sets is kept.
        Dim LeaseScreen As LeaseLicense = New LeaseLicense()

        LeaseScreen.m_ComponentLicenseSimulator = LeaseLicense
        LeaseScreen.m_ProxySettings = HTTPSettings
        LeaseScreen.Version = "4.5.4"
        LeaseScreen.Product = MeltaNex.ActivationManagerSimulator.GetProductType
        Dim DLGResult As System.Windows.Forms.DialogResult = LeaseScreen.ShowDialog()

        ' Retry means the user asked for the other license type, so control moves to the
        ' activation path without touching the lease.
        If DLGResult = Windows.Forms.DialogResult.Retry Then
            GoTo ShowTheTwoOptions
        Else
            LeaseLicense = LeaseScreen.m_ComponentLicenseSimulator

            ' If the lease is still expired but the instance license is valid, the user is sent to
            ' activation. If neither is valid, the user must retry the lease dialog or exit.
            If LeaseLicense.IsExpired() Then
                If InstanceLicense.IsExpired() Then
                    If MsgBox("There is currently no active lease license.  You must have a valid license to continue.  Press Retry to return to the lease dialog window, or Cancel to close and exit SOAPSimulator.", MsgBoxStyle.Information Or MsgBoxStyle.RetryCancel) <> MsgBoxResult.Cancel Then
                        GoTo ShowLeaseScreen
                    Else
                        ActionResult = LicenseTypeManagerActionResponseEnum.ExitApplication
                        GoTo NormalExit
                    End If
                Else
                    GoTo ShowTheTwoOptions
                End If
            Else
                ' No jump follows, so execution falls through into LeaseTheNetOk and records
                ' Floating.
                ActionResult = LicenseTypeManagerActionResponseEnum.LeaseSuccess
            End If
        End If

LeaseTheNetOk:

            ' Reached either from an unexpired stored lease or from a successful lease dialog.
            ' Storing Floating makes the next call with None check the lease first.
            SetActiveLicenseType(LicenseTypeManagerEnum.Floating)
            ActiveLicense = LeaseLicense
            GoTo NormalExit


ShowTheTwoOptions:
        Dim HasNotActivated As Boolean = Not (MeltaNex.ActivationManagerSimulator.CheckActivation())

ShowInstanceScreen:
        ' Forcing Instance shows the activation dialog even on an activated machine. An activated
        ' machine with None goes straight to the days-left check.
        If (HasNotActivated Or ShowLicenseScreen = LicenseTypeManagerEnum.Instance) Then
            Dim InstanceActivationResult As LicenseTypeManagerActionResponseEnum
            InstanceActivationResult = ShowActivationDialog(InstanceLicense, ProductType, HTTPSettings)

            ' Only ActivationSuccess continues. The user's Retry comes back as ShowLeaseDialog,
            ' and Cancel or a dialog exception ends the application.
            If InstanceActivationResult = LicenseTypeManagerActionResponseEnum.ShowLeaseDialog Then
                GoTo ShowLeaseScreen
            ElseIf InstanceActivationResult = LicenseTypeManagerActionResponseEnum.ActivationFailed Or InstanceActivationResult = LicenseTypeManagerActionResponseEnum.ActionFailed Then
                ActionResult = LicenseTypeManagerActionResponseEnum.ExitApplication
                GoTo NormalExit
            End If
        End If


            MeltaNex.ActivationManagerSimulator.SetLicenseFeatures(InstanceLicense)
            Dim IntInstNumDaysleft As Integer
            Try
                ' The remaining days arrive as text. Zero or fewer, for example "0", forces the
                ' activation dialog again. Text that does not convert to Integer throws and
                ' restarts from the activation check.
                Dim InstNumDaysLeft As String = MeltaNex.ActivationManagerSimulator.GetDaysRemainingFromEnv().Trim
                IntInstNumDaysleft = CType(InstNumDaysLeft, Integer)
                If IntInstNumDaysleft <= 0 Then
                    HasNotActivated = True
                    GoTo ShowInstanceScreen
                End If

            Catch ex As Exception
                GoTo ShowTheTwoOptions
            End Try

            ' Only reached with a positive day count, for example "30", so Instance is stored and
            ' the instance object becomes the active license.
            SetActiveLicenseType(LicenseTypeManagerEnum.Instance)
            ActiveLicense = InstanceLicense

NormalExit:
            DoLicenseCheck = ActionResult
    End Function

    ''' <summary>
    ''' Shows one Activation dialog, worded for a trial or a full key according to
    ''' InstanceLicense.Trial and prefilled with the full code from the environment. OK maps to
    ''' ActivationSuccess, Retry to ShowLeaseDialog, and Cancel or anything else to
    ''' ActivationFailed. An exception before the result is mapped leaves ActionFailed.
    ''' </summary>
    Private Shared Function ShowActivationDialog(ByRef InstanceLicense As MeltaNex.ComponentLicenseSimulator, ByVal ProductType As String, ByVal HTTPSettings As FenroRo.HTTPRequestCredentials) As LicenseTypeManagerActionResponseEnum
        Dim ActionResult As LicenseTypeManagerActionResponseEnum = LicenseTypeManagerActionResponseEnum.ActionFailed

        Try
            If InstanceLicense.Trial = True Then
                Try
                    Dim myDialog As New Activation
                    myDialog.Product = ProductType
                    myDialog.m_ProxySettings = HTTPSettings
                    myDialog.txCode.Text = MeltaNex.ActivationManagerSimulator.GetFullCodeFromEnv()
                    myDialog.LabelInstructions.Text = "To activate your trial license key please enter the information below and press the Activate button."
                    Dim DLGResult As System.Windows.Forms.DialogResult = myDialog.ShowDialog()
                    If DLGResult = Windows.Forms.DialogResult.OK Then
                        ActionResult = LicenseTypeManagerActionResponseEnum.ActivationSuccess
                    ElseIf DLGResult = Windows.Forms.DialogResult.Cancel Then
                        ActionResult = LicenseTypeManagerActionResponseEnum.ActivationFailed
                    ElseIf DLGResult = Windows.Forms.DialogResult.Retry Then
                        ActionResult = LicenseTypeManagerActionResponseEnum.ShowLeaseDialog
                    Else
                        ActionResult = LicenseTypeManagerActionResponseEnum.ActivationFailed
                    End If
                    myDialog.Dispose()
                    ' Jumping past the second dialog keeps a trial user from seeing two activation
                    ' windows.
                    GoTo NormalExit
                Catch ex As Exception
                    GoTo NormalExit
                End Try
            End If

            Try
                Dim myDialogRemember As New Activation
                myDialogRemember.Product = ProductType
                myDialogRemember.m_ProxySettings = HTTPSettings
                myDialogRemember.txCode.Text = MeltaNex.ActivationManagerSimulator.GetFullCodeFromEnv()
                myDialogRemember.LabelInstructions.Text = "To activate your license key please enter the information below and press the Activate button."
                Dim DLGResultRemember As System.Windows.Forms.DialogResult = myDialogRemember.ShowDialog()
                If DLGResultRemember = Windows.Forms.DialogResult.OK Then
                    ActionResult = LicenseTypeManagerActionResponseEnum.ActivationSuccess
                ElseIf DLGResultRemember = Windows.Forms.DialogResult.Cancel Then
                    ActionResult = LicenseTypeManagerActionResponseEnum.ActivationFailed
                ElseIf DLGResultRemember = Windows.Forms.DialogResult.Retry Then
                    ActionResult = LicenseTypeManagerActionResponseEnum.ShowLeaseDialog
                Else
                    ActionResult = LicenseTypeManagerActionResponseEnum.ActivationFailed
                End If

                myDialogRemember.Dispose()
            Catch ex As Exception
            End Try

        Catch ex As Exception

        End Try

NormalExit:
        ShowActivationDialog = ActionResult
    End Function

    ''' <summary>
    ''' Reads ActiveLicenseType under HKCU\Software\LanvabexSimulator. Only the exact text "Floating"
    ''' yields Floating. Other text, a missing value, or a missing key (OpenSubKey returns Nothing,
    ''' so GetValue throws into the empty catch) yields Instance.
    ''' </summary>
    Public Shared Function GetActiveLicenseType() As LicenseTypeManagerEnum
        Dim Key As RegistryKey
        Dim Type As LicenseTypeManagerEnum = LicenseTypeManagerEnum.Instance
        Try
            Key = Registry.CurrentUser.OpenSubKey("Software\LanvabexSimulator", True)
            If Not Key.GetValue("ActiveLicenseType") Is Nothing Then
                Dim TypeStr As String = CType(Key.GetValue("ActiveLicenseType"), String)
                If TypeStr = FLOATING_TYPE Then
                    Type = LicenseTypeManagerEnum.Floating
                Else
                    Type = LicenseTypeManagerEnum.Instance
                End If
            Else
                Type = LicenseTypeManagerEnum.Instance
            End If
        Catch ex As Exception
        Finally
            If Not Key Is Nothing Then
                Key.Close()
            End If
        End Try
        GetActiveLicenseType = Type
    End Function

    ''' <summary>
    ''' Writes "Floating" for Floating and "Instance" for every other value, None included.
    ''' CreateSubKey opens the key, or creates it when it is absent.
    ''' </summary>
    Public Shared Sub SetActiveLicenseType(ByVal ActiveType As LicenseTypeManagerEnum)
        Dim Key As RegistryKey
        Try
            Key = Registry.CurrentUser.CreateSubKey("Software\LanvabexSimulator")
            If ActiveType = LicenseTypeManagerEnum.Floating Then
                Key.SetValue("ActiveLicenseType", FLOATING_TYPE)
            Else
                Key.SetValue("ActiveLicenseType", INSTANCE_TYPE)
            End If
        Catch ex As Exception
        Finally
            If Not Key Is Nothing Then
                Key.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Instance opens the activation dialog, while Floating and None both open the lease dialog.
    ''' Errors are swallowed.
    ''' </summary>
    Public Function ShowLicenseDialog(ByVal LicenseType As LicenseTypeManagerEnum) As System.Windows.Forms.DialogResult

        Try
            If LicenseType = LicenseTypeManagerEnum.Instance Then
                ShowInstanceDialog()
            Else
                ShowLeaseDialog()
            End If
        Catch ex As Exception

        End Try
    End Function

    'the return for retry means show the opposite activity dialog.
    Private Function ShowInstanceDialog() As System.Windows.Forms.DialogResult
        Try
            Dim InstanceActivation As New Activation
            InstanceActivation.Version = CType(Version, String)
            InstanceActivation.Product = CType(Product, String)
            ShowInstanceDialog = InstanceActivation.ShowDialog()
            InstanceActivation.Dispose()
            ' Retry in either instance-level dialog opens the other one, and the two keep calling
            ' each other for as long as the user presses Retry.
            If ShowInstanceDialog = Windows.Forms.DialogResult.Retry Then
                ShowLeaseDialog()
            End If
        Catch ex As Exception

        End Try
    End Function

    'the return for retry means show the opposite activity dialog.
    Private Function ShowLeaseDialog() As System.Windows.Forms.DialogResult
        Try
            ' If M_HTTPSettings is Nothing, the Clone call throws and the catch skips showing the
            ' dialog.
            Dim LeaseActivation As New LeaseLicense
            LeaseActivation.m_ComponentLicenseSimulator = New MeltaNex.ComponentLicenseSimulator

            'copy our settings
            M_HTTPSettings.Clone(LeaseActivation.m_ProxySettings)

            LeaseActivation.Version = CType(Version, String)
            LeaseActivation.Product = CType(Product, String)
            ShowLeaseDialog = LeaseActivation.ShowDialog()
            LeaseActivation.Dispose()

            If ShowLeaseDialog = Windows.Forms.DialogResult.Retry Then
                ShowInstanceDialog()
            End If

        Catch ex As Exception

        End Try
    End Function
End Class

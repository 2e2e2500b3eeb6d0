' Runs a three-page wizard that checks a manually entered activation code. On load it reads a
' machine fingerprint and prefills the key box from m_Code. The Next/Activate button moves forward
' through the pages, and page 1 shows the key and fingerprint so they can be copied. On the last
' page it compares the entered code with SHA-1 digests of the Base64-encoded key and fingerprint,
' and the outcome is reported through DialogResult and m_Code.
Option Explicit On

Imports FentaVan.AAF
Imports FentaVan.AVD
Imports FentaVan.PKI
Imports FentaVan.SwA
Imports FentaVan.Utils
Imports FentaVan.SSWSI
Imports FentaVan.WSDL
Imports FentaVan.XMLPanelControls

Imports System
Imports System.IO.Compression
Imports System.Xml.Schema
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml

Public Class ManualActivation
    Inherits System.Windows.Forms.Form
    Declare Function ArmEnviron Lib "ArmAccess.DLL" Alias "Environ" (ByVal Name As String) As String

    ''' <summary>
    ''' Holds the key typed on page 0; after an OK result it holds the accepted activation code
    ''' instead.
    ''' </summary>
    Public m_Code As String = ""
    Private m_Fingerprint As String = ""
    ''' <summary>
    ''' Counts failed comparisons, so the sixth failure closes the dialog with Cancel.
    ''' </summary>
    Private m_ActivationAttempts As Integer = 0

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            ' Any clipboard error is swallowed so the dialog stays open.
            Clipboard.SetDataObject(lbId.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        ' The key is re-read on every click, so edits made after going back change both the page 1
        ' display and the final check.
        m_Code = txKey.Text
        btnPrev.Enabled = True
        If tabWizard.SelectedIndex < 2 Then
            tabWizard.SelectedIndex += 1
            If tabWizard.SelectedIndex = 1 Then
                ' For example, key ABC and fingerprint XYZ display as [ABC][XYZ].
                lbId.Text = "[" & m_Code & "][" & m_Fingerprint & "]"
            End If
            SetNextText()
        Else
            Dim Hash As New MeltaNex.Hash

            Dim b64 As New MeltaNex.Base64
            Dim code As String = b64.Encode(m_Code.ToCharArray(), m_Code.Length())
            Dim fp As String = b64.Encode(m_Fingerprint.ToCharArray(), m_Fingerprint.Length())
            ' The expected code is the digest of the encoded key followed directly by the digest
            ' of the encoded fingerprint, compared as one string.
            Dim orig As String = MeltaNex.Hash.GetSHA1(code) & MeltaNex.Hash.GetSHA1(fp)
            If (orig = txCode.Text) Then
                MsgBox("Activation successful.", MsgBoxStyle.Information)
                ' Replacing the key with the activation code lets m_Code report the accepted code.
                m_Code = txCode.Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                m_ActivationAttempts += 1
                If m_ActivationAttempts > 5 Then
                    MsgBox("You have exceeded the activation attempt limit.  Please contact support@softwarevendor.example for activation assistance.", MsgBoxStyle.Information)
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                Else
                    MsgBox("Invalid activation code.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    Private Sub ManualActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fp As String = ""
        Dim ex As String = ""
        Try
            ' If this throws, m_Fingerprint stays empty and the tab is not reset, but the key box
            ' is still filled below.
            fp = MeltaNex.ActivationManagerSimulator.GetFingerprintFromEnv()
            m_Fingerprint = fp
            tabWizard.SelectedIndex = 0
        Catch ex2 As Exception
        End Try
        txKey.Text = m_Code
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tabWizard_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabWizard.TabIndexChanged
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Try
            ' From page 0 or 1 this lands on page 0 and disables Prev; the Next button enables it
            ' again.
            If tabWizard.SelectedIndex <= 1 Then
                btnPrev.Enabled = False
                tabWizard.SelectedIndex = 0
            Else
                tabWizard.SelectedIndex -= 1
            End If
            SetNextText()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Only page index 2 shows Activate, matching the index at which the click handler runs the
    ''' check.
    ''' </summary>
    Private Sub SetNextText()
        If tabWizard.SelectedIndex = 2 Then
            btnActivate.Text = "Activate"
        Else
            btnActivate.Text = "Next >"
        End If
    End Sub
End Class

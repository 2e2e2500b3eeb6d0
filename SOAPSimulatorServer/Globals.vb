''' <summary>
''' Settings of the server program: Config_Info("profilesdirectory") is the folder whose
''' "simulations" subfolder holds the projects (appSettings "profilesdirectory", relative to the
''' program's folder; "profiles" by default), and the options dialog.
''' </summary>
Public Module Globals
    Public Config_Info As New Hashtable(StringComparer.OrdinalIgnoreCase)
    Public Options_Dialog As New OptionsDialog

    Sub New()
        Dim Profiles As String = Configuration.ConfigurationManager.AppSettings("profilesdirectory")
        If String.IsNullOrEmpty(Profiles) Then Profiles = "profiles"
        Config_Info("profilesdirectory") = IO.Path.GetFullPath(IO.Path.Combine(Application.StartupPath, Profiles))
    End Sub
End Module

''' <summary>
''' Options of the server program.
''' </summary>
Public Class OptionsDialog
    Inherits Form

    Public ProjectPathCheckBox As New CheckBox With {.Text = "Open projects only from the profiles folder", .AutoSize = True, .Location = New Point(12, 12)}

    Public Sub New()
        Text = "Options"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(320, 80)
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(232, 45)}
        Controls.Add(ProjectPathCheckBox)
        Controls.Add(btnOK)
        AcceptButton = btnOK
    End Sub
End Class

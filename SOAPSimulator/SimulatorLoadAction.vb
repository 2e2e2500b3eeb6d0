''' <summary>
''' Controls and layout come from the designer half of this class; this half only launches a sibling
''' program on click and highlights captions on hover.
''' </summary>
Public Class SimulatorLoadAction

    Private Sub btnRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRun.Click

        Try
            ' The path is built from the folder this launcher started in, so the target must sit
            ' beside it; if it is missing, Process.Start throws and the empty Catch swallows it.
            Dim executable As String = IO.Path.Combine(Application.StartupPath, "SOAPSimulatorServer.exe")
            Dim argument As String = ""

            System.Diagnostics.Process.Start(executable, argument)

        Catch ex As Exception


        Finally

            ' Finally closes the window whether or not the start succeeded; as the main form,
            ' closing it ends this application.
            Me.Close()

        End Try

    End Sub

    Private Sub btnBuild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuild.Click

        Try

            Dim executable As String = IO.Path.Combine(Application.StartupPath, "SOAPSimulatorEditor.exe")
            Dim argument As String = ""

            System.Diagnostics.Process.Start(executable, argument)

        Catch ex As Exception


        Finally

            Me.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Enter turns the caption white and Leave restores DimGray, the designer's starting colour.
    ''' </summary>
    Private Sub btnRun_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRun.MouseEnter
        lbLaunchRuntime.ForeColor = Color.White
    End Sub

    Private Sub btnRun_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRun.MouseLeave
        lbLaunchRuntime.ForeColor = Color.DimGray
    End Sub

    Private Sub btnBuild_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuild.MouseEnter
        lbLaunchEditor.ForeColor = Color.White
    End Sub

    Private Sub btnBuild_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuild.MouseLeave
        lbLaunchEditor.ForeColor = Color.DimGray
    End Sub
    
End Class

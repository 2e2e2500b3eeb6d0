Option Strict On
Option Explicit On

Public Class SplashEnterprise

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Public; NextIcon reads it to pick the picture to hide, then advances it.
    ''' </summary>
    Public CurrentIndex As Integer

    ''' <summary>
    ''' Hides the picture for the current index, shows the one for the next index, then steps the
    ''' index forward; starting at 0, a call hides Splash1, shows Splash2 and leaves the index at 1.
    ''' </summary>
    Public Sub NextIcon()

        If CurrentIndex >= 0 Then
            Select Case CurrentIndex
                Case 0
                    Splash1.Visible = False
                Case 1
                    Splash2.Visible = False
                Case 2
                    Splash3.Visible = False
                Case 3
                    Splash4.Visible = False
            End Select
            Select Case CurrentIndex + 1
                Case 4
                    Splash1.Visible = True
                    ' Set to -1 so the increment below brings the index back to 0.
                    CurrentIndex = -1
                Case 1
                    Splash2.Visible = True
                Case 2
                    Splash3.Visible = True
                Case 3
                    Splash4.Visible = True
            End Select
        End If

        CurrentIndex = CurrentIndex + 1
        If CurrentIndex > 3 Then CurrentIndex = 0


    End Sub
End Class

Option Strict On
Option Explicit On 

Public Class SplashPersonal

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The interval is in milliseconds, so once the form loads and enables it, Timer1 ticks
        ' every three seconds.
        Timer1.Interval = 3 * 1000
        Timer1.Enabled = True
    End Sub


End Class

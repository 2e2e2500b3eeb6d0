Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The library's own resources: the listener's test certificate (bytes and SHA-1 thumbprint)
    ''' and two toolbar images.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SOAPSimulatorServerLib.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Certificate() As String
            Get
                Return ResourceManager.GetString("Certificate")
            End Get
        End Property

        Friend ReadOnly Property X509Certificate2() As Byte()
            Get
                Return CType(ResourceManager.GetObject("X509Certificate2"), Byte())
            End Get
        End Property

        Friend ReadOnly Property Copy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Copy"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HRLock_16x16_h() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HRLock_16x16_h"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

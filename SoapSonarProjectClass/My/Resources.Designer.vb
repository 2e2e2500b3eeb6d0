Namespace My.Resources
    ''' <summary>
    ''' The project's resources: the machine picture of a load run item.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("SoapSonarProjectClass.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Computer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Computer"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

''' <summary>Which buttons the enterprise-upgrade notice offers.</summary>
Public Class EnterpriseUpgrade
    Public Enum ShowButtonType
        ShowUpgradeButton = 0
        HideUpgradeButton = 1
    End Enum
End Class

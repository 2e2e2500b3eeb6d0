Public Class SimulatorMainNavigationOptions
    ''' <summary>
    ''' The values WSDL = 0 and XML = 1 match the order in which the two items are added to tabPanel
    ''' in InitializeComponent, so reordering either one changes which tab ShowPanel selects.
    ''' </summary>
    Public Enum ProjectMainNavigationPanelType
        WSDL
        XML
    End Enum
    Public Sub ShowPanel(ByVal PanelType As ProjectMainNavigationPanelType)
        Try
            ' The enum value is used directly as the tab index, so XML (1) selects the second
            ' item. Any exception is swallowed, and the caller gets no sign that selection failed.
            tabPanel.SelectedIndex = PanelType
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Overload resolution picks the tab by argument type: a CustomXML reference goes only to the
    ''' XML tab, and any exception from it is ignored.
    ''' </summary>
    Public Sub SetTooltips(ByVal GroupRef As RenbeTor.CustomXML)
        Try
            ProjectXMLMainNavigateOptions1.SetTooltips(GroupRef)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A WSDL reference goes only to the WSDL tab, and any exception is likewise ignored.
    ''' </summary>
    Public Sub SetTooltips(ByVal WSDLRef As RenbeTor.WSDL)
        Try
            ProjectWSDLMainNavigateOptions1.SetTooltips(WSDLRef)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Combines the sections of both tabs. ScoreCard and UpgradeWSDL come only from the WSDL tab,
    ''' and EditXMLComments only from the XML tab.
    ''' </summary>
    Public Enum SimulatorMainNavidateEnum
        Policy
        DataSources
        Documents
        UpgradeWSDL
        EditWSDLComments
        EditXMLComments
        ScoreCard
        Preferences
    End Enum
    ''' <summary>
    ''' Each case maps by name rather than by numeric value, so the two enums' numbers need not line
    ''' up. A child value with no Case raises nothing.
    ''' </summary>
    Private Sub ProjectXMLMainNavigateOptions1_Navigate(Section As ProjectXMLMainNavigateOptions.ProjectXMLMainNavidateEnum) Handles ProjectXMLMainNavigateOptions1.Navigate
        Select Case Section
            Case ProjectXMLMainNavigateOptions.ProjectXMLMainNavidateEnum.DataSources
                RaiseEvent Navigate(SimulatorMainNavidateEnum.DataSources)
            Case ProjectXMLMainNavigateOptions.ProjectXMLMainNavidateEnum.Documents
                RaiseEvent Navigate(SimulatorMainNavidateEnum.Documents)
            Case ProjectXMLMainNavigateOptions.ProjectXMLMainNavidateEnum.EditXMLComments
                RaiseEvent Navigate(SimulatorMainNavidateEnum.EditXMLComments)
            Case ProjectXMLMainNavigateOptions.ProjectXMLMainNavidateEnum.Policy
                RaiseEvent Navigate(SimulatorMainNavidateEnum.Policy)
            Case ProjectXMLMainNavigateOptions.ProjectXMLMainNavidateEnum.Preferences
                RaiseEvent Navigate(SimulatorMainNavidateEnum.Preferences)
        End Select
    End Sub
    ''' <summary>
    ''' Policy, DataSources, Documents and Preferences map to the same values the XML handler uses,
    ''' so the host cannot tell which tab raised them.
    ''' </summary>
    Private Sub ProjectWSDLMainNavigateOptions1_Navigate(Section As ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum) Handles ProjectWSDLMainNavigateOptions1.Navigate
        Select Case Section
            Case ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum.DataSources
                RaiseEvent Navigate(SimulatorMainNavidateEnum.DataSources)
            Case ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum.Documents
                RaiseEvent Navigate(SimulatorMainNavidateEnum.Documents)
            Case ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum.EditWSDLComments
                RaiseEvent Navigate(SimulatorMainNavidateEnum.EditWSDLComments)
            Case ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum.Policy
                RaiseEvent Navigate(SimulatorMainNavidateEnum.Policy)
            Case ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum.ScoreCard
                RaiseEvent Navigate(SimulatorMainNavidateEnum.ScoreCard)
            Case ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum.UpgradeWSDL
                RaiseEvent Navigate(SimulatorMainNavidateEnum.UpgradeWSDL)
            Case ProjectWSDLMainNavigateOptions.ProjectWSDLMainNavidateEnum.Preferences
                RaiseEvent Navigate(SimulatorMainNavidateEnum.Preferences)
        End Select
    End Sub
    ''' <summary>
    ''' The host subscribes here instead of to either child tab, receiving one event for each mapped
    ''' child navigation.
    ''' </summary>
    Public Event Navigate(Section As SimulatorMainNavidateEnum)
End Class

''' <summary>
''' Adds no behaviour; the hits and bytes charts come from InitializeComponent.
''' </summary>
Public Class StatusPanelListeners


End Class

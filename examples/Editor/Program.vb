Imports System.Windows.Forms

''' <summary>
''' Opens frmMain without the start-up licence check of SOAPSimulatorEditor.exe; a project file
''' given as the first argument is loaded, a WSDL file as the second is added to it.
''' </summary>
Module Program
    Sub Main(ByVal Args() As String)
        Application.EnableVisualStyles()
        Dim Editor As New SOAPSimulatorEditor.frmMain
        If Args.Length > 0 AndAlso IO.File.Exists(Args(0)) Then Editor.LoadProject(Args(0))
        If Args.Length > 1 Then Editor.AddWSDL(Args(1))
        Application.Run(Editor)
    End Sub
End Module

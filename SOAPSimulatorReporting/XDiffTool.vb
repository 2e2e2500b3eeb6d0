Public Class XDiffTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Never assigned in this class, so the IsNot test below effectively compares against Nothing.
    ''' </summary>
    Private Null As System.DBNull

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.AxCompareFilesX1.Key = 0 ' Your license code
    End Sub

    ''' <summary>
    ''' Rewrites the generated HTML report in place and returns True only when the rewritten text
    ''' contains the component's difference table markup.
    ''' </summary>
    Public Function CleanReport(ByVal ReportFile As String, ByVal BaselineFilename As String, ByVal ResponseFilename As String, ByVal ExclusionList As ArrayList) As Boolean
        Try
            ' Any exception is caught and swallowed, and the function then returns False.
            CleanReport = True
            Dim fileContents As New System.Text.StringBuilder(MeltaNex.Utils.GetFileContents(ReportFile))
            fileContents.Replace("<html>", "<html>" & vbCrLf & "<link rel=""stylesheet"" type=""text/css"" title=""default"" href=""qareport.css"">" & vbCrLf)
            ' Each Replace changes every exact match; if the report text differs, for example by
            ' one space after the colon, the line stays unchanged.
            fileContents.Replace("Original:  " & BaselineFilename, "Baseline:  <a href=""XML/" & BaselineFilename & """ target=""new"">" & BaselineFilename & "</a>")
            fileContents.Replace("Modified:  " & ResponseFilename, "Response:  <a href=""XML/" & ResponseFilename & """ target=""new"">" & ResponseFilename & "</a>")
            fileContents.Replace("<a href=""http://www.softinterface.com"">Difference Report By www.SoftInterface.COM", "")
            fileContents.Replace("<body>", "<body>" & vbCrLf & "<p align=""center""><img src=""logo.gif"" /><br>")
            ' A Nothing or empty list adds no exclusions section.
            If ExclusionList IsNot Null AndAlso ExclusionList.Count > 0 Then
                Dim Exclusions As String
                Dim exclusionsPrefix As String = "<p align=""center"">XPath Exclusions: <br>" & vbCrLf
                Dim Results As String = "<p align=""center"">Compare File Results: <br>"
                Dim newExclusions As String = exclusionsPrefix
                ' Each exclusion becomes one red line, so a list of "/a/b" and "/c" yields two
                ' lines inside a single centred paragraph.
                For Each Exclusions In ExclusionList
                    newExclusions &= "<font color=""FF0000"">" & Exclusions & "</font><br> " & vbCrLf
                Next
                newExclusions &= "</p>" & vbCrLf
                ' The block is inserted just before the results heading; if that heading text is
                ' absent from the report, the exclusions never appear.
                fileContents.Replace(Results, newExclusions & vbCrLf & Results)
            End If
            Dim fileContentsText As String = fileContents.ToString()
            MeltaNex.Utils.WriteXMLToFile(fileContentsText, ReportFile)
            ' The check runs on the text as written, after the replacements, so it depends only on
            ' the component's table tag surviving them.
            If fileContentsText.IndexOf("<table border="" 1 "" cellpadding="" 0 "" cellspacing="" 0 "" width="" 100%"">") >= 0 Then
                CleanReport = True
            Else
                CleanReport = False
            End If
        Catch ex As Exception
            CleanReport = False

        End Try
    End Function

    ''' <summary>
    ''' Returns False unless the comparison succeeds, the report is written, and CleanReport finds
    ''' the difference table; exceptions also leave it False.
    ''' </summary>
    Public Function Compare(ByVal ReportTitle As String, ByVal Baseline As String, ByRef Response As String, ByVal Outfile As String, Optional ByVal ExclusionList As ArrayList = Nothing) As Boolean
        Try
            Compare = False
            AxCompareFilesX1.FileIgnoreCase = True
            AxCompareFilesX1.FileIgnoreEmptyLines = True
            AxCompareFilesX1.FileIgnoreWhiteSpace = True
            AxCompareFilesX1.FileQuickCompare = False
            AxCompareFilesX1.FileMaster = Baseline
            AxCompareFilesX1.FileSource = Response
            ' The report is built only when this synchronous comparison returns True.
            If (AxCompareFilesX1.FileCompareBeginSynchronous()) Then
                AxCompareFilesX1.ReportFileMaster = System.IO.Path.GetFileName(Baseline)
                AxCompareFilesX1.ReportFileSource = System.IO.Path.GetFileName(Response)
                AxCompareFilesX1.ReportFileTitle = ReportTitle
                AxCompareFilesX1.FileCompareCreateReport(Outfile, 1, 2)
                ' Bare file names are passed so that CleanReport searches for the same names set
                ' on the report above.
                Compare = CleanReport(Outfile, System.IO.Path.GetFileName(Baseline), System.IO.Path.GetFileName(Response), ExclusionList)
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The message box is modal, so a comparison error blocks the caller until it is dismissed,
    ''' even while the form is hidden.
    ''' </summary>
    Private Sub axCompareFilesX1_OnError(ByVal sender As Object, ByVal e As AxCOMPAREFILESXLib._DCompareFilesXEvents_OnErrorEvent) Handles AxCompareFilesX1.OnError
        MsgBox("Error occurred. Code: " + e.errorCode.ToString() + " Description: " + e.errorString, MsgBoxStyle.Information)
    End Sub
End Class

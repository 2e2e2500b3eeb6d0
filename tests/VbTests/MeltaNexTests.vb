' Checks the logging helper's level filter and the XSLT helper TransformDocument.Transform, which
' takes the XML by reference and replaces it with the output. Transform gets a stylesheet path and
' two URL resolvers, and on failure it returns False with text in errorText. Stylesheets are
' written to fixed-name temp files before each call.
Imports System.Xml
Imports MeltaNex

Public Class MeltaNexTests

    <Fact>
    Public Sub WriteDebugLogMessage_DropsLevelsMoreVerboseThanTheConfiguredOne()
        ' GetTempFileName creates an empty file; deleting it leaves a unique unused path, so the
        ' log file starts fresh.
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.Delete(path)
        ' At the level in effect here, Info and Warning entries are written and Debug entries are
        ' dropped.
        Logging.WriteDebugLogMessage("kept", Logging.LoggingLevelEnum.Info, path)
        Logging.WriteDebugLogMessage("warned", Logging.LoggingLevelEnum.Warning, path)
        Logging.WriteDebugLogMessage("dropped", Logging.LoggingLevelEnum.Debug, path)
        Dim text As String = IO.File.ReadAllText(path)
        ' Each kept entry carries its level name, such as "Info: ".
        Assert.Contains("Info: ", text)
        Assert.Contains("kept", text)
        Assert.Contains("warned", text)
        Assert.DoesNotContain("dropped", text)
    End Sub

    <Fact>
    Public Sub Transform_AppliesAStylesheetFile()
        Dim xslPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "meltanex_test.xsl")
        ' The stylesheet turns root a into b holding the text of child c; omit-xml-declaration
        ' keeps the output equal to a bare element string.
        IO.File.WriteAllText(xslPath, "<xsl:stylesheet version=""1.0"" xmlns:xsl=""http://www.w3.org/1999/XSL/Transform""><xsl:output method=""xml"" omit-xml-declaration=""yes""/><xsl:template match=""/a""><b><xsl:value-of select=""c""/></b></xsl:template></xsl:stylesheet>")
        Dim xml As String = "<a><c>hello</c></a>"
        Dim xsl As String = xslPath
        Dim errorText As String = ""
        ' xml is changed in place: "<a><c>hello</c></a>" comes back as "<b>hello</b>".
        Dim ok As Boolean = TransformDocument.Transform(xml, xsl, New XmlUrlResolver(), New XmlUrlResolver(), errorText)
        Assert.True(ok, errorText)
        Assert.Equal("<b>hello</b>", xml)
    End Sub

    <Fact>
    Public Sub Transform_AppliesTheStylesheetOfEachCall()
        Dim firstXsl As String = IO.Path.Combine(IO.Path.GetTempPath(), "meltanex_first.xsl")
        Dim secondXsl As String = IO.Path.Combine(IO.Path.GetTempPath(), "meltanex_second.xsl")
        IO.File.WriteAllText(firstXsl, "<xsl:stylesheet version=""1.0"" xmlns:xsl=""http://www.w3.org/1999/XSL/Transform""><xsl:output method=""xml"" omit-xml-declaration=""yes""/><xsl:template match=""/a""><b><xsl:value-of select=""c""/></b></xsl:template></xsl:stylesheet>")
        IO.File.WriteAllText(secondXsl, "<xsl:stylesheet version=""1.0"" xmlns:xsl=""http://www.w3.org/1999/XSL/Transform""><xsl:output method=""xml"" omit-xml-declaration=""yes""/><xsl:template match=""/a""><d><xsl:value-of select=""c""/></d></xsl:template></xsl:stylesheet>")
        Dim errorText As String = ""
        Dim xml As String = "<a><c>one</c></a>"
        Assert.True(TransformDocument.Transform(xml, firstXsl, New XmlUrlResolver(), New XmlUrlResolver(), errorText), errorText)
        Assert.Equal("<b>one</b>", xml)
        xml = "<a><c>two</c></a>"
        Assert.True(TransformDocument.Transform(xml, secondXsl, New XmlUrlResolver(), New XmlUrlResolver(), errorText), errorText)
        Assert.Equal("<d>two</d>", xml)
    End Sub

    <Fact>
    Public Sub Transform_ReportsAMissingStylesheet()
        Dim xml As String = "<a/>"
        ' A path to a file that does not exist; only a non-empty errorText is checked, because the
        ' wording comes from the framework.
        Dim xsl As String = IO.Path.Combine(IO.Path.GetTempPath(), "no_such_stylesheet.xsl")
        Dim errorText As String = ""
        Assert.False(TransformDocument.Transform(xml, xsl, New XmlUrlResolver(), New XmlUrlResolver(), errorText))
        Assert.NotEmpty(errorText)
    End Sub

End Class

Option Explicit On

Imports System.IO
Imports System.Xml
Imports System.Xml.Xsl
Imports Microsoft.VisualBasic

Public Class TransformDocument
    Shared Null As System.DBNull = Nothing
    ''' <summary>
    ''' Holds the stylesheet compiled by the last successful LoadXSL; it is replaced only after a
    ''' load succeeds.
    ''' </summary>
    Shared oXSLT As System.Xml.Xsl.XslCompiledTransform


    Public Shared Function LoadXSL(ByRef XSL As String, ByRef xslResolver As XmlUrlResolver, ByRef ErrorText As String) As Boolean

        Try
            Dim oXSLDoc As XmlDocument = New XmlDocument
            Dim br, bw, bn, x

            br = XSL
            x = InStr(1, br, "http://", CompareMethod.Text)
            bw = ""
            While x > 0
                bn = Mid(br, 1, x - 1) + "http://dead.address/"
                br = Mid(br, x + 7)
                bw = bw + bn
                x = InStr(1, br, "http://", CompareMethod.Text)
            End While
            bw = bw + br

            XSL = bw

            ' Text starting with an XML declaration is parsed as markup, and anything else is
            ' loaded as a path or URI, with external resolution turned off either way.
            If XSL.StartsWith("<?xml") Then 'inline
                'hier muss der XSLDoc = new sein
                oXSLDoc = New XmlDocument
                oXSLDoc.XmlResolver = Nothing
                oXSLDoc.InnerXml = XSL
            Else
                'hier darf der nicht neu sein von null sein
                oXSLDoc.XmlResolver = Nothing
                oXSLDoc.Load(XSL)
            End If


            oXSLDoc.CreateNavigator()

            Dim oNewXSLT As New System.Xml.Xsl.XslCompiledTransform
            oNewXSLT.Load(oXSLDoc, MakeXsltSetting(), xslResolver)
            oXSLT = oNewXSLT

            Return True
        Catch ex As Exception
            ErrorText = ex.ToString
            Return False
        End Try

    End Function

    Private Shared Function MakeXsltSetting() As XsltSettings
        ' Disables the XSLT document() function and enables embedded script blocks.
        Return New XsltSettings(False, True)
    End Function


    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    Public Shared Function Transform(ByRef XML As String, ByRef XSL As String, ByRef xslResolver As XmlUrlResolver, ByRef docResolver As XmlUrlResolver, ByRef ErrorText As String) As Boolean
        Try
            Dim oXML As XmlDocument

            Dim br, bw, bn, x
            br = XML
            x = InStr(br, "http://")
            bw = ""
            While x > 0
                bn = Mid(br, 1, x - 1) + "http://dead.address/"
                br = Mid(br, x + 7)
                bw = bw + bn
                x = InStr(br, "http://")
            End While
            bw = bw + br
            XML = bw

            oXML = New XmlDocument

            br = XSL
            x = InStr(1, br, "http://", CompareMethod.Text)
            bw = ""
            While x > 0
                bn = Mid(br, 1, x - 1) + "http://dead.address/"
                br = Mid(br, x + 7)
                bw = bw + bn
                x = InStr(1, br, "http://", CompareMethod.Text)
            End While
            bw = bw + br

            XSL = bw

            Dim map As XmlDocument = New XmlDocument
            map.XmlResolver = Nothing
            map.Load("XSL/map.xml")
            For Each o As XmlNode In map.FirstChild.SelectNodes("entry")
                XSL = Replace(XSL, o.Attributes.GetNamedItem("address").Value, o.Attributes.GetNamedItem("file").Value)
            Next

            If LoadXSL(XSL, xslResolver, ErrorText) Then
                Dim o As StringWriter = New StringWriter
                Dim w As XmlTextWriter = New CultureXmlTextWriter(o)

                Dim xrZusatz As XmlReader

                Dim params As New XsltArgumentList()
                ' The same rewritten XML text is passed as the "params" parameter, and its
                ' resolution by docResolver is passed as "doc" in the xslparams namespace.
                params.AddParam("params", "", XML)
                params.AddParam("doc", "http://dead.address/xslparams", docResolver.ResolveUri(Nothing, XML))

                ' The input reader has no resolver either, so external resources referenced by the
                ' data are not fetched.
                xrZusatz = New XmlTextReader(New StringReader(XML)) With {.XmlResolver = Nothing} 'xsltProc
                oXSLT.Transform(xrZusatz, params, w, xslResolver)
                xrZusatz.Close()

                ' On success XML is overwritten with the output text; on failure it keeps the
                ' rewritten input.
                XML = o.ToString

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ErrorText = ex.ToString
            Return False
        Finally
            ' Forces a full collection and waits for finalizers after every call, whether it
            ' succeeded or not.
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
        End Try
    End Function

    ''' <summary>
    ''' Skips the data rewrite, the map lookup and the parameters, but still goes through LoadXSL,
    ''' so the stylesheet is rewritten and oXSLT is replaced.
    ''' </summary>
    Public Function TransformOld(ByRef XML As String, ByVal XSLTSource As String, ByRef ErrorText As String) As Boolean

        Try
            Dim dt As Boolean

            dt = LoadXSL(XSLTSource, New XmlUrlResolver(), ErrorText)
            If dt = False Then
                Return False
            Else


                Dim oSW As StringWriter

                oSW = New StringWriter
                Dim w As XmlTextWriter = New CultureXmlTextWriter(oSW)

                oXSLT.Transform(New XmlTextReader(New StringReader(XML)) With {.XmlResolver = Nothing}, Nothing, w, New XmlUrlResolver())

                XML = oSW.ToString
                Return True
            End If
        Catch e As Exception
            ErrorText = e.ToString
            Return False
        End Try
    End Function

End Class

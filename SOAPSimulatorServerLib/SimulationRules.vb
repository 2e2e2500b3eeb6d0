' Matches an incoming SOAP request against test cases' rules and shapes the simulator's HTTP
' answer. FindTestCase scans the enabled cases and asks RulesHold, which needs every non-excluded
' rule to pass RuleHolds. RuleHolds turns a rule's backslash path into name|index steps, resolves
' them to a request header or walks the XML with ChildNode, and gives the found text to Compare.
' SoapFault and WriteResponse do not depend on matching: one builds an escaped fault envelope for
' the SOAP version that IsSoap12 detects, the other writes status, headers and a UTF-8 body.
Imports System.Xml
Imports System.Text.RegularExpressions
Imports WelsaNo

''' <summary>
''' Picks the test case whose XPath rules hold on a request, and builds the SOAP faults and content
''' types of the simulator's answers. A rule's ElementPath is the rule editor's tree path, e.g.
''' soap:Envelope[0]\soap:Body[0]\m:GetQuote[0]\symbol[0]\ ; a path under "HTTP Headers" names a
''' request header.
''' </summary>
Public Class SimulationRules

    ''' <summary>
    ''' Default content types that WriteResponse sets before a test case's own header lines may
    ''' override them.
    ''' </summary>
    Public Const SOAP11_CONTENTTYPE As String = "text/xml; charset=utf-8"
    Public Const SOAP12_CONTENTTYPE As String = "application/soap+xml; charset=utf-8"

    ''' <summary>
    ''' The first enabled test case all of whose rules hold; cases with rules are tried before
    ''' cases without any (which answer every request). Nothing when none fits.
    ''' </summary>
    Public Shared Function FindTestCase(ByVal Tests As RenbeTor.WSDL.TestCaseCollection, ByVal Request As XmlDocument, ByVal Headers As Specialized.NameValueCollection) As RenbeTor.WSDL.TestCase
        If Tests Is Nothing Then Return Nothing
        ' Pass 0 takes only cases with rules and pass 1 only cases without rules. A rule-less case
        ' therefore answers only when no ruled case matched, and the first enabled one in
        ' collection order wins.
        For Pass As Integer = 0 To 1
            For Each TC As RenbeTor.WSDL.TestCase In Tests
                If Not TC.Enabled Then Continue For
                Dim HasRules As Boolean = TC.XpathExpressions IsNot Nothing AndAlso TC.XpathExpressions.Count > 0
                If HasRules <> (Pass = 0) Then Continue For
                If Not HasRules OrElse RulesHold(TC.XpathExpressions, Request, Headers) Then Return TC
            Next
        Next
        Return Nothing
    End Function

    Public Shared Function RulesHold(ByVal Rules As XPathCriteriaCollection, ByVal Request As XmlDocument, ByVal Headers As Specialized.NameValueCollection) As Boolean
        For Each Rule As XPathCriteria In Rules
            ' Excluded rules are skipped entirely, so an empty collection, or one whose rules are
            ' all excluded, holds for every request.
            If Rule.Exclude Then Continue For
            If Not RuleHolds(Rule, Request, Headers) Then Return False
        Next
        Return True
    End Function

    Private Shared Function RuleHolds(ByVal Rule As XPathCriteria, ByVal Request As XmlDocument, ByVal Headers As Specialized.NameValueCollection) As Boolean
        Dim Steps As New List(Of String)
        For Each s As String In CStr(Rule.ElementPath).Split("\"c)
            ' Each step becomes name|index: "m:GetQuote[0]" gives "m:GetQuote|0", and "symbol"
            ' without brackets gives "symbol|". Only a trailing [n] is taken as the index.
            If s.Trim <> "" Then Steps.Add(Regex.Replace(s.Trim, "\[\d+\]$", "") & "|" & Regex.Match(s.Trim, "\[(\d+)\]$").Groups(1).Value)
        Next
        ' A path of only separators or blanks fails the rule before Compare, even for a
        ' does-not-contain rule.
        If Steps.Count = 0 Then Return False
        Dim Found As Boolean
        Dim Text As String = Nothing
        If Steps(0).StartsWith("HTTP Headers|") Then
            ' Only the second step names the header, with its index part dropped; later steps are
            ' ignored. A missing header leaves Text as Nothing, so Found is False.
            If Steps.Count > 1 AndAlso Headers IsNot Nothing Then Text = Headers(Steps(1).Split("|"c)(0))
            Found = Text IsNot Nothing
        ElseIf Request IsNot Nothing AndAlso Request.DocumentElement IsNot Nothing Then
            ' The walk starts at the document node, so the first step must name the root element,
            ' e.g. soap:Envelope[0]. An empty index means 0. The walk stops at the first step that
            ' resolves to nothing, which leaves Found False.
            Dim Node As XmlNode = Request
            For Each s As String In Steps
                Dim Parts() As String = s.Split("|"c)
                Node = ChildNode(Node, Parts(0), IIf(Parts(1) = "", 0, Val(Parts(1))))
                If Node Is Nothing Then Exit For
            Next
            Found = Node IsNot Nothing
            ' InnerText joins all descendant text, so a path ending on an element compares its
            ' whole text content, and a path ending on an attribute compares the attribute's
            ' value.
            If Found Then Text = Node.InnerText
        End If
        Return Compare(Rule, Found, Text)
    End Function

    ''' <summary>
    ''' The Index-th child element of that name (qualified name first, then local name), else the
    ''' attribute of that name.
    ''' </summary>
    Private Shared Function ChildNode(ByVal Parent As XmlNode, ByVal Name As String, ByVal Index As Integer) As XmlNode
        ' The first pass compares qualified names, so the prefix must be the same as the
        ' request's. The second compares local names with the rule's prefix dropped, so a request
        ' using another prefix still matches. The counter restarts in each pass.
        For Each ByLocal As Boolean In New Boolean() {False, True}
            Dim i As Integer = 0
            For Each Child As XmlNode In Parent.ChildNodes
                If Child.NodeType <> XmlNodeType.Element Then Continue For
                If (Not ByLocal AndAlso Child.Name = Name) OrElse (ByLocal AndAlso Child.LocalName = Name.Substring(Name.IndexOf(":"c) + 1)) Then
                    If i = Index Then Return Child
                    i += 1
                End If
            Next
        Next
        ' An attribute is tried only when no element at that index matched, looked up by the name
        ' with any leading @ removed.
        If Parent.Attributes IsNot Nothing Then Return Parent.Attributes.GetNamedItem(Name.TrimStart("@"c))
        Return Nothing
    End Function

    Private Shared Function Compare(ByVal Rule As XPathCriteria, ByVal Found As Boolean, ByVal Text As String) As Boolean
        ' A missing rule value is compared as the empty string.
        Dim Value As String = IIf(Rule.Value Is Nothing, "", Rule.Value)
        Select Case Rule.CompareSubMode
            ' Only these two modes handle a missing node, and does-not-contain holds when the node
            ' is missing. Every other mode below fails when nothing was found, so Text is never
            ' Nothing there.
            Case XPathCriteria.StringCompareType.ctNodeExists
                Return Found
            Case XPathCriteria.StringCompareType.ctStringDoesNotContain
                Return Not Found OrElse Not Text.Contains(Value)
        End Select
        If Not Found Then Return False
        Select Case Rule.CompareSubMode
            Case XPathCriteria.StringCompareType.ctStringContains
                Return Text.Contains(Value)
            Case XPathCriteria.StringCompareType.ctStringRegEx
                Return Regex.IsMatch(Text, Value)
            Case XPathCriteria.StringCompareType.ctStringLength
                Return Text.Length = Val(Value)
            Case XPathCriteria.StringCompareType.ctStringRange
                ' Bounds split on '-' or ',': "10-20" accepts "15" and rejects "25". A negative
                ' bound such as "-5-5" splits into three parts and fails the length check.
                Dim Bounds() As String = Value.Split("-"c, ","c)
                Return IsNumeric(Text) AndAlso Bounds.Length = 2 AndAlso Val(Text) >= Val(Bounds(0)) AndAlso Val(Text) <= Val(Bounds(1))
            Case XPathCriteria.StringCompareType.ctStringEnumerated
                ' Exact, case-sensitive membership: "USD|EUR" matches "EUR" but not "eur" or "
                ' EUR".
                Return Array.IndexOf(Value.Split(","c, "|"c, ";"c), Text) >= 0
            Case Else
                ' Exact equality, also used for any mode not listed above.
                Return Text = Value
        End Select
    End Function

    Public Shared Function IsSoap12(ByVal ContentType As String) As Boolean
        ' The test is a substring check after lowercasing, so parameters such as charset do not
        ' matter. A missing content type counts as SOAP 1.1.
        Return ContentType IsNot Nothing AndAlso ContentType.ToLower.Contains("application/soap+xml")
    End Function

    ''' <summary>
    ''' A SOAP 1.1 or 1.2 fault of the client's (sender's) side with the given reason.
    ''' </summary>
    Public Shared Function SoapFault(ByVal Soap12 As Boolean, ByVal Reason As String) As String
        ' Escapes <, >, &, quotes and apostrophes so the reason text cannot break the envelope's
        ' XML.
        Reason = Security.SecurityElement.Escape(Reason)
        If Soap12 Then
            Return "<?xml version=""1.0"" encoding=""utf-8""?><env:Envelope xmlns:env=""http://www.w3.org/2003/05/soap-envelope""><env:Body><env:Fault><env:Code><env:Value>env:Sender</env:Value></env:Code><env:Reason><env:Text xml:lang=""en"">" & Reason & "</env:Text></env:Reason></env:Fault></env:Body></env:Envelope>"
        End If
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & Reason & "</faultstring></soap:Fault></soap:Body></soap:Envelope>"
    End Function

    ''' <summary>
    ''' Writes an answer: status code, the test case's response headers (Name: value lines; their
    ''' Content-Type wins over the SOAP version's one) and the body in UTF-8. Returns the bytes sent.
    ''' </summary>
    Public Shared Function WriteResponse(ByVal Response As Net.HttpListenerResponse, ByVal StatusCode As Integer, ByVal Headers As String, ByVal Soap12 As Boolean, ByVal Body As String) As Integer
        Response.StatusCode = StatusCode
        ' Set first so that a Content-Type line among the headers replaces it.
        Response.ContentType = IIf(Soap12, SOAP12_CONTENTTYPE, SOAP11_CONTENTTYPE)
        For Each Line As String In CStr(IIf(Headers Is Nothing, "", Headers)).Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Dim i As Integer = Line.IndexOf(":"c)
            ' Skips lines with no name before a colon and status lines such as "HTTP/1.1 200 OK".
            If i <= 0 OrElse Line.StartsWith("HTTP/") Then Continue For
            Dim Name As String = Line.Substring(0, i).Trim, Value As String = Line.Substring(i + 1).Trim
            Select Case Name.ToLower
                Case "content-type" : Response.ContentType = Value
                ' These headers are dropped; the length comes from the encoded body below.
                Case "content-length", "server", "date", "transfer-encoding", "connection"
                Case Else : Response.Headers(Name) = Value
            End Select
        Next
        ' The length is counted in UTF-8 bytes, not characters: "é" counts as 2, so the return
        ' value can exceed the string's length.
        Dim Bytes() As Byte = Text.Encoding.UTF8.GetBytes(IIf(Body Is Nothing, "", Body))
        Response.ContentLength64 = Bytes.Length
        Response.OutputStream.Write(Bytes, 0, Bytes.Length)
        Return Bytes.Length
    End Function
End Class

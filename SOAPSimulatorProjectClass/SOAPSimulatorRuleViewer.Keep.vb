Partial Public Class SOAPSimulatorRuleViewer

    ''' <summary>
    ''' Writes what the viewer shows back into the test case UpdateSource was given (the reverse of
    ''' PopulateCommonTestCaseSettings): credentials, status code, response and its headers, request
    ''' and its headers. The XPath rules are edited in the test case's own collection already.
    ''' </summary>
    Public Sub KeepTestCase()
        If m_TC Is Nothing Then Exit Sub
        m_TC.Username = ba_user.Text
        m_TC.Password = ba_pass.Text
        m_TC.Domain = ba_domain.Text
        m_TC.UseAuth = UseBasic.Checked
        m_TC.UseDefaultCredentials = cbDefaultCredentials.Checked
        m_TC.ResponseCode = txResponseCode.Text
        m_TC.Response = ResponseSyntax.Text
        m_TC.ResponseHeaders = ResponseSyntaxHeaders.Text
        m_TC.Request = InputSyntax.Text
        MeltaNex.Utils.GetRequestHeaders(m_TC.HTTPHeaders, InputHeaderSyntax.Text)
        m_TC.RequestFieldDisabled = RequestFieldDisabled.Checked
    End Sub

End Class

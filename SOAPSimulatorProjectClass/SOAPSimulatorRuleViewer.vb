Imports WelsaNo

Public Class SOAPSimulatorRuleViewer

    ''' <summary>
    ''' Values are the positions of the TabSoapResponse items added in the designer (Schema Fields,
    ''' XML, Response Tasks, Response Runtime Variables), so reordering those items means changing
    ''' these values too.
    ''' </summary>
    Private Enum TabResponseIndex
        Fields = 0
        XML
        Tasks
        RuntimeVariables
    End Enum
    ''' <summary>
    ''' Mirrors the order of tabSoapRequest items: Request Identification, Request Tasks, Request
    ''' Runtime Variables, Success Criteria.
    ''' </summary>
    Enum TabRequestIndex
        XML = 0
        Tasks = 1
        RuntimeVariables = 2
        SuccessCriteria = 3
    End Enum

    ''' <summary>
    ''' Passed with the header editor's text to GetRequestHeaders, then enumerated to build the
    ''' request variable rows.
    ''' </summary>
    Private m_InputHeaders As New MeltaNex.HTTPHeaderCollection
    Private m_RequestHeadersSent As New MeltaNex.HTTPHeaderCollection
    ''' <summary>
    ''' True only when the success criteria panel was filled during the last load, which happens
    ''' only if its tab was already selected.
    ''' </summary>
    Private m_SuccessCriteriaPopulated As Boolean = False
    Private m_TC As RenbeTor.WSDL.TestCase

    Public Sub UpdateSource(ByVal TC As RenbeTor.WSDL.TestCase)
        Try
            m_TC = TC
            PopulateCommonTestCaseSettings(TC)
        Catch ex As Exception
            ' PopulateCommonTestCaseSettings reports its own errors, so this catch shows only what
            ' escapes that handler.
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub
    Private Sub PopulateCommonTestCaseSettings(ByRef cTestCase As RenbeTor.WSDL.TestCase)
        Try
            ba_user.Text = cTestCase.Username
            ba_pass.Text = cTestCase.Password
            ba_domain.Text = cTestCase.Domain
            UseBasic.Checked = cTestCase.UseAuth
            cbDefaultCredentials.Checked = cTestCase.UseDefaultCredentials
            txResponseCode.Text = cTestCase.ResponseCode
            ResponseSyntax.Text = cTestCase.Response
            ResponseSyntaxHeaders.Text = cTestCase.ResponseHeaders

            '//Request
            InputSyntax.Text = cTestCase.Request
            MeltaNex.Utils.SetRequestHeaders(cTestCase.HTTPHeaders, InputHeaderSyntax.Text)
            RequestFieldDisabled.Checked = cTestCase.RequestFieldDisabled

            ' Must run after the editors above are filled, because UpdateInputVariables and
            ' UpdateResponseVariables read InputHeaderSyntax, InputSyntax and ResponseSyntax.
            SetTestCaseContainerControls(cTestCase)
            UpdateTabLabels(cTestCase)
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Tab items are addressed by fixed position, e.g. three response tasks make item 2 read
    ''' "Response Tasks (3)", and an empty list drops the count.
    ''' </summary>
    Private Sub UpdateTabLabels(ByRef cTestCase As RenbeTor.WSDL.TestCase)
        Try

            If cTestCase.ResponseTasks.Count = 0 Then
                TabSoapResponse.Items(2).Text = "Response Tasks"
            Else
                TabSoapResponse.Items(2).Text = "Response Tasks (" & cTestCase.ResponseTasks.Count & ")"
            End If
            If cTestCase.Tasks.Count = 0 Then
                tabSoapRequest.Items(1).Text = "Request Tasks"
            Else
                tabSoapRequest.Items(1).Text = "Request Tasks (" & cTestCase.Tasks.Count & ")"
            End If

            If cTestCase.SC.Items.Count = 0 Then
                tabSoapRequest.Items(3).Text = "Success Criteria"
            Else
                tabSoapRequest.Items(3).Text = "Success Criteria (" & cTestCase.SC.Items.Count & ")"
            End If
            ' The XML check wins over batch and REST, so an XML case blanks the first response tab
            ' label whatever its other flags say.
            If cTestCase.IsXML() Then
                TabSoapResponse.Items(0).Text = ""
            ElseIf cTestCase.IsBatch() Then
                If cTestCase.BatchFileList.Files.Count = 0 Then
                    TabSoapResponse.Items(0).Text = "Batch Files"
                Else
                    TabSoapResponse.Items(0).Text = "Batch Files (" & cTestCase.BatchFileList.Files.Count & ")"
                End If
            ElseIf cTestCase.IsRest() Then
                TabSoapResponse.Items(0).Text = "REST Query"
            Else
                TabSoapResponse.Items(0).Text = "Schema Fields"
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub SetTestCaseContainerControls(ByRef TC As RenbeTor.WSDL.TestCase)
        Try

            ' Both variable panels get the test case name and RV before the counts are read below.
            XMLPanelRequestVariable.UpdateControl(TC.TestName, TC.RV)
            XmlPanelResponseVariable.UpdateControl(TC.TestName, TC.RV)
            UpdateInputVariables()
            UpdateResponseVariables()

            Me.SuccessCriteria.M_SC = TC.SC
            ' Success criteria are populated only if their tab is already showing, and the flag
            ' records whether that happened.
            If Me.tabSoapRequest.SelectedIndex = TabRequestIndex.SuccessCriteria Then
                Me.SuccessCriteria.PopulatePanel()
                m_SuccessCriteriaPopulated = True
            Else
                m_SuccessCriteriaPopulated = False
            End If
            UpdateXPathSelector(TC)

            Me.ResponseTaskContainer.UpdateControl(TC.ResponseTasks)
            Me.InboundTaskContainer.UpdateControl(TC.Tasks)


            ' Only batch cases push data into the batch container; REST cases do nothing here.
            If TC.IsBatch() Then
                XMLBatchContainer.UpdateSource(TC.BatchFileList)
            ElseIf TC.IsRest() Then
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub UpdateXPathSelector(ByRef TC As RenbeTor.WSDL.TestCase)
        ' The headers are first written into this string, because the selector takes header text
        ' rather than the collection.
        Dim l_strHeaders As String = ""
        MeltaNex.Utils.SetRequestHeaders(TC.HTTPHeaders, l_strHeaders)
        Me.XpathSelector.UpdateSource(TC.XpathExpressions, l_strHeaders, TC.Request)
    End Sub
    Public Sub UpdateInputVariables()
        Dim nVariables As Integer = 0
        Dim Row As ArrayList
        Try
            Row = New ArrayList
            Try
                MeltaNex.Utils.GetRequestHeaders(m_InputHeaders, Me.InputHeaderSyntax.Text)
                For Each Header As MeltaNex.HTTPHeader In m_InputHeaders
                    ' Each header becomes one "Name|Value" row, e.g. Content-Type text/xml gives
                    ' "Content-Type|text/xml".
                    Row.Add(Header.Name & "|" & Header.Value)
                Next
                XMLPanelRequestVariable.UpdateSource(Row, Me.InputSyntax.Text)
            Catch ex As Exception
                MeltaNex.Utils.ShowExceptionDialog(ex)
            End Try

            ' Request counts call GetCount(True), and the response side uses False.
            If Me.XMLPanelRequestVariable.M_RuntimeVariables.GetCount(True) = 0 Then
                Me.tabSoapRequest.Items(TabRequestIndex.RuntimeVariables).Text = "Request Runtime Variables"
            Else
                Me.tabSoapRequest.Items(TabRequestIndex.RuntimeVariables).Text = "Request Runtime Variables (" & Me.XMLPanelRequestVariable.M_RuntimeVariables.GetCount(True) & ")"
            End If

        Catch ex As Exception
        Finally
        End Try
    End Sub
    Public Sub UpdateResponseVariables()
        Dim nVariables As Integer = 0
        Dim Row As ArrayList
        Try
            Row = New ArrayList
            Try
                ' Rows come from m_RequestHeadersSent, not from the response header editor.
                For Each Header As MeltaNex.HTTPHeader In Me.m_RequestHeadersSent
                    Row.Add(Header.Name & "|" & Header.Value)
                Next
                Me.XmlPanelResponseVariable.UpdateSource(Row, Me.ResponseSyntax.Text)
            Catch ex As Exception
                MeltaNex.Utils.ShowExceptionDialog(ex)
            End Try

            ' Same labelling rule as the request side, applied to response item 3.
            If Me.XmlPanelResponseVariable.M_RuntimeVariables.GetCount(False) = 0 Then
                Me.TabSoapResponse.Items(TabResponseIndex.RuntimeVariables).Text = "Response Runtime Variables"
            Else
                Me.TabSoapResponse.Items(TabResponseIndex.RuntimeVariables).Text = "Response Runtime Variables (" & Me.XmlPanelResponseVariable.M_RuntimeVariables.GetCount(False) & ")"
            End If

        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub txResponseCode_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txResponseCode.DoubleClick
    End Sub

    Private Sub SOAPSimulatorRuleViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class

Imports System.EventArgs
Imports System.Data
Imports System.Configuration
Imports System.Web
Imports EligibilityCheckHelper
Imports System.IO
Imports System.Text
Imports ERAReader.BO
Imports ERAReader.BO.Common
Imports ERAReader.BL
Imports System.Web.UI
Imports System.Math
Imports System.Web.UI.WebControls
Imports ERAReader.com.changehealthcare.its
Imports JalteTix
Imports JalteTix.Logger

''' <summary>
''' Code-behind for a claims mailbox page. Button handlers fetch files from the ITS web service and
''' from other sources through the BL classes. Other handlers split stored response files into one
''' record per transaction or report, link those records to submitted 837 requests, and read them
''' back into claim status, error and remittance data. Results reach the user only through
''' tbResponse or the hdErrorMsg alert. Most handlers catch their own exceptions and then either
''' show them or log them through LogToDB.
''' </summary>
Public Class frmClaimRequest
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Holds the file id for the FindResponses predicate. List.Exists passes only the list item to
    ''' the predicate, so btnSegregate_Click copies the current file id here just before calling
    ''' Exists.
    ''' </summary>
    Private N_ResponseId As Decimal = 0
    ''' <summary>
    ''' Holds the report type for FindResponses, set alongside N_ResponseId. Together they make the
    ''' duplicate check match on file, report type and an unlinked request id of zero.
    ''' </summary>
    Private S_ReportType As String = ""
    ''' <summary>
    ''' Connection string read once per page instance from the "constring" app setting. Every
    ''' LogToDB call and the Admin object in LogAuditTrail use it, so a missing setting affects
    ''' logging and auditing in every handler.
    ''' </summary>
    Dim strConString As String = ConfigurationSettings.AppSettings("constring")
    ''' <summary>
    ''' Fallback value that CHECKNULL returns whenever a field is missing, cannot be read or is
    ''' empty. Callers compare CHECKNULL results against literals, so a fallback value never matches
    ''' a segment or record tag.
    ''' </summary>
    Public NA As String = ""

#Region "Page Load"
    ''' <summary>
    ''' Fills the client list and records the login only on the first request. On postbacks the
    ''' dropdown keeps its items through view state, and rebinding would lose the user's selection.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If IsPostBack = False Then
            LoadClient()
            If Not Request.QueryString("uname") Is Nothing Then
                ' The login id is taken from the query string only on the first GET. It is then
                ' read from SessionManager by logging, audit trail and submission code on every
                ' later postback.
                SessionManager.LoginID = Convert.ToString(Request.QueryString("uname"))
            End If
        End If
        ' The output box is cleared on every load, postbacks included. Each button therefore
        ' starts from empty text, and the helpers that append to tbResponse (RPA, ERA and PaySpan)
        ' build only on output from the same request.
        tbResponse.Text = ""
    End Sub
#End Region


#Region "Load Clients"

    ''' <summary>
    ''' Binds the client dropdown from BL.Client.GetClientList. btnGenerateClaim_Click later
    ''' converts the selected value with CDec.
    ''' </summary>
    Private Sub LoadClient()
        Dim lstClient As List(Of BO.Client) = New List(Of BO.Client)()
        Dim oBLClient As BL.Client
        oBLClient = New BL.Client()
        lstClient = oBLClient.GetClientList()
        ddlClient.DataSource = lstClient
        ddlClient.DataBind()
        ' The placeholder is inserted after DataBind so binding does not wipe it out. Its value is
        ' the placeholder text, so if it stays selected, CDec in btnGenerateClaim_Click throws and
        ' that handler's Catch shows the error.
        ddlClient.Items.Insert(0, "--Select---")
    End Sub

#End Region

#Region "Button Click Events"

    ''' <summary>
    ''' Downloads one pending claim response through ITSWS.GetFile using the EDI message type. On
    ''' success it shows the decoded text and stores the raw base64 string through
    ''' ClaimUtil.StoreReadResponses. On a service error it shows the error and stores nothing.
    ''' </summary>
    Protected Sub btnReadResponse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReadResponse.Click
        Try
            LogAuditTrail("CLAIM READ", Date.Now.ToString())
            LogToDB(strConString, MessageType.Information, "Read Getfiles", SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
            Dim isError As Boolean = False
            ' These ServicePointManager settings apply to the whole application domain, not to
            ' this call alone. They must be in place before the proxy opens its connection, and
            ' they also affect every later outgoing HTTPS call in the process.
            System.Net.ServicePointManager.Expect100Continue = True
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3 Or System.Net.SecurityProtocolType.Tls Or System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
            Dim resp As New com.changehealthcare.its.ITSReturn
            Dim objITSWS As New com.changehealthcare.its.ITSWS

            Dim strResponse As String = ""

            objITSWS.Url = ConfigurationManager.AppSettings("ChangeHealthCareITSUrl") 'For Emdeon Production
            ' Credentials and message type come from the Constants class, while the endpoint comes
            ' from configuration. The same proxy pattern appears in Emdeon_ERA_GetFile, which
            ' differs only in the message type passed here.
            resp = objITSWS.GetFile(Constants.EmdeonUserId, Constants.EmdeonPassword, Constants.EDIMessageType)

            ' The service signals success through ErrorCode, compared as text against "0". Any
            ' other code marks the call as failed, whatever the Response field holds.
            If resp.ErrorCode.ToString = "0" Then
                strResponse = resp.Response.ToString
            Else
                isError = True
                ' Failure text has the form "code:response", for example "5:some message". It is
                ' shown to the user rather than stored.
                strResponse = resp.ErrorCode.ToString + ":" + resp.Response.ToString
            End If


            If Not isError Then
                ' base64Decode throws if the payload is not valid base64. Control then jumps to
                ' the Catch below, so the raw response is neither stored nor shown and only a log
                ' row records the failure.
                tbResponse.Text = "Read Successfull : " + base64Decode(strResponse)
                ' The still-encoded string is what gets stored, not the decoded text shown above.
                ' Code that later reads stored responses depends on this storage format.
                ClaimUtil.StoreReadResponses(strResponse)
            Else
                tbResponse.Text = "Error :(Contact IT) : " + strResponse
            End If
            LogToDB(strConString, MessageType.Information, "Read Getfiles done", SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)

        Catch ex As Exception
            ' Exceptions are logged only, so the user sees the empty tbResponse left by Page_Load.
            LogToDB(strConString, MessageType.Error1, ex.Message & " " & ex.StackTrace, SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
        End Try
    End Sub

    Protected Sub btnSegregateNonERA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSegregateNonERA.Click
        GenerateSegregateResponseOfNonERA()
    End Sub
    ''' <summary>
    ''' Runs four BL.Claim report readers in a fixed order on one shared instance. EmdeonError is
    ''' cleared first, the readers fill it, and it is read afterwards. If one reader throws, the
    ''' readers after it do not run, and the Catch shows both the collected error text and the
    ''' exception.
    ''' </summary>
    Protected Sub btnUpdateClaims_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdateClaims.Click
        Dim oBLClaim As ERAReader.BL.Claim = New ERAReader.BL.Claim()
        oBLClaim.EmdeonError = ""
        Try
            oBLClaim.Read_RPT52_X12()
            oBLClaim.Read_RPT05_MRF()
            oBLClaim.Read_RPT53_X12()
            oBLClaim.Read_RPT11_MRF()
            ' A non-empty EmdeonError after all four calls is treated as failure even though no
            ' exception was thrown.
            If oBLClaim.EmdeonError.ToString.Length > 0 Then
                tbResponse.Text = "ERROR : " & oBLClaim.EmdeonError.ToString
            Else
                tbResponse.Text = "EMDEON Message Read"

            End If
        Catch ex As Exception
            If oBLClaim.EmdeonError.ToString.Length > 0 Then
                tbResponse.Text = "ERROR : " & oBLClaim.EmdeonError.ToString & " " & ex.Message
            Else
                tbResponse.Text = "ERROR : " & ex.Message
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same error pattern as btnUpdateClaims_Click, but with TrizettoError and a single call to
    ''' SchedularCallback_Elapsed, invoked directly here instead of by a timer.
    ''' </summary>
    Protected Sub btnTriZetto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTriZetto.Click
        Dim oBLClaim As ERAReader.BL.Claim = New ERAReader.BL.Claim()
        oBLClaim.TrizettoError = ""
        Try
            oBLClaim.SchedularCallback_Elapsed()
            If oBLClaim.TrizettoError.ToString.Length > 0 Then
                tbResponse.Text = "ERROR : " & oBLClaim.TrizettoError.ToString
            Else
                tbResponse.Text = "TriZetto Message Read"
            End If
        Catch ex As Exception
            ' When TrizettoError already holds text, the exception message is not shown. This
            ' differs from btnUpdateClaims_Click, which shows both.
            If oBLClaim.TrizettoError.ToString.Length > 0 Then
                tbResponse.Text = "ERROR : " & oBLClaim.TrizettoError.ToString
            Else
                tbResponse.Text = "ERROR : " & ex.Message
            End If

        End Try
    End Sub
    ''' <summary>
    ''' There is no Handles clause, so this runs only if the page markup wires it to a control's
    ''' click event. It reports through the TrizettoError field even though it calls the RPA 277
    ''' reader.
    ''' </summary>
    Protected Sub btnRPA_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim oBLClaim As ERAReader.BL.Claim = New ERAReader.BL.Claim()
        oBLClaim.TrizettoError = ""
        Try
            oBLClaim.RPA_DownLoadAndRead_277()
            If oBLClaim.TrizettoError.ToString.Length > 0 Then
                tbResponse.Text = "ERROR : " & oBLClaim.TrizettoError.ToString
            Else
                tbResponse.Text = "RPA Message Read"
            End If
        Catch ex As Exception
            If oBLClaim.TrizettoError.ToString.Length > 0 Then
                tbResponse.Text = "ERROR : " & oBLClaim.TrizettoError.ToString
            Else
                tbResponse.Text = "ERROR : " & ex.Message
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Pulls ERA files from three sources in sequence. Each helper appends its own section to
    ''' tbResponse. Each helper wraps its download and read calls in its own Try blocks, so a failed
    ''' download from one source does not skip the sources after it.
    ''' </summary>
    Private Sub btnERA_Click(sender As Object, e As EventArgs) Handles btnERA.Click
        RPA_ERA_GetFile()
        Emdeon_ERA_GetFile()
        PaySpan_GetFile_ReadFile()
    End Sub

    ''' <summary>
    ''' Splits every pending ERA file into one record per 835 transaction, from ST to SE with the
    ''' envelope segments left out. All records are saved in a single call at the end. A per-file
    ''' Try counts failures and moves on, and the summary goes only to the audit trail.
    ''' </summary>
    Protected Sub btnERASegerateFORIT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnERASegerateFORIT.Click
        Dim sb As StringBuilder = New StringBuilder()

        Dim iErr As Integer = 0, strMsg As String, strExceptionMsg As String
        Dim lstClaimInfo As List(Of BO.ClaimInfo)
        Dim objClaim837Request As BL.Claim837Request
        Dim lstPendingFilesInfo As List(Of BO.ClaimInfo), lstSegResponse As List(Of BO.ClaimInfo)
        Dim objClaimInfo As BO.ClaimInfo
        Dim strTempRes() As String
        Dim strType() As String, sb_Res As StringBuilder, strResponseType As String = "", strResponseTypeName As String = ""
        Dim iReadCount As Integer = 0
        Dim lstSegFileInfo As List(Of BO.ClaimInfo)
        lstSegFileInfo = New List(Of BO.ClaimInfo)
        lstClaimInfo = New List(Of BO.ClaimInfo)
        lstPendingFilesInfo = New List(Of BO.ClaimInfo)
        lstSegResponse = New List(Of BO.ClaimInfo)
        objClaim837Request = New BL.Claim837Request()
        sb_Res = New StringBuilder()
        ReDim strType(0)
        strType(0) = "Z-"
        Try
            lstSegFileInfo = objClaim837Request.GetPendingERAFiles()
            For Each objClaimInfo In lstSegFileInfo
                Try
                    ' Files whose name starts with this prefix are only marked read. They are
                    ' never split or counted as transactions.
                    If (objClaimInfo.File_Name.StartsWith("MCDPRD.ACKN.SN#")) Then
                        objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                    Else
                        ReDim strTempRes(0)
                        ' X12 segments end with "~". Index 0 should then be the ISA segment and
                        ' index 2 the first ST segment.
                        strTempRes = objClaimInfo.Emdeon_Response.Split("~")
                        sb_Res = New StringBuilder()
                        ' TrimStart lets leading blanks or line breaks before ISA pass. Files that
                        ' do not start with ISA are left unread and are not marked read here.
                        If (strTempRes(0).TrimStart().StartsWith("ISA")) Then
                            ' The transaction type is judged only from the third segment, which
                            ' assumes the order ISA, GS, ST. A file with fewer than three segments
                            ' throws IndexOutOfRange, which the per-file Catch counts as an error.
                            If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("835") Then
                                For intloop As Integer = 0 To strTempRes.Length - 1
                                    strResponseType = "835"
                                    strResponseTypeName = "ERA"

                                    ' Envelope segments ISA, GS, GE and IEA are left out, so each
                                    ' saved chunk runs from ST to SE. Only CRLF is removed before
                                    ' the test, so a segment such as "\r\nGS*HP" is still
                                    ' recognised as GS.
                                    If Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "ISA" And
                                   Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GS" And
                                   Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GE" And
                                   Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "IEA" Then
                                        sb_Res.Append(strTempRes(intloop))
                                        sb_Res.Append("~")
                                    End If
                                    ' An SE segment closes the current transaction. For example, a
                                    ' file holding ST…SE ST…SE yields two records, each with the
                                    ' same N_GetFile_Response_Id. The buffer is then reset for the
                                    ' next ST.
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "SE" Then
                                        Dim objClaimInfo1 As BO.ClaimInfo = New BO.ClaimInfo()
                                        ' ERA records are not linked to a submitted 837 here, so
                                        ' the request id and claim id stay zero.
                                        objClaimInfo1.N_837RequestId = 0
                                        objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                        objClaimInfo1.N_837_Claim_Id = 0
                                        objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                        objClaimInfo1.Segregated_Response_Type_Name = strResponseTypeName.ToString
                                        objClaimInfo1.Segregated_Response_Type = strResponseType.ToString
                                        lstSegResponse.Add(objClaimInfo1)
                                        ' The source file is marked read at each SE, before the
                                        ' single save at the end of the loop. A file with several
                                        ' transactions is marked once per transaction.
                                        objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                        sb_Res = New StringBuilder()
                                    End If
                                Next
                            End If
                        End If
                    End If
                    ' This counts files finished without an exception, not transactions.
                    ' Acknowledgment files and non-835 files also raise the count, which feeds the
                    ' "segregated" figure in the summary.
                    iReadCount += 1
                Catch ex1 As Exception
                    iErr += 1
                    ' Each failure adds one numbered line with the file name. For example, a
                    ' second failure on file X appends "2. X : message".
                    sb.Append(iErr.ToString() + ". " + objClaimInfo.File_Name + " : " + ex1.Message + System.Environment.NewLine)
                End Try
            Next
            ' Records collected from every file are saved together. An exception here, or one
            ' outside the per-file Try, is logged by the outer Catch and no summary is affected.
            objClaim837Request.SaveSegregatedResponseDetails(lstSegResponse)
        Catch sqlEx As Exception
            LogToDB(strConString, MessageType.Error1, sqlEx.Message & " " & sqlEx.StackTrace, SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
        End Try
        ' The summary text is built from the two counters and the error lines, then sent to the
        ' audit trail. tbResponse is cleared, so nothing appears on screen.
        strMsg = "------------- Segregate the Responses -------------" & System.Environment.NewLine
        strMsg = strMsg & iReadCount.ToString() & " Response(s) segregated sucessfully..!!" & System.Environment.NewLine
        strExceptionMsg = "Exception thrown on " & iErr.ToString & " response(s)." & System.Environment.NewLine & sb.ToString()
        strMsg = strMsg + strExceptionMsg
        tbResponse.Text = ""
        LogAuditTrail(strMsg, DateTime.Now.ToString)
    End Sub
    ''' <summary>
    ''' Reads every segregated 835 record into the database through one reused BL.ERAReader. Each
    ''' record is either counted as a success, or counted as an error with its message. The totals
    ''' go only to the audit trail.
    ''' </summary>
    Protected Sub btnReadERAFORIT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReadERAFORIT.Click
        Dim sb As New System.Text.StringBuilder()
        Dim iErr As Integer = 0, iSuccess As Integer = 0, strMsg As String, strExceptionMsg As String
        Dim lstUnreadERA As List(Of BO.ClaimInfo), obj837Request As BL.Claim837Request, objERA As BL.ERAReader

        LogAuditTrail("Update ERA", Date.Now.ToString())
        lstUnreadERA = New List(Of BO.ClaimInfo)
        obj837Request = New BL.Claim837Request()
        objERA = New BL.ERAReader()
        lstUnreadERA = obj837Request.GetEDISegregatedResponse("835", "ERA")
        For Each objClaimInfo As BO.ClaimInfo In lstUnreadERA
            ' The same ERAReader instance serves every record, so Errormsg is cleared first.
            ' Otherwise an earlier record's error would mark this record as failed too.
            objERA.Errormsg = ""
            Try
                ' The record's stored text, its N_Seg_Id converted to Decimal, its CHouse value
                ' and the current login id are passed to SaveRemittanceAdviceDetails.
                objERA.SaveRemittanceAdviceDetails(objClaimInfo.Response_Text, Convert.ToDecimal(objClaimInfo.N_Seg_Id), objClaimInfo.CHouse, SessionManager.LoginID.ToString())
                ' SaveRemittanceAdviceDetails can report failure through Errormsg without
                ' throwing, so both that path and the Catch raise iErr.
                If objERA.Errormsg <> "" Then
                    iErr += 1
                    sb.Append(iErr.ToString() + ". " & objERA.Errormsg & System.Environment.NewLine)
                Else
                    iSuccess = iSuccess + 1
                End If
            Catch ex As Exception
                iErr += 1
                ' An exception message names the failing n_seg_id so the record can be found. For
                ' example, a failure on seg id 42 reads "ERROR READING ERA(n_seg_id=42)".
                sb.Append(iErr.ToString() + ".  ERROR READING ERA(n_seg_id=" + objClaimInfo.N_Seg_Id.ToString() + ") : " + ex.Message & System.Environment.NewLine)
            End Try
        Next objClaimInfo
        strMsg = "------------- Read ERA(s) into DB -------------" & System.Environment.NewLine
        strMsg = strMsg & iSuccess.ToString() & " ERA(s) read sucessfully..!!" & System.Environment.NewLine
        strExceptionMsg = "Exception thrown on " & iErr.ToString & " ERA(s)." & System.Environment.NewLine & sb.ToString()
        strMsg = strMsg + strExceptionMsg
        LogAuditTrail(strMsg, DateTime.Now.ToString)
    End Sub

    ''' <summary>
    ''' Splits every pending non-ERA response file into records and stores them in one batch at the
    ''' end. Files starting with an MH record are split report by report, from MH to MT. Files
    ''' starting with ISA are split per interchange or per transaction. Other files are stored whole
    ''' only if they contain "RPT-00". Where linking applies, Get837ClaimInfo must find the
    ''' submitted 837 request or the chunk is dropped.
    ''' </summary>
    Protected Sub GenerateSegregateResponseOfNonERA()
        LogAuditTrail("Segerate the non ERA response", Date.Now.ToString())
        Dim strType() As String
        ' This is the running control number sent as ST_Ctrl_Num in the lookup. It starts at 1000
        ' for each report, and each FI record adds its field 6. For example, FI field 6 equal to 5
        ' gives 1005. A CI record resets it to 0.
        Dim iST_Control As Integer = 0
        Dim lstClaimInfo As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)()
        Dim objClaim837Request As BL.Claim837Request = New BL.Claim837Request()
        Dim lstSegResponse As List(Of BO.ClaimInfo)
        Dim objClaimInfo As BO.ClaimInfo, objClaimInfo1 As BO.ClaimInfo
        Dim strTempRes() As String
        Dim newFlag As Boolean = False
        Dim strResponseType As String = ""
        Dim strResponseTypeName As String = ""
        Dim sb_Res As StringBuilder = New StringBuilder()
        Dim claimInfo_No As ClaimInfo
        Dim is835File As Boolean = False
        Dim isValidResponse As Boolean = False
        Dim isSegWise As Boolean = False
        ' These flags are set by the HL segment id in 277 files and select which segments are read
        ' for tracking, client and claim data. They are declared outside the file loop, so they
        ' carry over into the next file until an HL segment resets them.
        Dim is277CAResponse As Boolean = False, isRPT52Response As Boolean = False, isRPT53Response As Boolean = False, isRPT05Response As Boolean = False
        lstSegResponse = New List(Of BO.ClaimInfo)
        ' This receives text after "Z-" through implicit conversion, since Option Strict is off.
        ' Non-numeric text throws, which the per-file Catch swallows, and the rest of that file is
        ' dropped.
        Dim iClaim As Decimal = 0.0
        Dim ClientId As Decimal = 0.0
        Dim iTxId As Decimal = 0.0
        Dim strReferenceQualifier As String = ""
        Dim strTrackingNo As String = "", strNPI As String = ""
        ' strType is the one-element separator array that String.Split uses to take the part after
        ' "Z-". For example, "ABCZ-1234" splits into "ABC" and "1234", and GetValue(1) gives
        ' "1234". Without "Z-" in the text, GetValue(1) throws.
        ReDim strType(0)
        strType(0) = "Z-"
        Try
            lstClaimInfo = objClaim837Request.GetPendingEmdeonNonERAResponseFiles()

            For Each objClaimInfo In lstClaimInfo
                ReDim strTempRes(0)
                strTempRes = objClaimInfo.Emdeon_Response.Split("~")
                Try
                    ' A file starting with MH is a pipe-delimited report file. All linking state
                    ' is reset here so values from the previous file cannot reach this one.
                    If strTempRes(0).TrimStart().StartsWith("MH") Then
                        iST_Control = 1000
                        iClaim = 0.0
                        strTrackingNo = ""
                        iTxId = 0.0
                        ClientId = 0.0
                        isValidResponse = False
                        strReferenceQualifier = ""
                        For intLoop As Integer = 0 To strTempRes.Length - 1
                            ' An MH record starts a report section and clears the buffer. Field 6
                            ' gives the type name, and field 8 goes through GetReportType, so "05"
                            ' becomes "RPT-05". The two lookup tables then set the stored read
                            ' status and decide whether FI and CI records are used for linking.
                            If Replace(Replace(Replace(strTempRes(intLoop), " ", ""), " ", "").Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "MH" Then
                                sb_Res = New StringBuilder()
                                strResponseTypeName = Replace(Replace(strTempRes(intLoop), " ", "").Split("|").GetValue(6).ToString().Trim(), vbCrLf, "")
                                strResponseType = GetReportType(Replace(Replace(strTempRes(intLoop), " ", "").Split("|").GetValue(8).ToString(), vbCrLf, ""))
                                is835File = FileReadStatus(strResponseType)
                                isSegWise = FileWiseMapping(strResponseType)
                            End If

                            ' Records are kept only once an MH record has set a type. Because a
                            ' file reaches this branch only if its first record is MH, collection
                            ' starts with the MH record itself.
                            If Not strResponseType = "" Then
                                If (isSegWise) Then
                                    ' An FI record whose field 9 starts with "EP" supplies the
                                    ' tracking number and adds field 6 to the control number. It
                                    ' also resets the claim id so a claim from an earlier CI
                                    ' record does not carry into this file section.
                                    If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 0) = "FI" Then
                                        If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 9).StartsWith("EP") Then
                                            strTrackingNo = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 9)
                                            iST_Control += CInt(CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 6))
                                            iClaim = 0.0
                                        End If
                                        strNPI = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 23)
                                        Dim objCBL_Client As BL.Client = New BL.Client()
                                        ' The client is found from field 23 by trying three
                                        ' lookups in turn: tax id, provider setting and provider
                                        ' insurance setting. The first non-zero result wins, and
                                        ' each lookup receives the value in encrypted form. Every
                                        ' FI record repeats the lookups and replaces ClientId.
                                        ClientId = objCBL_Client.GetClientIdFromTaxid(Cryptography.Encrypt(strNPI))
                                        If ClientId = 0 Then
                                            ClientId = objCBL_Client.GetClientIdFromProviderSetting(Cryptography.Encrypt(strNPI))
                                        End If
                                        If ClientId = 0 Then
                                            ClientId = objCBL_Client.GetClientIdFromProviderInsranceSetting(Cryptography.Encrypt(strNPI))
                                        End If
                                    End If

                                    ' A CI record overrides the tracking number with field 4 and
                                    ' takes the claim number from the part of field 7 after "Z-".
                                    ' It also sets the control number to 0 before the lookup at
                                    ' MT.
                                    If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 0) = "CI" Then
                                        strTrackingNo = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 4)
                                        strReferenceQualifier = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 7)
                                        iClaim = strReferenceQualifier.Split(strType, StringSplitOptions.None).GetValue(1).ToString()
                                        iST_Control = 0
                                        ' The client is looked up from CI fields only while no FI
                                        ' record has set one. Field 20 goes through the three-step
                                        ' chain, then field 22 through the same chain, then field
                                        ' 51 through GetClientIdNPI alone.
                                        If ClientId = 0 Then
                                            strNPI = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 20)
                                            Dim objCBL_Client As BL.Client = New BL.Client()
                                            ClientId = objCBL_Client.GetClientIdFromTaxid(Cryptography.Encrypt(strNPI))
                                            If ClientId = 0 Then
                                                ClientId = objCBL_Client.GetClientIdFromProviderSetting(Cryptography.Encrypt(strNPI))
                                            End If
                                            If ClientId = 0 Then
                                                ClientId = objCBL_Client.GetClientIdFromProviderInsranceSetting(Cryptography.Encrypt(strNPI))
                                            End If
                                        End If
                                        If ClientId = 0 Then
                                            strNPI = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 22)
                                            Dim objCBL_Client As BL.Client = New BL.Client()
                                            ClientId = objCBL_Client.GetClientIdFromTaxid(Cryptography.Encrypt(strNPI))
                                            If ClientId = 0 Then
                                                ClientId = objCBL_Client.GetClientIdFromProviderSetting(Cryptography.Encrypt(strNPI))
                                            End If
                                            If ClientId = 0 Then
                                                ClientId = objCBL_Client.GetClientIdFromProviderInsranceSetting(Cryptography.Encrypt(strNPI))
                                            End If
                                        End If

                                        If ClientId = 0 Then
                                            strNPI = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "|", 51)
                                            Dim objCBL_Client As BL.Client = New BL.Client()
                                            ClientId = objCBL_Client.GetClientIdNPI(Cryptography.Encrypt(strNPI))

                                        End If
                                    End If
                                End If
                                ' Every record is buffered with its "~" terminator restored, MH
                                ' and MT included, so a stored report keeps its original record
                                ' layout.
                                sb_Res.Append(strTempRes(intLoop))
                                sb_Res.Append("~")
                                ' An MT record closes the report section. The trailing "~" is
                                ' removed first, so a section "MH|…~FI|…~MT|…~" is stored as
                                ' "MH|…~FI|…~MT|…".
                                If Replace(Replace(strTempRes(intLoop), " ", "").Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "MT" Then
                                    sb_Res = sb_Res.Remove(sb_Res.Length - 1, 1)
                                    If (isSegWise) Then
                                        claimInfo_No = New BO.ClaimInfo()
                                        claimInfo_No.ClientId = ClientId
                                        claimInfo_No.Emdeon_Tracking_Num = strTrackingNo
                                        claimInfo_No.ST_Ctrl_Num = iST_Control
                                        claimInfo_No.N_837_Claim_Id = iClaim
                                        claimInfo_No.Response_File_Type = ""
                                        Try
                                            ' Get837ClaimInfo fills N_837RequestId and
                                            ' N_837_Claim_Id on the object passed in, since it is
                                            ' a reference type. A non-zero request id is the only
                                            ' test that marks the section as linked. A lookup
                                            ' exception drops the section instead of the file.
                                            BL.Claim837Request.Get837ClaimInfo(claimInfo_No)
                                            iTxId = claimInfo_No.N_837RequestId
                                            iClaim = claimInfo_No.N_837_Claim_Id
                                            If Not iTxId = 0 Then
                                                isValidResponse = True
                                            End If
                                        Catch ex2 As Exception
                                            iTxId = 0
                                            iClaim = 0
                                            isValidResponse = False
                                        End Try
                                    Else
                                        ' Report types without FI/CI linking are always stored,
                                        ' and their request and claim ids stay zero.
                                        isValidResponse = True
                                    End If

                                    If isValidResponse Then
                                        objClaimInfo1 = New BO.ClaimInfo()
                                        objClaimInfo1.N_837RequestId = iTxId
                                        objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                        objClaimInfo1.N_837_Claim_Id = iClaim
                                        objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                        objClaimInfo1.Segregated_Response_Type_Name = strResponseTypeName.ToString
                                        objClaimInfo1.Segregated_Response_Type = strResponseType.ToString
                                        ' The value from FileReadStatus is stored as the record's
                                        ' read status. It is True for most report types and False
                                        ' for those that still need reading, such as RPT-05,
                                        ' RPT-11, RPT-52 and RPT-53.
                                        objClaimInfo1.Response_Read_Status = is835File
                                        lstSegResponse.Add(objClaimInfo1)

                                    End If
                                    ' Linking state is reset after each MT, so a file with two
                                    ' reports links each one only from its own FI and CI records.
                                    iST_Control = 1000
                                    iClaim = 0.0
                                    strTrackingNo = ""
                                    iTxId = 0.0
                                    ClientId = 0
                                    isValidResponse = False
                                    strReferenceQualifier = ""
                                    strNPI = ""

                                End If
                            End If
                        Next
                    ElseIf strTempRes(0).TrimStart().StartsWith("ISA") Then
                        ' ISA files are X12 files. The transaction type comes from segment index 2
                        ' and is checked again on every pass of the loop, so ST*999 and ST*277
                        ' files take different paths below.
                        For intLoop As Integer = 0 To strTempRes.Length - 1
                            If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "ISA" Then
                                ' Each ISA segment starts a new buffer, so a file with several
                                ' interchanges yields one chunk per interchange.
                                sb_Res = New StringBuilder()
                            End If
                            If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("999") Then
                                strResponseTypeName = "999 Implementation Acknowledgment"
                                strResponseType = "999"
                                is835File = FileReadStatus(strResponseType)
                            End If

                            ' Only the type name is set here for 277 files. The type itself,
                            ' RPT-52 or RPT-53, is set later from the first NM1 segment that
                            ' matches.
                            If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("277") Then
                                strResponseTypeName = "277CA"
                            End If
                            ' HL field 1 is the hierarchical id. A value of 1 selects the first
                            ' level, 2 raises the RPT-53 flag, 3 raises the RPT-05 flag, and 4 or
                            ' more raises the RPT-52 flag. For example, "HL*5*3*PT" gives 5, so
                            ' the RPT-52 flag is set. A non-numeric id makes CInt throw, and the
                            ' file is dropped.
                            If strResponseTypeName = "277CA" Then
                                If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "HL" Then
                                    If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "1" Then
                                        is277CAResponse = True
                                        isRPT52Response = False
                                        isRPT53Response = False
                                        isRPT05Response = False
                                    End If
                                    If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "2" Then
                                        isRPT53Response = True
                                        is277CAResponse = False
                                        isRPT52Response = False
                                        isRPT05Response = False
                                    End If
                                    If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "3" Then
                                        isRPT53Response = False
                                        is277CAResponse = False
                                        isRPT52Response = False
                                        isRPT05Response = True
                                    End If
                                    If CInt(Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(1).ToString().Trim(), vbCrLf, "")) >= 4 Then
                                        isRPT52Response = True
                                        is277CAResponse = False
                                        isRPT53Response = False
                                        isRPT05Response = False
                                    End If
                                End If
                                ' Within the first HL level, an NM1 whose field 3 equals the
                                ' literal checked here makes the file RPT-52. An NM1 with entity
                                ' code PR makes it RPT-53, and the buffer is cut back to start at
                                ' "ST*277*". If that text is not in the buffer, IndexOf returns -1
                                ' and Remove throws.
                                If is277CAResponse Then
                                    If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "NM1" Then
                                        If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(3).ToString().Trim(), vbCrLf, "").ToUpper() = "EMDEON" Then
                                            strResponseType = "RPT-52"
                                            is835File = FileReadStatus(strResponseType)
                                        End If
                                    End If
                                    If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "NM1" Then
                                        If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(1).ToString().Trim(), vbCrLf, "").ToUpper() = "PR" Then
                                            sb_Res.Remove(0, sb_Res.ToString().IndexOf("ST*277*"))
                                            strResponseType = "RPT-53"
                                            is835File = FileReadStatus(strResponseType)
                                        End If
                                    End If

                                    ' For RPT-52, a TRN whose field 2 starts with "EP" supplies
                                    ' the tracking number used in the claim lookups below.
                                    If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 0) = "TRN" And strResponseType = "RPT-52" Then
                                        If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 2).StartsWith("EP") Then
                                            strTrackingNo = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 2)
                                        End If
                                    End If
                                End If
                                ' Under HL id 3, the client comes from NM1 field 9 through
                                ' GetClientIdNPI. If that finds nothing, TRN field 2 is tried
                                ' through the tax-id, provider setting and insurance setting
                                ' chain.
                                If isRPT05Response Then
                                    If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 0) = "NM1" Then
                                        strNPI = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 9)
                                        Dim objCBL_Client As BL.Client = New BL.Client()
                                        ClientId = objCBL_Client.GetClientIdNPI(Cryptography.Encrypt(strNPI))

                                    End If

                                    If (ClientId = 0) And (CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 0)) = "TRN" Then
                                        strNPI = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 2)
                                        Dim objCBL_Client As BL.Client = New BL.Client()
                                        ClientId = objCBL_Client.GetClientIdFromTaxid(Cryptography.Encrypt(strNPI))
                                        If ClientId = 0 Then
                                            ClientId = objCBL_Client.GetClientIdFromProviderSetting(Cryptography.Encrypt(strNPI))
                                        End If
                                        If ClientId = 0 Then
                                            ClientId = objCBL_Client.GetClientIdFromProviderInsranceSetting(Cryptography.Encrypt(strNPI))
                                        End If

                                    End If
                                End If
                                ' Under HL ids of 4 or more, a TRN*2 or REF*EJ segment gives a
                                ' claim reference. The part after "Z-" becomes the claim id, and
                                ' newFlag triggers one lookup per reference. For example,
                                ' "REF*EJ*ABCZ-77" looks up claim 77 with the current client,
                                ' tracking number and report type.
                                If isRPT52Response Then
                                    If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 0) = "TRN" And
                                            CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 1) = "2" Then
                                        newFlag = True
                                        strReferenceQualifier = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 2)
                                        iClaim = strReferenceQualifier.Split(strType, StringSplitOptions.None).GetValue(1).ToString()
                                    End If
                                    If CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 0) = "REF" And
                                            CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 1) = "EJ" Then
                                        newFlag = True
                                        strReferenceQualifier = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 2)
                                        iClaim = strReferenceQualifier.Split(strType, StringSplitOptions.None).GetValue(1).ToString()
                                    End If

                                    If newFlag Then
                                        claimInfo_No = New BO.ClaimInfo()
                                        claimInfo_No.ClientId = ClientId
                                        claimInfo_No.Emdeon_Tracking_Num = strTrackingNo
                                        claimInfo_No.N_837_Claim_Id = iClaim
                                        claimInfo_No.ST_Ctrl_Num = 0
                                        claimInfo_No.Response_File_Type = strResponseType
                                        Try
                                            BL.Claim837Request.Get837ClaimInfo(claimInfo_No)
                                            iTxId = claimInfo_No.N_837RequestId
                                            iClaim = claimInfo_No.N_837_Claim_Id
                                            If Not iTxId = 0 Then
                                                isValidResponse = True
                                            Else
                                                isValidResponse = False
                                            End If
                                        Catch ex3 As Exception
                                            iTxId = 0
                                            iClaim = 0
                                            isValidResponse = False
                                        End Try
                                        newFlag = False
                                    End If
                                End If
                            Else
                                ' A 999 file is linked by the interchange control number, which is
                                ' ISA element 13, together with file type "999". Linking happens
                                ' once per ISA segment.
                                If strResponseType = "999" And (CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 0)) = "ISA" Then
                                    Dim sISA_CTRL_NO As Decimal = 0
                                    sISA_CTRL_NO = CHECKNULL(Replace(strTempRes(intLoop), " ", ""), "*", 13)
                                    claimInfo_No = New BO.ClaimInfo()
                                    claimInfo_No.ClientId = ClientId
                                    claimInfo_No.Emdeon_Tracking_Num = Nothing
                                    claimInfo_No.N_837_Claim_Id = 0
                                    claimInfo_No.ST_Ctrl_Num = 0
                                    claimInfo_No.ISA_Ctrl_Num = sISA_CTRL_NO
                                    claimInfo_No.Response_File_Type = "999"
                                    Try
                                        BL.Claim837Request.Get837ClaimInfo(claimInfo_No)
                                        iTxId = claimInfo_No.N_837RequestId
                                        If Not iTxId = 0 Then
                                            isValidResponse = True
                                        Else
                                            isValidResponse = False
                                        End If
                                    Catch ex4 As Exception
                                        iTxId = 0
                                        iClaim = 0
                                        isValidResponse = False
                                    End Try

                                End If
                            End If
                            ' RPT-53 chunks run from ST to SE with the envelope left out, like the
                            ' 835 split. A chunk is kept only if the last claim lookup succeeded,
                            ' and linking state is reset at every SE whether or not the chunk was
                            ' kept.
                            If strResponseType = "RPT-53" Then
                                If Not Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString(), vbCrLf, "") = "ISA" And
                                        Not Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString(), vbCrLf, "") = "GS" And
                                        Not Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString(), vbCrLf, "") = "GE" And
                                        Not Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString(), vbCrLf, "") = "IEA" Then
                                    sb_Res.Append(strTempRes(intLoop))

                                    sb_Res.Append("~")
                                End If
                                If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "SE" Then
                                    If isValidResponse Then
                                        objClaimInfo1 = New BO.ClaimInfo()
                                        objClaimInfo1.N_837RequestId = iTxId
                                        objClaimInfo1.N_837_Claim_Id = iClaim
                                        objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                        objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                        objClaimInfo1.Segregated_Response_Type_Name = strResponseTypeName.ToString
                                        objClaimInfo1.Segregated_Response_Type = strResponseType.ToString
                                        objClaimInfo1.Response_Read_Status = is835File
                                        lstSegResponse.Add(objClaimInfo1)

                                        sb_Res = New StringBuilder()

                                    End If
                                    iST_Control = 1000
                                    iClaim = 0.0
                                    strTrackingNo = ""
                                    iTxId = 0.0
                                    ClientId = 0
                                    isValidResponse = False
                                    strReferenceQualifier = ""
                                    strNPI = ""
                                End If
                            Else
                                ' Every other type keeps the whole interchange, envelope included.
                                ' The record closes at IEA, so a 999 or RPT-52 file yields one
                                ' record per ISA…IEA.
                                sb_Res.Append(strTempRes(intLoop))
                                sb_Res.Append("~")
                                If Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "IEA" Or
                                    Replace(Replace(strTempRes(intLoop), " ", "").Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "IEA" Then
                                    If isValidResponse Then
                                        objClaimInfo1 = New BO.ClaimInfo()
                                        objClaimInfo1.N_837RequestId = iTxId
                                        objClaimInfo1.N_837_Claim_Id = iClaim
                                        objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                        objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                        objClaimInfo1.Segregated_Response_Type_Name = strResponseTypeName.ToString
                                        objClaimInfo1.Segregated_Response_Type = strResponseType.ToString
                                        objClaimInfo1.Response_Read_Status = is835File
                                        lstSegResponse.Add(objClaimInfo1)
                                    End If
                                    iST_Control = 1000
                                    iClaim = 0.0
                                    strTrackingNo = ""
                                    iTxId = 0.0
                                    ClientId = 0
                                    isValidResponse = False
                                    strReferenceQualifier = ""
                                    strNPI = ""
                                End If
                            End If
                        Next
                    Else
                        ' A file that starts with neither MH nor ISA is stored whole, and only if
                        ' its text contains "RPT-00". Any other such file produces no record and
                        ' is not marked read here.
                        If (objClaimInfo.Emdeon_Response.Contains("RPT-00")) Then
                            strResponseTypeName = "CUSTOMER SERVICE ALERT"
                            strResponseType = "RPT-00"
                            is835File = FileReadStatus(strResponseType)
                            objClaimInfo1 = New BO.ClaimInfo()
                            objClaimInfo1.N_837RequestId = 0
                            objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                            objClaimInfo1.Segregated_Response = objClaimInfo.Emdeon_Response
                            objClaimInfo1.N_837_Claim_Id = 0
                            objClaimInfo1.Segregated_Response_Type_Name = strResponseTypeName.ToString
                            objClaimInfo1.Segregated_Response_Type = strResponseType.ToString
                            objClaimInfo1.Response_Read_Status = is835File
                            lstSegResponse.Add(objClaimInfo1)
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next objClaimInfo
            ' Chunks from every file, including any added before a file's parse failed, are saved
            ' in one call. The success text is shown even if some files were dropped by the silent
            ' per-file Catch.
            objClaim837Request.SaveSegregatedResponseDetailsOfNonERA(lstSegResponse)
            tbResponse.Text = "Success: Segregate the Reponses "
        Catch ex As Exception
            tbResponse.Text = "ERROR : " & ex.Message
        End Try
    End Sub

#End Region

#Region "Read 835 Sub Tasks"
    ''' <summary>
    ''' Maps a report type to the read status stored on each segregated record. Leading and trailing
    ''' spaces are trimmed first. Types not listed reach Return Nothing, which a Boolean function
    ''' turns into False. For example, "RPT-05A" gives True, while "RPT-05" and "RPT-07" give False.
    ''' </summary>
    Private Function FileReadStatus(ByVal strReport As String) As Boolean
        Dim strTempReportType As String = strReport.Trim()
        Select Case strTempReportType
            Case "RPT-00" ' 277CA
                Return True
            Case "RPT-01" '277CA
                Return True
            Case "RPT-02" '277CA
                Return True
            Case "RPT-03" '277CA
                Return True
            Case "RPT-04" '835 ERA 835 Electronic  Remittance Advice
                Return True
            Case "RPT-04A" ' (MRF) 835 ERA Machine Readable  Format (MRF)
                Return True
            Case "RPT-05" '988 Electronic Corrected Claim Status Response
                Return False
            Case "RPT-05A" ' (MRF) 988 Electronic Corrected Claim Status Response (MRF)
                Return True
            Case "RPT-06" '277CA Non EDI and Manual Claims Report
                Return True
            Case "RPT-08" '819 Accounts Receivable Summary
                Return True
            Case "RPT-09" '999/997 Errors (EDI Claims)
                Return True
            Case "RPT-10" 'Read Batch Response
                Return True
            Case "RPT-11" 'TA1_7 Corrected Claim 277CA - RPT-53 Electronic Implementation Claim Status Response
                Return False
            Case "999" '999 Implementation Acknowledgement for Health Care Insurance
                Return True
            Case "RPT-52" ' 277 Health Care Information Status Notification
                Return False

            Case "RPT-53" ' 277 Health Care Information Status Notification Implementation Claim Status Response
                Return False
            Case Else
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Decides whether an MH report's FI and CI records must be linked to a submitted 837 before it
    ''' is stored. Unlisted types, such as "999" or "RPT-52", return Nothing, which becomes False.
    ''' FileWiseReports holds the same table, so a change to one should be made in both.
    ''' </summary>
    Private Function FileWiseMapping(ByVal strReport As String) As Boolean

        Dim strTempReportType As String = strReport.Trim()
        Select Case strTempReportType
            Case "RPT-00" '277CA
                Return False
            Case "RPT-01" '277CA
                Return False
            Case "RPT-02" '277CA
                Return True
            Case "RPT-03" '277CA
                Return True
            Case "RPT-04" '835 ERA 835 Electronic  Remittance Advice
                Return True
            Case "RPT-04A" ' (MRF) 835 ERA Machine Readable  Format (MRF)
                Return True
            Case "RPT-05" '988 Electronic Corrected Claim Status Response
                Return True
            Case "RPT-05A" ' (MRF) 988 Electronic Corrected Claim Status Response (MRF)
                Return True
            Case "RPT-06" '277CA Non EDI and Manual Claims Report
                Return False
            Case "RPT-08" '819 Accounts Receivable Summary
                Return False
            Case "RPT-09" '999/997 Errors (EDI Claims)
                Return False
            Case "RPT-10" 'Read Batch Response
                Return False
            Case "RPT-11" 'TA1_7 Corrected Claim 277CA - RPT-53 Electronic Implementation Claim Status Response
                Return False
        End Select
        Return Nothing
    End Function


    ''' <summary>
    ''' Decodes base64 text as UTF-8. The decoder first counts the characters, then fills an array
    ''' of exactly that size. An empty input gives zero bytes, an empty array and an empty string.
    ''' Invalid base64 throws a FormatException, which is wrapped in a new Exception whose message
    ''' is prefixed and loses the original type.
    ''' </summary>
    Public Function base64Decode(ByVal data As String) As String

        Try
            Dim encoder As New System.Text.UTF8Encoding()
            Dim utf8Decode As System.Text.Decoder = encoder.GetDecoder()

            Dim todecode_byte As Byte() = Convert.FromBase64String(data)
            Dim charCount As Integer = utf8Decode.GetCharCount(todecode_byte, 0, todecode_byte.Length)
            Dim decoded_char(charCount - 1) As Char
            utf8Decode.GetChars(todecode_byte, 0, todecode_byte.Length, decoded_char, 0)
            Dim result As New [String](decoded_char)
            Return result
        Catch ex As Exception
            Throw New Exception("Error in base64Decode" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prefixes the report number and then trims the whole result. For example, "05 " becomes
    ''' "RPT-05", but " 05" becomes "RPT- 05" because the inner space survives.
    ''' </summary>
    Private Function GetReportType(ByVal strType As String) As String
        Dim strTempReportType As String = ""
        strTempReportType = "RPT-" + strType
        Return strTempReportType.Trim()
    End Function

    ''' <summary>
    ''' Runs the RPA download, then the reading of the downloaded ERA files. The BL object reports
    ''' through its error text and success and failure counters, so each is reset before its phase.
    ''' The collected summary goes only to the function-flow log. tbResponse always gets a fixed
    ''' success line, whatever the counts show.
    ''' </summary>
    Private Sub RPA_ERA_GetFile()
        Dim objRPALBL As BL.RPA
        objRPALBL = New BL.RPA()
        ' The login id is passed to the BL object, presumably for its own logging. It is read from
        ' SessionManager, which Page_Load fills only from the first request's query string.
        objRPALBL._IxtavioLoginId = SessionManager.LoginID.ToString()

        Dim strResponse As String = "------------- RPA -------------" & System.Environment.NewLine
        objRPALBL.LogFunctionflow("STARTS : RPA File dowload" & Date.Now.ToString())
        objRPALBL.RPAError = ""
        objRPALBL.RPAdownloadErrorFileCount = 0
        objRPALBL.RPAdownloadSuccessFileCount = 0
        Try
            ' Download failures are counted in the BL object. Only an exception escaping
            ' GetFileFromRPA reaches the Catch, and the reading phase still runs after it.
            objRPALBL.GetFileFromRPA()
            strResponse = strResponse & objRPALBL.RPAdownloadSuccessFileCount.ToString() & " file(s) downloaded sucessfully...!!" & System.Environment.NewLine
            strResponse = strResponse & "Error on downloading " & objRPALBL.RPAdownloadErrorFileCount.ToString() & " file(s)." & System.Environment.NewLine
            If Not objRPALBL.RPAError = "" Then
                strResponse = strResponse & objRPALBL.RPAError & System.Environment.NewLine
            End If

        Catch ex As Exception
            strResponse = strResponse & "Exception :(Contact IT) : " & ex.Message & System.Environment.NewLine
        End Try
        objRPALBL.LogFunctionflow("END : RPA File dowload " & Date.Now.ToString())

        objRPALBL.LogFunctionflow("STARTS : RPA dowload file reading " & Date.Now.ToString())
        ' The error text from the download phase is cleared here, so only errors from reading
        ' appear in the second half of the summary.
        objRPALBL.RPAError = ""
        objRPALBL.RPAReadSuccessFileCount = 0
        objRPALBL.RPAReadErrorFileCount = 0
        Try
            objRPALBL.ReadRPADownloadedERAFile()
            strResponse = strResponse & objRPALBL.RPAReadSuccessFileCount.ToString() & " file(s) read sucessfully...!!" & System.Environment.NewLine
            strResponse = strResponse & "Error on reading " & objRPALBL.RPAReadErrorFileCount.ToString() & " file(s)." & System.Environment.NewLine
            If Not objRPALBL.RPAError = "" Then
                strResponse = strResponse & objRPALBL.RPAError & System.Environment.NewLine
            End If

        Catch ex As Exception
            strResponse = strResponse & "Exception :(Contact IT) : " & ex.Message & System.Environment.NewLine
        End Try
        objRPALBL.LogFunctionflow("END : RPA dowload file reading -- " + strResponse & Date.Now.ToString())
        tbResponse.Text = tbResponse.Text.ToString() & System.Environment.NewLine + "------------- RPA -------------" & System.Environment.NewLine + "RPA file read successfully..!!!!!"
    End Sub

    ''' <summary>
    ''' Same ITS GetFile flow as btnReadResponse_Click, but with the ERA message type and the 835
    ''' log source. The decoded text is appended to tbResponse and the raw string is stored. Any
    ''' exception is logged at Information level and the rest of btnERA_Click still runs.
    ''' </summary>
    Private Sub Emdeon_ERA_GetFile()
        Try
            LogAuditTrail("ERA READ", Date.Now.ToString())
            LogToDB(strConString, MessageType.Information, "Emdeon Read ERA", SourceType.EMDEON_835, SessionManager.LoginID, Date.Now, True)

            Dim strResponse As String = ""

            System.Net.ServicePointManager.Expect100Continue = True
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3 Or System.Net.SecurityProtocolType.Tls Or System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
            Dim resp As New com.changehealthcare.its.ITSReturn
            Dim objITSWS As New com.changehealthcare.its.ITSWS
            objITSWS.Url = ConfigurationManager.AppSettings("ChangeHealthCareITSUrl") 'For Emdeon Production
            resp = objITSWS.GetFile(Constants.EmdeonUserId, Constants.EmdeonPassword, Constants.EDIERAMessageType)

            ' A warning-level row marks that the service call has returned. It is written before
            ' the error code is checked.
            LogToDB(strConString, MessageType.Warning, "In btnERA_Click()", SourceType.EMDEON_835, SessionManager.LoginID, Date.Now, True)

            If resp.ErrorCode.ToString = "0" Then
                strResponse = resp.Response.ToString()
            Else
                ' On a non-zero code the combined "code:response" text continues to the decode
                ' below. ':' is not a base64 character, so base64Decode throws and the Catch logs
                ' it without storing anything.
                strResponse = resp.ErrorCode.ToString + ":" + resp.Response.ToString
            End If
            tbResponse.Text = tbResponse.Text & System.Environment.NewLine + "------------- EMDEON -------------" & System.Environment.NewLine + base64Decode(strResponse) & System.Environment.NewLine
            ClaimUtil.StoreReadResponses(strResponse)
            LogToDB(strConString, MessageType.Information, "Emdeon Read ERA done", SourceType.EMDEON_835, SessionManager.LoginID, Date.Now, True)

        Catch ex As Exception
            LogToDB(strConString, MessageType.Information, ex.Message & " " & ex.StackTrace, SourceType.EMDEON_835, SessionManager.LoginID, Date.Now, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same two-phase pattern as RPA_ERA_GetFile, run through BL.PaySpan with its own counters and
    ''' error text. The summary starts from the current tbResponse text but is only logged. The page
    ''' shows a fixed line.
    ''' </summary>
    Private Sub PaySpan_GetFile_ReadFile()
        Dim objPaySapnLBL As BL.PaySpan
        objPaySapnLBL = New BL.PaySpan()
        objPaySapnLBL._IxtavioLoginId = SessionManager.LoginID.ToString()
        Dim strResponse As String = tbResponse.Text.ToString() + "------------- PAYSPAN -------------" & System.Environment.NewLine
        objPaySapnLBL.LogFunctionflow("STARTS : PAYSPAN File dowload" & Date.Now.ToString())
        objPaySapnLBL.payspanError = ""
        objPaySapnLBL.payspandownloadErrorFileCount = 0
        objPaySapnLBL.payspandownloadSuccessFileCount = 0
        Try
            objPaySapnLBL.GetFileFromPayspan()

            strResponse = strResponse & objPaySapnLBL.payspandownloadSuccessFileCount.ToString() & " file(s) downloaded sucessfully...!!" & System.Environment.NewLine
            strResponse = strResponse & "Error on downloading " & objPaySapnLBL.payspandownloadErrorFileCount.ToString() & " file(s)." & System.Environment.NewLine
            If Not objPaySapnLBL.payspanError = "" Then
                strResponse = strResponse & objPaySapnLBL.payspanError & System.Environment.NewLine
            End If

        Catch ex As Exception
            strResponse = strResponse & "Exception :(Contact IT) : " & ex.Message & System.Environment.NewLine
        End Try
        objPaySapnLBL.LogFunctionflow("END : PAYSPAN File dowload " & Date.Now.ToString())

        objPaySapnLBL.LogFunctionflow("STARTS : PAYSPAN dowload file reading " & Date.Now.ToString())
        objPaySapnLBL.payspanError = ""
        objPaySapnLBL.payspanReadSuccessFileCount = 0
        objPaySapnLBL.payspanReadErrorFileCount = 0
        Try
            objPaySapnLBL.ReadPayspanDownloadedERAFile()
            strResponse = strResponse & objPaySapnLBL.payspanReadSuccessFileCount.ToString() & " file(s) read sucessfully...!!" & System.Environment.NewLine
            strResponse = strResponse & "Error on reading " & objPaySapnLBL.payspanReadErrorFileCount.ToString() & " file(s)." & System.Environment.NewLine
            If Not objPaySapnLBL.payspanError = "" Then
                strResponse = strResponse & objPaySapnLBL.payspanError & System.Environment.NewLine
            End If

        Catch ex As Exception
            strResponse = strResponse & "Exception :(Contact IT) : " & ex.Message & System.Environment.NewLine
        End Try
        objPaySapnLBL.LogFunctionflow("END : PAYSPAN dowload file reading -- " + strResponse & Date.Now.ToString())
        tbResponse.Text = tbResponse.Text.ToString() & System.Environment.NewLine + "------------- PAYSPAN -------------" & System.Environment.NewLine + "Paysapn file read successfully..!!!!!"
    End Sub

    ''' <summary>
    ''' Writes one audit row per call, with the client IP taken from REMOTE_ADDR and audit type
    ''' READMAILBOX. The remark is joined without spaces around the status. For example, "CLAIM
    ''' READ" gives "EmdeonMailBoxCLAIM READon &lt;date&gt; by &lt;login&gt;". Multi-line summaries
    ''' passed as status go into the remark unchanged.
    ''' </summary>
    Private Sub LogAuditTrail(ByVal status As String, ByVal DateUpdated As String)
        Dim objAdmin As Admin = New Admin(strConString)
        Dim strRemarks As String = ""
        strRemarks = "EmdeonMailBox" & status & "on " & DateUpdated & " by " & SessionManager.LoginID
        objAdmin.InsertAuditTrail(SessionManager.LoginID, strRemarks, Request.ServerVariables("REMOTE_ADDR"), ConstantsEnums.AuditType.READMAILBOX)
    End Sub

    ''' <summary>
    ''' Returns one field of a delimited record, trimmed and with CRLF removed. The bound test lets
    ''' Index equal the field count, and GetValue then throws and the Catch returns NA. For example,
    ''' "TRN*2*ABC" with index 2 gives "ABC", and with index 3 gives NA. A Nothing record also gives
    ''' NA.
    ''' </summary>
    Function CHECKNULL(ByVal arrMessage As String, splitter As Char, Index As Integer) As String
        Dim strData As String = NA
        Try
            If arrMessage.Split(splitter).Length >= Index Then
                Dim data_temp As String = arrMessage
                strData = Replace(data_temp.Split(splitter).GetValue(Index).ToString().Trim(), vbCrLf, "")
            End If
            ' In VB, comparing a String to Nothing with = treats Nothing as empty. An empty field
            ' therefore also becomes NA here.
            If strData = Nothing Then
                strData = NA
            End If
        Catch ex As Exception
            strData = NA
        End Try
        Return strData
    End Function

    ''' <summary>
    ''' Builds an 837 request for the chosen client and patient, shows it, and only when there are
    ''' no build errors and chkITSRequest is checked, sends it through ITSWS.PutFile. The outcome is
    ''' saved with Save837RequestDetails. It is reported through hdErrorMsg and the client-side
    ''' AlertMessage() call.
    ''' </summary>
    Protected Sub btnGenerateClaim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGenerateClaim.Click
        Dim dtCurrent As DateTime = DateTime.Now
        Dim _strBuilder As New System.Text.StringBuilder()
        Dim _claimID As Decimal = 0
        Dim isIxtavio As Boolean = chkIsIxtavioClaim.Checked
        Dim claimInfo As BO.ClaimInfo = New BO.ClaimInfo()
        Dim lstClaimInfo As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)
        Dim lstError As List(Of BO.ErrorLog) = New List(Of BO.ErrorLog)
        Dim objClaimCollect As BO.ClaimCollection = New BO.ClaimCollection()
        Try
            ' The patient id text, the inverse of the checkbox state and the selected client id
            ' converted to Decimal shape the claim collection. A placeholder selection makes CDec
            ' throw, which the outer Catch reports.
            objClaimCollect = BL.Claim.GetClaimCollection(dtCurrent, tbPatientId.Text, Not chkIsIxtavioClaim.Checked, CDec(ddlClient.SelectedValue))
            ' Get837RequestStringTest fills claimInfo, lstClaimInfo and lstError as well as
            ' returning the request text. An empty lstError is the only gate for submission.
            Dim str837Request As String = BL.Claim837Request.Get837RequestStringTest(objClaimCollect, claimInfo, lstClaimInfo, lstError)
            tbRequest.Text = str837Request
            If lstError.Count = 0 Then
                If (chkITSRequest.Checked = True) Then
                    claimInfo.SubmittedBy = SessionManager.LoginID
                    Try
                        Dim strResponse As String = ""
                        Dim resp As New com.changehealthcare.its.ITSReturn
                        Dim objITSWS As New com.changehealthcare.its.ITSWS
                        objITSWS.Url = ConfigurationManager.AppSettings("ChangeHealthCareITSCertUrl")
                        Dim strB64str As String = ""
                        ' strB64str goes in empty and is then used as the PutFile payload, so
                        ' GetEncodedFileContent must fill it with the encoded request.
                        ClaimUtil.GetEncodedFileContent(str837Request, "TEST", strB64str)
                        resp = objITSWS.PutFile(ConfigurationManager.AppSettings("ChangeHealthCareITSCertUserId"), ConfigurationManager.AppSettings("ChangeHealthCareITSCertPassword"), "MCT", strB64str)

                        If resp.ErrorCode.ToString = "0" Then
                            strResponse = resp.Response.ToString
                            ' The tracking number is the second comma-separated field of the
                            ' response. For example, "OK,1234,x" gives "1234". A response without
                            ' a comma makes GetValue(1) throw, and the inner Catch records the
                            ' message as a submission error.
                            claimInfo.Emdeon_Tracking_Num = resp.Response.ToString.Split(",").GetValue(1)
                            claimInfo.sErrorTest = ""
                            claimInfo.IsError = False
                        Else
                            strResponse = resp.ErrorCode.ToString + ":" + resp.Response.ToString
                            claimInfo.Emdeon_Tracking_Num = ""
                            claimInfo.sErrorTest = strResponse
                            claimInfo.IsError = True
                        End If
                        tbResponse.Text = strResponse
                        ' The request and the raw response are both written through
                        ' ClaimUtil.WriteToFile, whether the submission succeeded or not.
                        ClaimUtil.WriteToFile(str837Request, False, False)
                        ClaimUtil.WriteToFile(strResponse, False, False)
                    Catch ex As Exception
                        claimInfo.Emdeon_Tracking_Num = ""
                        claimInfo.sErrorTest = ex.Message
                        claimInfo.IsError = True
                    End Try
                    BL.Claim837Request.Save837RequestDetails(claimInfo, lstClaimInfo, lstError, _claimID)

                End If
            End If

            ' Build errors are saved under source "837-D" with a fixed description. Their text
            ' goes into the hidden field, and the registered startup script shows it in the
            ' browser.
            If lstError.Count > 0 Then
                claimInfo.SubmittedBy = SessionManager.LoginID
                claimInfo.Emdeon_Tracking_Num = ""
                claimInfo.sErrorFrom = "837-D"
                claimInfo.sErrorTest = "Syntactical/Data Error in the 837P Request"
                claimInfo.IsError = True
                _strBuilder.Append("There are some errors in Claim Processing Request").Append(vbNewLine)
                For Each obj As BO.ErrorLog In lstError
                    _strBuilder.Append(obj.Error).Append(vbNewLine)
                Next
                _strBuilder.Append("Cannot Submit selected claims.")
                hdErrorMsg.Value = _strBuilder.ToString()
                BL.Claim837Request.Save837RequestDetails(claimInfo, lstClaimInfo, lstError, _claimID)
                ' Every branch registers the script under the same key "GenerateClaim", so each
                ' response carries at most one alert call.
                ScriptManager.RegisterStartupScript(Page, Page.GetType(), "GenerateClaim", "AlertMessage();", True)
                Return

            ElseIf claimInfo.IsError Then
                ' A failed submission is tagged "837-T" and its error text is shown, while the
                ' request details are saved again with that tag.
                claimInfo.sErrorFrom = "837-T"
                _strBuilder.Append("Error : " & claimInfo.sErrorTest).Append(vbNewLine)
                _strBuilder.Append("Cannot Submit selected claims.")
                hdErrorMsg.Value = _strBuilder.ToString()
                BL.Claim837Request.Save837RequestDetails(claimInfo, lstClaimInfo, lstError, _claimID)
                ScriptManager.RegisterStartupScript(Page, Page.GetType(), "GenerateClaim", "AlertMessage();", True)
                Return
            End If

            ' This is reached when nothing failed, including when chkITSRequest is unchecked and
            ' nothing was sent. The message then shows whatever tracking number claimInfo holds.
            hdErrorMsg.Value = "Claims sent successfully,Please note the Track No: " & claimInfo.Emdeon_Tracking_Num
            ScriptManager.RegisterStartupScript(Page, Page.GetType(), "GenerateClaim", "AlertMessage();", True)
            Return

        Catch ex As Exception
            LogToDB(strConString, MessageType.Error1, ex.Message & " " & ex.StackTrace, SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
            hdErrorMsg.Value = "Error : " & ex.Message
            ScriptManager.RegisterStartupScript(Page, Page.GetType(), "GenerateClaim", "AlertMessage();", True)
        End Try
    End Sub

    ''' <summary>
    ''' Splits pending response files by matching them against every pending 837 request. MH reports
    ''' are matched by an "EP" plus tracking-number prefix, and 999 files by ISA control number.
    ''' Separate passes then handle 277 RPT-52, 277 RPT-53, RPT-00 text and 835 transactions, and
    ''' every file goes through all of these passes. Records are collected in lstClaimInfo1 and
    ''' saved once.
    ''' </summary>
    Private Sub btnSegregate_Click(sender As Object, e As EventArgs) Handles btnSegregate.Click
        LogAuditTrail("SegerateResponeClaim", Date.Now.ToString())
        Dim strType() As String
        Dim lstClaimInfo As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)()
        Dim lstClaimInfo1 As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)()
        Dim objClaim837Request As BL.Claim837Request = New BL.Claim837Request()
        Dim lstPendingFilesInfo As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)()
        Dim objClaimInfo As BO.ClaimInfo, objPendingClaim As BO.ClaimInfo, objClaimInfo1 As BO.ClaimInfo, objClaimInfo2 As BO.ClaimInfo
        Dim strTempRes() As String
        Dim sb_Res As StringBuilder
        Dim sResponseType As String = ""
        Dim sResponseTypeName As String = ""
        sb_Res = New StringBuilder()
        Dim blValidFile As Boolean = False
        Dim is835File As Boolean = False, is277CAResponse As Boolean = False, isRPT53Response As Boolean = False, isRPT52Response As Boolean = False, isRPT05Response As Boolean = False
        Dim intST_Control As Integer = 0
        Dim intClaimNo As Integer
        Dim strClaimNo As String = ""
        ReDim strType(0)
        strType(0) = "Z-"
        Try
            lstClaimInfo = objClaim837Request.GetPending837()
            lstPendingFilesInfo = objClaim837Request.GetPendingEmdeonResponseFiles()

            For Each objClaimInfo In lstPendingFilesInfo
                ' Files with this name prefix are only marked read, as in the ERA split.
                If (objClaimInfo.File_Name.StartsWith("MCDPRD.ACKN.SN#")) Then
                    objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                Else
                    ReDim strTempRes(0)
                    strTempRes = objClaimInfo.Emdeon_Response.Split("~")
                    ' The whole MH or 999 parse is repeated for each pending request, and the
                    ' buffers are rebuilt on each pass. A file can therefore produce one record
                    ' per matching request.
                    For Each objPendingClaim In lstClaimInfo

                        If (strTempRes(0).TrimStart().StartsWith("MH")) Then
                            intST_Control = 1000
                            strClaimNo = ""

                            For intloop As Integer = 0 To strTempRes.Length - 1
                                ' Unlike GenerateSegregateResponseOfNonERA, spaces inside records
                                ' are not removed here. Fields are only trimmed at their ends.
                                If Replace(strTempRes(intloop).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "MH" Then
                                    sb_Res = New StringBuilder()
                                    sResponseTypeName = Replace(strTempRes(intloop).Split("|").GetValue(6).ToString().Trim(), vbCrLf, "")
                                    sResponseType = GetReportType(Replace(strTempRes(intloop).Split("|").GetValue(8).ToString(), vbCrLf, ""))
                                    is835File = FileWiseReports(sResponseType)
                                End If
                                If Not sResponseType = "" Then
                                    If (is835File) Then
                                        If Replace(strTempRes(intloop).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "FI" Then
                                            ' The FI tracking field must start with "EP" followed
                                            ' by this request's tracking number. For example,
                                            ' tracking number 123 matches "EP123…". A match also
                                            ' adds FI field 6 to the control number used at MT.
                                            If Replace(strTempRes(intloop).Split("|").GetValue(9).ToString().Trim(), vbCrLf, "").StartsWith("EP" + objPendingClaim.Emdeon_Tracking_Num.ToString()) Then
                                                blValidFile = True
                                                intST_Control += CInt(Replace(strTempRes(intloop).Split("|").GetValue(6).ToString().Trim(), vbCrLf, ""))
                                            Else
                                                blValidFile = False
                                            End If
                                        End If
                                        If Replace(strTempRes(intloop).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "CI" Then
                                            If Replace(strTempRes(intloop).Split("|").GetValue(4).ToString().Trim(), vbCrLf, "").StartsWith("EP" + objPendingClaim.Emdeon_Tracking_Num.ToString()) Then
                                                blValidFile = True
                                                ' The part of CI field 7 after "Z-" must be an
                                                ' integer, or CInt throws and the outer Catch ends
                                                ' all remaining files. The looked-up sClaimNo then
                                                ' replaces the raw number.
                                                intClaimNo = CInt(Replace(strTempRes(intloop).Split("|").GetValue(7).ToString().Trim(), vbCrLf, "").Split(strType, StringSplitOptions.None).GetValue(1))
                                                strClaimNo = intClaimNo.ToString().Trim()
                                                objClaimInfo2 = New BO.ClaimInfo()

                                                objClaimInfo2 = objClaim837Request.GetClaimBatchIdbyClaimNo(strClaimNo)
                                                strClaimNo = objClaimInfo2.sClaimNo
                                            Else
                                                blValidFile = False
                                            End If
                                        End If

                                        sb_Res.Append(strTempRes(intloop))
                                        sb_Res.Append("~")
                                        If Replace(strTempRes(intloop).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "MT" Then
                                            ' blValidFile holds the outcome of the last FI or CI
                                            ' test before MT, so a report is linked only if its
                                            ' last matching record belonged to this request.
                                            If blValidFile Then

                                                objClaimInfo1 = New BO.ClaimInfo()
                                                objClaimInfo1.N_837RequestId = objPendingClaim.N_837RequestId
                                                objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                                ' IIf evaluates both arguments, so
                                                ' GetSubClaimIdbyClaimNo and GetSubClaimIdbyST are
                                                ' both called every time. The claim-number result is
                                                ' used when strClaimNo is set, and the
                                                ' control-number result otherwise.
                                                objClaimInfo1.N_837_Claim_Id = CDec(IIf(Not strClaimNo = "", objClaim837Request.GetSubClaimIdbyClaimNo(objPendingClaim.N_837RequestId, strClaimNo), objClaim837Request.GetSubClaimIdbyST(objPendingClaim.N_837RequestId, intST_Control)))
                                                objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                                objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                                                objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                                                lstClaimInfo1.Add(objClaimInfo1)
                                                objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                                intST_Control = 1000
                                                strClaimNo = ""
                                            End If
                                        End If
                                    Else
                                        ' Reports without linking are stored once per file and
                                        ' type with a request id of zero. FindResponses stops the
                                        ' request loop from adding the same report again on each
                                        ' pass.
                                        sb_Res.Append(strTempRes(intloop))
                                        sb_Res.Append("~")
                                        If Replace(strTempRes(intloop).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "MT" Then
                                            N_ResponseId = objClaimInfo.N_GetFile_Response_Id
                                            S_ReportType = sResponseType
                                            If Not lstClaimInfo1.Exists(AddressOf FindResponses) Then
                                                objClaimInfo1 = New BO.ClaimInfo()
                                                objClaimInfo1.N_837RequestId = 0
                                                objClaimInfo1.N_837_Claim_Id = 0
                                                objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                                objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                                objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                                                objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                                                lstClaimInfo1.Add(objClaimInfo1)
                                                objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        ElseIf strTempRes(0).TrimStart().StartsWith("ISA") Then
                            If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("999") Then
                                For intloop As Integer = 0 To strTempRes.Length - 1
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "ISA" Then
                                        sb_Res = New StringBuilder()
                                        sResponseTypeName = "999 Implementation Acknowledgment"
                                        sResponseType = "999"
                                        ' The 999 is tied to a request when ISA element 13
                                        ' contains the request's ISA control number. This is a
                                        ' substring test, not an equality test. The record covers
                                        ' ISA through IEA.
                                        If Replace(strTempRes(intloop).Split("*").GetValue(13).ToString().Trim(), vbCrLf, "").Contains(objPendingClaim.ISA_Ctrl_Num.ToString()) Then
                                            blValidFile = True
                                        Else
                                            blValidFile = False
                                        End If
                                    End If
                                    sb_Res.Append(strTempRes(intloop))
                                    sb_Res.Append("~")
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "IEA" Or
                                        Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "IE                                                     A" Then
                                        If blValidFile Then

                                            objClaimInfo1 = New BO.ClaimInfo()
                                            objClaimInfo1.N_837RequestId = objPendingClaim.N_837RequestId
                                            objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                            objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                            objClaimInfo1.N_837_Claim_Id = 0
                                            objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                                            objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                                            lstClaimInfo1.Add(objClaimInfo1)
                                            objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    Next objPendingClaim

                    ' 277 pass for RPT-52, run once per file after the request loop. The
                    ' first-level NM1 sets the type, and each TRN*2 under HL ids of 4 or more
                    ' resolves a claim, storing its N_837_Claim_Id in strClaimNo. At IEA the whole
                    ' interchange is stored against the claim from the last TRN*2.
                    sb_Res = New StringBuilder()
                    If strTempRes(0).TrimStart().StartsWith("ISA") Then
                        If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("277") Then
                            strClaimNo = ""
                            For intloop As Integer = 0 To strTempRes.Length - 1
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "HL" Then
                                    If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "1" Then
                                        is277CAResponse = True
                                        isRPT53Response = False
                                        isRPT52Response = False
                                        isRPT05Response = False
                                    End If
                                    If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "2" Then
                                        isRPT53Response = True
                                        is277CAResponse = False
                                        isRPT52Response = False
                                        isRPT05Response = False
                                    End If
                                    If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "3" Then
                                        isRPT53Response = False
                                        is277CAResponse = False
                                        isRPT52Response = False
                                        isRPT05Response = True
                                    End If
                                    If CInt(Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "")) >= 4 Then
                                        isRPT52Response = True
                                        is277CAResponse = False
                                        isRPT53Response = False
                                        isRPT05Response = False
                                    End If
                                End If
                                ' Each ISA resets the name and type, so a file needs a matching
                                ' first-level NM1 to become RPT-52 again.
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "ISA" Then
                                    sResponseTypeName = "277CA"
                                    sResponseType = "277"
                                End If
                                If is277CAResponse Then
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "NM1" Then
                                        If Replace(strTempRes(intloop).Split("*").GetValue(3).ToString().Trim(), vbCrLf, "").ToUpper() = "EMDEON" Then
                                            sResponseType = "RPT-52"
                                        End If
                                    End If
                                End If
                                If isRPT52Response AndAlso sResponseType = "RPT-52" Then
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "TRN" Then
                                        If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "2" Then
                                            strClaimNo = Replace(strTempRes(intloop).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "").Split(strType, StringSplitOptions.None).GetValue(1).ToString().Trim()
                                            objClaimInfo2 = New BO.ClaimInfo()
                                            objClaimInfo2 = objClaim837Request.GetClaimBatchIdbyClaimNo(strClaimNo)
                                            strClaimNo = System.Convert.ToString(objClaimInfo2.N_837_Claim_Id)
                                        End If
                                    End If
                                End If
                                sb_Res.Append(strTempRes(intloop))
                                sb_Res.Append("~")

                                ' A record is written only for RPT-52 files where a claim was
                                ' found. Otherwise the buffer keeps growing until the next reset
                                ' at the following pass.
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "IEA" AndAlso sResponseType = "RPT-52" And Not strClaimNo = "" Then
                                    objClaimInfo1 = New BO.ClaimInfo()
                                    objClaimInfo2 = New BO.ClaimInfo()
                                    objClaimInfo2 = objClaim837Request.GetClaimBatchIdbyClaimNo(strClaimNo)
                                    objClaimInfo1.N_837RequestId = objClaimInfo2.N_837RequestId
                                    objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                    objClaimInfo1.N_837_Claim_Id = objClaimInfo2.N_837_Claim_Id
                                    objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                    objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                                    objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                                    lstClaimInfo1.Add(objClaimInfo1)
                                    objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                    strClaimNo = ""
                                    sb_Res = New StringBuilder()
                                End If
                            Next
                        End If
                    End If
                    ' 277 pass for RPT-53. An NM1*PR at the first level sets the type, and TRN*2
                    ' or REF*EJ under HL ids of 4 or more gives the claim number after "Z-".
                    ' Envelope segments are left out, and each ST…SE with a claim is stored
                    ' against the request and claim found by GetClaimBatchIdbyClaimNo.
                    sb_Res = New StringBuilder()
                    If strTempRes(0).TrimStart().StartsWith("ISA") Then
                        If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("277") Then
                            strClaimNo = ""
                            For intloop As Integer = 0 To strTempRes.Length - 1
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "HL" Then
                                    If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "1" Then
                                        is277CAResponse = True
                                        isRPT53Response = False
                                        isRPT52Response = False
                                        isRPT05Response = False
                                    End If
                                    If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "2" Then
                                        isRPT53Response = True
                                        is277CAResponse = False
                                        isRPT52Response = False
                                        isRPT05Response = False
                                    End If
                                    If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "3" Then
                                        isRPT05Response = True
                                        isRPT53Response = False
                                        is277CAResponse = False
                                        isRPT52Response = False
                                    End If
                                    If CInt(Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "")) >= 4 Then
                                        isRPT52Response = True
                                        is277CAResponse = False
                                        isRPT53Response = False
                                        isRPT05Response = False
                                    End If
                                End If
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "ISA" Then
                                    sResponseTypeName = "277CA"
                                    sResponseType = "277"
                                End If
                                If is277CAResponse Then
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "NM1" Then
                                        If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "").ToUpper() = "PR" Then
                                            sResponseType = "RPT-53"
                                        End If
                                    End If
                                End If
                                If isRPT52Response AndAlso sResponseType = "RPT-53" Then
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "TRN" Then
                                        If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "2" Then
                                            strClaimNo = Replace(strTempRes(intloop).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "").Split(strType, StringSplitOptions.None).GetValue(1).ToString().Trim()
                                        End If
                                    End If
                                End If
                                If isRPT52Response AndAlso sResponseType = "RPT-53" Then
                                    If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "REF" Then
                                        If Replace(strTempRes(intloop).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "EJ" Then
                                            strClaimNo = Replace(strTempRes(intloop).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "").Split(strType, StringSplitOptions.None).GetValue(1).ToString().Trim()

                                        End If

                                    End If

                                End If
                                If Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "ISA" And
                                 Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GS" And
                                 Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GE" And
                                 Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "IEA" Then
                                    sb_Res.Append(strTempRes(intloop))

                                    sb_Res.Append("~")
                                End If
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "SE" AndAlso sResponseType = "RPT-53" And Not strClaimNo = "" Then
                                    objClaimInfo1 = New BO.ClaimInfo()
                                    objClaimInfo2 = New BO.ClaimInfo()
                                    objClaimInfo2 = objClaim837Request.GetClaimBatchIdbyClaimNo(strClaimNo)
                                    objClaimInfo1.N_837RequestId = objClaimInfo2.N_837RequestId
                                    objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                    objClaimInfo1.N_837_Claim_Id = objClaimInfo2.N_837_Claim_Id
                                    objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                    objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                                    objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                                    lstClaimInfo1.Add(objClaimInfo1)
                                    objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                    strClaimNo = ""
                                    sb_Res = New StringBuilder()
                                End If
                            Next
                        End If
                    End If
                    ' Any file whose text contains "RPT-00", MH reports included, is also stored
                    ' whole as a customer service alert, in addition to anything the passes above
                    ' produced.
                    If objClaimInfo.Emdeon_Response.Contains("RPT-00") Then
                        sResponseTypeName = "CUSTOMER SERVICE ALERT"
                        sResponseType = "RPT-00"
                        objClaimInfo1 = New BO.ClaimInfo()
                        objClaimInfo1.N_837RequestId = 0
                        objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                        objClaimInfo1.Segregated_Response = objClaimInfo.Emdeon_Response
                        objClaimInfo1.N_837_Claim_Id = 0
                        objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                        objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                        lstClaimInfo1.Add(objClaimInfo1)
                        objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                    End If
                    ' 835 pass, the same ST…SE split as btnERASegerate_Click. It runs here for
                    ' every pending response file that starts with ISA and has ST*835 as its third
                    ' segment.
                    sb_Res = New StringBuilder()
                    If strTempRes(0).TrimStart().StartsWith("ISA") Then
                        If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("835") Then
                            For intloop As Integer = 0 To strTempRes.Length - 1
                                sResponseType = "835"
                                sResponseTypeName = "ERA"
                                If Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "ISA" And
                                 Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GS" And
                                 Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GE" And
                                 Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "IEA" Then
                                    sb_Res.Append(strTempRes(intloop))
                                    sb_Res.Append("~")
                                End If
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "SE" Then
                                    objClaimInfo1 = New BO.ClaimInfo()
                                    objClaimInfo1.N_837RequestId = 0
                                    objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                    objClaimInfo1.N_837_Claim_Id = 0
                                    objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                    objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                                    objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                                    lstClaimInfo1.Add(objClaimInfo1)
                                    objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                    sb_Res = New StringBuilder()
                                End If
                            Next
                        End If
                    End If
                End If

            Next objClaimInfo
        Catch ex As Exception
            LogToDB(strConString, MessageType.Error1, ex.Message & " " & ex.StackTrace, SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
        End Try
        ' Responses are marked read as they are split, so what was split before an error is saved too.
        Try
            objClaim837Request.SaveSegregatedResponseDetails(lstClaimInfo1)
        Catch ex As Exception
            LogToDB(strConString, MessageType.Error1, ex.Message & " " & ex.StackTrace, SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
        End Try

    End Sub
#Region "RPT-05,RPT-11,RPT-52,RPT-53 - Read Sub Task "

    ''' <summary>
    ''' Runs the RPT-53, RPT-11 and RPT-05 readers in that order. Thread.Sleep(10000) pauses for ten
    ''' seconds between them, so the request thread is blocked for at least twenty seconds. An
    ''' exception from any reader skips the rest.
    ''' </summary>
    Protected Sub btnEMDEON_Click(sender As Object, e As EventArgs) Handles btnEMDEON.Click
        Try
            Dim obj = New BL.Claim()
            obj.Read_RPT53_EMDEONFiles()
            System.Threading.Thread.Sleep(10000)
            obj.Read_RPT11_EMDEONFiles()
            System.Threading.Thread.Sleep(10000)
            obj.Read_RPT05_EMDEONFiles()
            tbResponse.Text = "EMDEON Message Read"
        Catch ex As Exception
            tbResponse.Text = "ERROR : " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so any exception from TestConnection goes to the page's normal ASP.NET
    ''' error handling.
    ''' </summary>
    Protected Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BL.Claim.TestConnection()
    End Sub

    ''' <summary>
    ''' Same 835 split as btnERASegerateFORIT_Click but without a per-file Try. An exception in one
    ''' file ends the loop, and the save at the end is skipped. Files already marked read stay
    ''' marked.
    ''' </summary>
    Private Sub btnERASegerate_Click(sender As Object, e As EventArgs) Handles btnERASegerate.Click
        LogAuditTrail("SegerateResponeERA", Date.Now.ToString())
        Dim strType() As String
        Dim lstClaimInfo As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)()
        Dim lstClaimInfo1 As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)()
        Dim objClaim837Request As BL.Claim837Request = New BL.Claim837Request()
        Dim lstPendingFilesInfo As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)()
        Dim objClaimInfo As BO.ClaimInfo, objClaimInfo1 As BO.ClaimInfo
        Dim strTempRes() As String
        Dim sResponseType As String = ""
        Dim sResponseTypeName As String = ""
        Dim sb_Res As StringBuilder = New StringBuilder()
        ReDim strType(0)
        strType(0) = "Z-"

        Try
            lstClaimInfo = objClaim837Request.GetPending837()
            lstPendingFilesInfo = objClaim837Request.GetPendingERAFiles()

            For Each objClaimInfo In lstPendingFilesInfo
                If (objClaimInfo.File_Name.StartsWith("MCDPRD.ACKN.SN#")) Then
                    objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                Else
                    ReDim strTempRes(0)
                    strTempRes = objClaimInfo.Emdeon_Response.Split("~")
                    sb_Res = New StringBuilder()
                    If strTempRes(0).TrimStart().StartsWith("ISA") Then
                        If strTempRes(2).Split("*").GetValue(0).Equals("ST") And strTempRes(2).Split("*").GetValue(1).Equals("835") Then
                            For intloop As Integer = 0 To strTempRes.Length - 1
                                sResponseType = "835"
                                sResponseTypeName = "ERA"

                                If Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "ISA" And
                                   Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GS" And
                                   Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "GE" And
                                   Not Replace(strTempRes(intloop).Split("*").GetValue(0).ToString(), vbCrLf, "") = "IEA" Then
                                    sb_Res.Append(strTempRes(intloop))
                                    sb_Res.Append("~")
                                End If
                                If Replace(strTempRes(intloop).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "SE" Then
                                    objClaimInfo1 = New BO.ClaimInfo()
                                    objClaimInfo1.N_837RequestId = 0
                                    objClaimInfo1.N_GetFile_Response_Id = objClaimInfo.N_GetFile_Response_Id
                                    objClaimInfo1.N_837_Claim_Id = 0
                                    objClaimInfo1.Segregated_Response = sb_Res.ToString().Trim()
                                    objClaimInfo1.Segregated_Response_Type_Name = sResponseTypeName.ToString
                                    objClaimInfo1.Segregated_Response_Type = sResponseType.ToString
                                    lstClaimInfo1.Add(objClaimInfo1)
                                    objClaim837Request.UpdateResponseAsRead(objClaimInfo.N_GetFile_Response_Id)
                                    sb_Res = New StringBuilder()
                                End If
                            Next
                        End If
                    End If
                End If
            Next objClaimInfo
            objClaim837Request.SaveSegregatedResponseDetails(lstClaimInfo1)
        Catch ex As Exception
            LogToDB(strConString, MessageType.Error1, ex.Message & " " & ex.StackTrace, SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
        End Try

    End Sub


#End Region
    ''' <summary>
    ''' Same as btnReadERAFORIT_Click but without error counting or a Try. The first failing record
    ''' ends the handler, and records after it are not read.
    ''' </summary>
    Private Sub btnReadERA_Click(sender As Object, e As EventArgs) Handles btnReadERA.Click
        LogAuditTrail("Update ERA", Date.Now.ToString())
        Dim lstUnreadERA As List(Of BO.ClaimInfo), obj837Request As BL.Claim837Request, objERA As BL.ERAReader
        lstUnreadERA = New List(Of BO.ClaimInfo)
        obj837Request = New BL.Claim837Request()
        objERA = New BL.ERAReader()
        lstUnreadERA = obj837Request.GetEDISegregatedResponse("835", "ERA")
        For Each objClaimInfo As BO.ClaimInfo In lstUnreadERA
            objERA.SaveRemittanceAdviceDetails(objClaimInfo.Response_Text, Convert.ToDecimal(objClaimInfo.N_Seg_Id), objClaimInfo.CHouse, SessionManager.LoginID.ToString())
        Next objClaimInfo
    End Sub

    Protected Sub btnGetClaimStatus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGetClaimStatus.Click
        LogAuditTrail("Update Claim", Date.Now.ToString())
        GetClaimStatus()
    End Sub
    ''' <summary>
    ''' For each pending 837 request and each of its claims, reads stored responses and updates
    ''' claim status and error logs. The order is 999, RPT-04, RPT-05, RPT-52 277CA, RPT-53 277CA,
    ''' RPT-11. The only Try wraps everything, so one bad value, such as an unparsable date, stops
    ''' every claim after it.
    ''' </summary>
    Private Sub GetClaimStatus()
        Dim lstPendingFilesInfo As List(Of BO.ClaimInfo)
        Dim lstPendingFilesInfo837RqtId As List(Of BO.ClaimInfo) = New List(Of BO.ClaimInfo)
        Dim claimInfo_999 As BO.ClaimInfo = New BO.ClaimInfo
        Dim claimInfo_Status As BO.ClaimInfo
        Dim claimInfo_PAYSPAN = New BO.ClaimInfo
        Dim claimInfo_RPT = New BO.ClaimInfo
        Dim claimInfo_PAYSPAN1 = New BO.ClaimInfo
        Dim claimInfo_277CA_RPT52 = New BO.ClaimInfo
        Dim claimInfo_277CA_RPT53 = New BO.ClaimInfo
        Dim objC837Request As BL.Claim837Request = New BL.Claim837Request()
        Dim isRPT05Response As Boolean = False
        ' The HL flags and check837Request are declared outside both loops. They carry over from
        ' one response or claim to the next until a new HL or AK2 segment resets them.
        Dim is277CAResponse As Boolean = False, isRPT53Response As Boolean = False, isRPT52Response As Boolean = False
        Dim check837Request As Boolean = False
        Try
            lstPendingFilesInfo = objC837Request.GetPending837()

            For Each objClaimInfo As BO.ClaimInfo In lstPendingFilesInfo
                lstPendingFilesInfo837RqtId = New List(Of BO.ClaimInfo)
                lstPendingFilesInfo837RqtId = objC837Request.Get837ClaimsDetail(objClaimInfo.N_837RequestId)
                claimInfo_999 = New BO.ClaimInfo()
                For Each claimInfo As BO.ClaimInfo In lstPendingFilesInfo837RqtId
                    claimInfo_999 = New BO.ClaimInfo()
                    ' The 999 is fetched by request id, so the same acknowledgment is read again
                    ' for every claim in the request.
                    claimInfo_999 = objC837Request.GetEDI999Acknowledgement(objClaimInfo.N_837RequestId)
                    claimInfo_Status = New BO.ClaimInfo()
                    ' The status row is loaded once per claim, then changed and saved several
                    ' times below. Later sections can overwrite fields that earlier sections set,
                    ' such as EmdeonClaimStatus.
                    claimInfo_Status = objC837Request.GetClaimStatusDetail(claimInfo.N_837_Claim_Id)
                    If Not IsNothing(claimInfo_999) Then
                        Dim strTempRes_999() As String
                        ReDim strTempRes_999(0)
                        strTempRes_999 = Replace(claimInfo_999.Response_Text, " ", String.Empty).Split("~")

                        Dim lstError As List(Of BO.ErrorLog) = New List(Of BO.ErrorLog)
                        For Index999 As Integer = 0 To strTempRes_999.Length - 1
                            Dim claimInfoError As BO.ErrorLog
                            ' AK2 element 2 is compared with the claim's ST control number as
                            ' text. For example, "AK2*837*1005" matches a claim whose ST_Ctrl_Num
                            ' is 1005. The result gates IK3 and IK5 handling until the next AK2.
                            If Replace(strTempRes_999(Index999).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "AK2" Then
                                If Replace(Replace(strTempRes_999(Index999).Split("*").GetValue(2).ToString().Trim(), vbCrLf, ""), " ", "") = claimInfo.ST_Ctrl_Num.ToString Then
                                    check837Request = True
                                Else
                                    check837Request = False
                                End If
                            End If
                            If (check837Request) Then
                                If Replace(strTempRes_999(Index999).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "IK3" Then
                                    claimInfoError = New BO.ErrorLog()
                                    ' IK3 element 3 is a loop id, turned into a description by
                                    ' GetDescriptionFromLoop. Element 4 is an error code, turned
                                    ' into a description by
                                    ' GetImplementationSegementationErrorCode. Errors are
                                    ' collected until the IK5 that closes this transaction.
                                    claimInfoError.Error = GetDescriptionFromLoop(Replace(strTempRes_999(Index999).Split("*").GetValue(3).ToString().Trim(), vbCrLf, "")) + vbCrLf + GetImplementationSegementationErrorCode(Replace(strTempRes_999(Index999).Split("*").GetValue(4).ToString().Trim(), vbCrLf, ""))
                                    claimInfoError.LoggedBy = "EMDEON"
                                    claimInfoError.ReportType = "999"
                                    lstError.Add(claimInfoError)
                                End If
                            End If
                            If (check837Request) Then
                                If Replace(strTempRes_999(Index999).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "IK5" Then
                                    ' The IK5 acknowledgment code sets the 999 status. A and E
                                    ' count as accepted, and every other code counts as rejected.
                                    ' The status is saved, the collected IK3 errors are logged,
                                    ' and a rejected claim's main status becomes Claim_Rejected.
                                    claimInfo_Status.s999_Claim_Status = Replace(strTempRes_999(Index999).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "")
                                    claimInfo_Status.B_999_Claim_Status = Get999ClaimStatus(Replace(strTempRes_999(Index999).Split("*").GetValue(1).ToString().Trim(), vbCrLf, ""))
                                    If claimInfo_Status.B_999_Claim_Status = True Then
                                        claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.Accepted_999
                                    Else
                                        claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.Rejected_999
                                    End If
                                    objC837Request.UpdateClaimStatus(claimInfo_Status)
                                    objC837Request.EnterClaimErrorLog(lstError, claimInfo_Status.N_837_Claim_Id)
                                    If claimInfo_Status.B_999_Claim_Status = False Then
                                        objC837Request.UpdateStatus(claimInfo_Status.Claim_Ixtavio_Id, ConstantsEnums.ClaimStatus.Claim_Rejected, claimInfo.ClientId)
                                    End If
                                End If

                            End If
                        Next Index999
                    End If
                    ' RPT-04
                    claimInfo_PAYSPAN = New BO.ClaimInfo()
                    ' RPT-04 is a pipe-delimited file. Each WS record gives a status code in field
                    ' 6, a trace number in field 5 and a date in field 2 in yyyyMMdd form.
                    ' ParseExact throws on any other date format.
                    claimInfo_PAYSPAN = objC837Request.GetMachReadableFiles(objClaimInfo.N_837RequestId, claimInfo.N_837_Claim_Id, "RPT-04")
                    If Not IsNothing(claimInfo_PAYSPAN) Then
                        Dim strTempRes_PAYSPAN() As String
                        ReDim strTempRes_PAYSPAN(0)
                        strTempRes_PAYSPAN = Replace(claimInfo_PAYSPAN.Response_Text, " ", String.Empty).Split("~")
                        For iPAYSPAN = 0 To strTempRes_PAYSPAN.Length - 1
                            If (Replace(strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "WS") Then
                                claimInfo_Status.B_277RPT52_ClaimStatus = GetRPT52ClaimStatus(Replace(strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(6).ToString().Trim(), vbCrLf, ""))
                                If claimInfo_Status.B_277RPT52_ClaimStatus = True Then
                                    claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.RPT52_Accepted
                                Else
                                    claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.RPT52_Rejected
                                End If
                                claimInfo_Status.s277CA_RPT52_Claim_Status = Replace(strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(6).ToString().Trim(), vbCrLf, "")

                                claimInfo_Status.S_Emdeon_Trace = Replace(strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(5).ToString().Trim(), vbCrLf, "")
                                claimInfo_Status.transactionDate = Date.ParseExact(Replace(strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(2).ToString().Trim(), vbCrLf, ""), "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)
                                objC837Request.UpdateClaimStatus(claimInfo_Status)
                                If claimInfo_Status.B_277RPT52_ClaimStatus = False Then
                                    objC837Request.UpdateStatus(claimInfo_Status.Claim_Ixtavio_Id, ConstantsEnums.ClaimStatus.Claim_Rejected, claimInfo.ClientId)
                                End If
                            End If
                        Next iPAYSPAN
                    End If

                    ' RPT-05
                    claimInfo_RPT = objC837Request.GetMachReadableFiles(objClaimInfo.N_837RequestId, claimInfo.N_837_Claim_Id, "RPT-05")
                    ' Each CE record in the RPT-05 file adds the text of field 10 as an error for
                    ' this claim. The list is logged once per claim even when it is empty.
                    If Not IsNothing(claimInfo_RPT) Then
                        Dim lstError As List(Of BO.ErrorLog) = New List(Of BO.ErrorLog)
                        Dim objError As BO.ErrorLog
                        Dim strTempRes_PAYSPAN() As String
                        ReDim strTempRes_PAYSPAN(0)
                        strTempRes_PAYSPAN = claimInfo_RPT.Response_Text.Split("~")
                        For iPAYSPAN = 0 To strTempRes_PAYSPAN.Length - 1
                            If (Replace(strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "CE") Then
                                objError = New BO.ErrorLog()
                                objError.Error = strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(10).ToString().Trim()
                                objError.LoggedBy = "EMDEON"
                                objError.ReportType = "RPT-05"
                                lstError.Add(objError)
                            End If
                        Next iPAYSPAN
                        objC837Request.EnterClaimErrorLog(lstError, claimInfo.N_837_Claim_Id)
                    End If

                    claimInfo_277CA_RPT52 = New BO.ClaimInfo()
                    ' In the RPT-52 277CA, under HL id 3, QTY*QA and AMT*YU give the accepted
                    ' quantity and amount through implicit conversion. Under HL ids of 4 or more,
                    ' STC gives the category code before ":". STC03 WQ marks the claim accepted,
                    ' and U marks it rejected, with the date taken from STC02.
                    claimInfo_277CA_RPT52 = objC837Request.GetEDIRPT52277CAResponse(objClaimInfo.N_837RequestId, claimInfo.N_837_Claim_Id)
                    If Not IsNothing(claimInfo_277CA_RPT52) Then
                        Dim strTempRes_RPT52() As String
                        ReDim strTempRes_RPT52(0)
                        strTempRes_RPT52 = Replace(claimInfo_277CA_RPT52.Response_Text, " ", String.Empty).Split("~")
                        For iRPT52 = 0 To strTempRes_RPT52.Length - 1
                            If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "HL" Then
                                If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "1" Then
                                    is277CAResponse = True
                                    isRPT53Response = False
                                    isRPT52Response = False
                                    isRPT05Response = False
                                End If
                                If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "2" Then
                                    isRPT53Response = True
                                    is277CAResponse = False
                                    isRPT52Response = False
                                    isRPT05Response = False
                                End If
                                If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "3" Then
                                    isRPT53Response = False
                                    is277CAResponse = False
                                    isRPT52Response = False
                                    isRPT05Response = True
                                End If
                                If CInt(Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "")) >= 4 Then
                                    isRPT52Response = True
                                    is277CAResponse = False
                                    isRPT53Response = False
                                    isRPT05Response = False
                                End If
                            End If
                            If isRPT05Response Then
                                If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "QTY" Then
                                    If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "QA" Then
                                        claimInfo_Status.N_277CA_RPT52_Total_Accepted_Quantity = Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "")
                                    End If
                                End If
                                If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "AMT" Then
                                    If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "YU" Then
                                        claimInfo_Status.N_277CA_RPT52_Total_Accepted_Amount = Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "")
                                    End If
                                End If
                            End If
                            If isRPT52Response Then
                                If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "STC" Then
                                    claimInfo_Status.Emdeon_Status_Category_Code = Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "").Split(":").GetValue(0)
                                    If Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(3).ToString().Trim(), vbCrLf, "") = "WQ" Then
                                        claimInfo_Status.s277CA_RPT52_Claim_Status = "WQ"
                                        claimInfo_Status.B_277RPT52_ClaimStatus = True
                                        claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.RPT52_Accepted
                                        objC837Request.UpdateStatus(claimInfo_Status.Claim_Ixtavio_Id, ConstantsEnums.ClaimStatus.Acknowldegment_Accepted, claimInfo.ClientId)
                                    ElseIf Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(3).ToString().Trim(), vbCrLf, "") = "U" Then
                                        claimInfo_Status.s277CA_RPT52_Claim_Status = "U"
                                        claimInfo_Status.B_277RPT52_ClaimStatus = False
                                        claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.RPT52_Rejected
                                        claimInfo_Status.transactionDate = Date.ParseExact(Replace(strTempRes_RPT52(iRPT52).Split("*").GetValue(2).ToString().Trim(), vbCrLf, ""), "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)
                                        objC837Request.UpdateStatus(claimInfo_Status.Claim_Ixtavio_Id, ConstantsEnums.ClaimStatus.Claim_Rejected, claimInfo.ClientId)
                                    End If
                                    objC837Request.UpdateClaimStatus(claimInfo_Status)
                                End If
                            End If
                        Next iRPT52

                    End If

                    claimInfo_277CA_RPT53 = New BO.ClaimInfo()
                    ' The RPT-53 277CA is parsed the same way but fills the payer fields. WQ sets
                    ' the main status to Payer_Accepted. REF*1K under HL ids of 4 or more saves
                    ' the payer trace number with its own UpdateClaimStatus call.
                    claimInfo_277CA_RPT53 = objC837Request.GetEDIRPT53277CAResponse(objClaimInfo.N_837RequestId, claimInfo.N_837_Claim_Id)
                    If Not IsNothing(claimInfo_277CA_RPT53) Then
                        Dim strTempRes_RPT53() As String
                        ReDim strTempRes_RPT53(0)
                        strTempRes_RPT53 = Replace(claimInfo_277CA_RPT53.Response_Text, " ", String.Empty).Split("~")
                        For iRPT53 = 0 To strTempRes_RPT53.Length - 1
                            If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "HL" Then
                                If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "1" Then
                                    is277CAResponse = True
                                    isRPT53Response = False
                                    isRPT52Response = False
                                    isRPT05Response = False
                                End If
                                If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "2" Then
                                    isRPT53Response = True
                                    is277CAResponse = False
                                    isRPT52Response = False
                                    isRPT05Response = False
                                End If
                                If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "3" Then
                                    isRPT05Response = True
                                    isRPT53Response = False
                                    is277CAResponse = False
                                    isRPT52Response = False
                                End If
                                If CInt(Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "")) >= 4 Then
                                    isRPT52Response = True
                                    is277CAResponse = False
                                    isRPT53Response = False
                                    isRPT05Response = False
                                End If
                            End If
                            If isRPT05Response Then
                                If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "QTY" Then
                                    If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "QA" Then
                                        claimInfo_Status.N_277CA_RPT53_Total_Accepted_Quantity = Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "")
                                    End If
                                End If
                                If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "AMT" Then
                                    If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "YU" Then
                                        claimInfo_Status.N_277CA_RPT53_Total_Accepted_Amount = Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "")
                                    End If
                                End If
                            End If
                            If isRPT52Response Then
                                If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "STC" Then
                                    claimInfo_Status.Payer_Status_Category_Code = Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "").Split(":").GetValue(0)
                                    If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(3).ToString().Trim(), vbCrLf, "") = "WQ" Then
                                        claimInfo_Status.s277CA_RPT53_Claim_Status = "WQ"
                                        claimInfo_Status.B_277RPT53_ClaimStatus = True
                                        claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.RPT53_Accepted
                                        objC837Request.UpdateStatus(claimInfo_Status.Claim_Ixtavio_Id, ConstantsEnums.ClaimStatus.Payer_Accepted, claimInfo.ClientId)
                                    ElseIf Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(3).ToString().Trim(), vbCrLf, "") = "U" Then
                                        claimInfo_Status.s277CA_RPT53_Claim_Status = "U"
                                        claimInfo_Status.B_277RPT53_ClaimStatus = False
                                        claimInfo_Status.EmdeonClaimStatus = ConstantsEnums.Emdeon_ClaimStatus.RPT53_Rejected
                                        claimInfo_Status.transactionDate = Date.ParseExact(Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(2).ToString().Trim(), vbCrLf, ""), "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)

                                        objC837Request.UpdateStatus(claimInfo_Status.Claim_Ixtavio_Id, ConstantsEnums.ClaimStatus.Claim_Rejected, claimInfo.ClientId)
                                    End If
                                    objC837Request.UpdateClaimStatus(claimInfo_Status)
                                End If
                                If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(0).ToString().Trim(), vbCrLf, "") = "REF" Then
                                    If Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(1).ToString().Trim(), vbCrLf, "") = "1K" Then
                                        claimInfo_Status.Payer_Trace_No = Replace(strTempRes_RPT53(iRPT53).Split("*").GetValue(2).ToString().Trim(), vbCrLf, "")
                                        objC837Request.UpdateClaimStatus(claimInfo_Status)
                                    End If
                                End If
                            End If
                        Next iRPT53
                    End If
                    ' RPT-11
                    claimInfo_PAYSPAN1 = New BO.ClaimInfo()
                    ' Each PS record in the RPT-11 file adds field 14 as the error text and field
                    ' 11 as the logged-by value.
                    claimInfo_PAYSPAN1 = objC837Request.GetMachReadableFiles(objClaimInfo.N_837RequestId, claimInfo.N_837_Claim_Id, "RPT-11")
                    If Not IsNothing(claimInfo_PAYSPAN1) Then
                        Dim lstError As List(Of BO.ErrorLog) = New List(Of BO.ErrorLog)
                        Dim objError As BO.ErrorLog
                        Dim strTempRes_PAYSPAN() As String
                        ReDim strTempRes_PAYSPAN(0)
                        strTempRes_PAYSPAN = claimInfo_PAYSPAN1.Response_Text.Split("~")
                        For iPAYSPAN = 0 To strTempRes_PAYSPAN.Length - 1
                            If (Replace(strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(0).ToString().Trim(), vbCrLf, "") = "PS") Then
                                objError = New BO.ErrorLog()
                                objError.Error = strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(14).ToString().Trim()
                                objError.LoggedBy = strTempRes_PAYSPAN(iPAYSPAN).Split("|").GetValue(11).ToString().Trim()
                                objError.ReportType = "RPT-11"
                                lstError.Add(objError)
                            End If
                        Next iPAYSPAN
                        objC837Request.EnterClaimErrorLog(lstError, claimInfo.N_837_Claim_Id)
                    End If
                Next claimInfo
            Next objClaimInfo

        Catch ex As Exception
            LogToDB(strConString, MessageType.Error1, ex.Message & " " & ex.StackTrace, SourceType.EmdeonInSession, SessionManager.LoginID, Date.Now, True)
        End Try

    End Sub
    ''' <summary>
    ''' Maps an IK5 acknowledgment code to accepted or not. A and E give True. M, R, W and X give
    ''' False, and so does any other code, because Return Nothing in a Boolean function yields
    ''' False.
    ''' </summary>
    Private Function Get999ClaimStatus(ByVal strCode As String) As Boolean
        Select Case strCode
            Case "A"
                Return True
            Case "E"
                Return True
            Case "M"
                Return False
            Case "R"
                Return False
            Case "W"
                Return False
            Case "X"
                Return False
        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Turns a 999 segment error code into display text. Unlisted codes give an empty string, so
    ''' the error line shows only the loop description.
    ''' </summary>
    Private Function GetImplementationSegementationErrorCode(ByVal strType As String) As String
        Select Case strType
            Case "1"
                Return "Unrecognized segment ID."
            Case "2"
                Return "Unexpected segment."
            Case "3"
                Return "Required Segment Missing."
            Case "4"
                Return "Loop Occurs over maximum times."
            Case "5"
                Return "Segment Exceeds Maximum use."
            Case "6"
                Return "Segement not defined transaction Set."
            Case "7"
                Return "Segment Not in proper Sequence."
            Case "8"
                Return "Segment has data element errors."
            Case "I6"
                Return "Implementation (not used) Segment Present"
            Case "I7"
                Return "Implementation loop occurs under  minimum times"
            Case "I8"
                Return "Implementation segment below minimum use"
            Case "I9"
                Return "Implementation dependent (Not Used) Segement present"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Encodes text as UTF-8 and then as base64. An empty string gives an empty result. A Nothing
    ''' argument fails at data.Length, and the exception is wrapped with a message prefix.
    ''' </summary>
    Public Function base64Encode(ByVal data As String) As String

        Try
            Dim encData_byte(data.Length - 1) As Byte
            encData_byte = System.Text.Encoding.UTF8.GetBytes(data)
            Dim encodedData As String = Convert.ToBase64String(encData_byte)
            Return encodedData
        Catch ex As Exception
            Throw New Exception("Error in base64Encode" & ex.Message)
        End Try
    End Function


    Private Function ReadClaimStr() As String
        ' MapPath with a leading "/" resolves from the site root, not from the application's own
        ' virtual folder.
        Dim strFilePath As String = Server.MapPath("/bin/")
        strFilePath = strFilePath + "Ixtavio_Claim.txt"
        Dim resReader As StreamReader = New StreamReader(strFilePath)
        Dim str837Response As String = ""
        str837Response = resReader.ReadToEnd
        resReader.Close()
        Return str837Response
    End Function

    ''' <summary>
    ''' Same table as FileWiseMapping, used by btnSegregate_Click to decide whether an MH report is
    ''' matched through FI and CI tracking numbers. Unlisted types give False.
    ''' </summary>
    Private Function FileWiseReports(ByVal strReport As String) As Boolean
        Dim strTempReportType As String = strReport.Trim()
        Select Case strTempReportType
            Case "RPT-00" '277CA
                Return False
            Case "RPT-01" '277CA
                Return False
            Case "RPT-02" '277CA
                Return True
            Case "RPT-03" '277CA
                Return True
            Case "RPT-04" '835 ERA 835 Electronic  Remittance Advice
                Return True
            Case "RPT-04A" ' (MRF) 835 ERA Machine Readable  Format (MRF)
                Return True
            Case "RPT-05" '988 Electronic Corrected Claim Status Response
                Return True
            Case "RPT-05A" ' (MRF) 988 Electronic Corrected Claim Status Response (MRF)
                Return True
            Case "RPT-06" '277CA Non EDI and Manual Claims Report
                Return False
            Case "RPT-08" '819 Accounts Receivable Summary
                Return False
            Case "RPT-09" '999/997 Errors (EDI Claims)
                Return False
            Case "RPT-10" 'Read Batch Response
                Return False
            Case "RPT-11" 'TA1_7 Corrected Claim 277CA - RPT-53 Electronic Implementation Claim Status Response
                Return False
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Predicate for List.Exists in btnSegregate_Click. It matches an unlinked record from the same
    ''' file and report type, using the two page fields set just before the call.
    ''' </summary>
    Public Function FindResponses(ByVal obj As BO.ClaimInfo) As Boolean

        If obj.N_GetFile_Response_Id = N_ResponseId And obj.N_837RequestId = 0 And obj.Segregated_Response_Type = S_ReportType Then
            Return True
        Else
            Return False
        End If
    End Function
#Region "RPT52   GET CLAIM unu status"

    ''' <summary>
    ''' Builds the loop part of a 999 error message. Every result starts with "Error in" and a new
    ''' line. A known loop id adds one or more description lines, and an unknown id adds nothing.
    ''' </summary>
    Private Function GetDescriptionFromLoop(ByVal strLoop As String) As String
        Dim strMsg As StringBuilder = New StringBuilder()
        strMsg.Append("Error in").Append(vbNewLine)
        Select Case strLoop
            Case "1000A"
                strMsg.Append("(*Submitter Information").Append(vbNewLine)
            Case "1000B"
                strMsg.Append("*Receiver Information").Append(vbNewLine)
            Case "2000A"
                strMsg.Append("*Hierarchical Billing Provider Information").Append(vbNewLine)
            Case "2010AA"
                strMsg.Append("*Billing Provider Name Information").Append(vbNewLine)
                strMsg.Append("*Billing Provider Address").Append(vbNewLine)
                strMsg.Append("*Billing Provider Tax-Id").Append(vbNewLine)
            Case "2010AB"
                strMsg.Append("*Pay to Address Info.").Append(vbNewLine)
            Case "2010AC"
                strMsg.Append("*Pay to Plan Info.").Append(vbNewLine)
            Case "2000B"
                strMsg.Append("*Hierarchical Subscriber Info.").Append(vbNewLine)
            Case "2010BA"
                strMsg.Append("*Subscriber Demographic Info.").Append(vbNewLine)
            Case "2010BB"
                strMsg.Append("*Payer Info.").Append(vbNewLine)
            Case "2000C"
                strMsg.Append("*Hierarchical Dependent Info.").Append(vbNewLine)
            Case "2010CA"
                strMsg.Append("*Dependent/Patient Demographic Info.").Append(vbNewLine)
            Case "2300"
                strMsg.Append("*Claim Info.").Append(vbNewLine)
            Case "2310A"
                strMsg.Append("*Refferring Provider Name").Append(vbNewLine)
            Case "2310B"
                strMsg.Append("*Renderring Provider Name").Append(vbNewLine)
            Case "2310C"
                strMsg.Append("*Service facility Location Name").Append(vbNewLine)
            Case "2310D"
                strMsg.Append("*Supervising Provider Name").Append(vbNewLine)
            Case "2310E"
                strMsg.Append("*Ambulace Pick-Up Location").Append(vbNewLine)
            Case "2310F"
                strMsg.Append("*Ambulace Drop-off Location").Append(vbNewLine)
            Case "2320"
                strMsg.Append("*Other Subscriber Information").Append(vbNewLine)
                strMsg.Append("*Claim level Adjustments").Append(vbNewLine)
                strMsg.Append("*Coordination of Benefits (COB) Payer Paid Amount").Append(vbNewLine)
                strMsg.Append("*Coordination of Benefits (COB) Total Non -Covered Amount").Append(vbNewLine)
            Case "2330A"
                strMsg.Append("*Other Subscriber Name").Append(vbNewLine)
            Case "2330B"
                strMsg.Append("*Other Payer Name").Append(vbNewLine)
            Case "2330C"
                strMsg.Append("*Other Payer Referring Provider Name").Append(vbNewLine)
            Case "2330D"
                strMsg.Append("*Other Payer Rendering Provider Name").Append(vbNewLine)
            Case "2330E"
                strMsg.Append("*Other Payer Service Facility Location").Append(vbNewLine)
            Case "2330F"
                strMsg.Append("*Other Payer Supervising Provider Name").Append(vbNewLine)
            Case "2330G"
                strMsg.Append("*Other Payer Billing Provider").Append(vbNewLine)
            Case "2400"
                strMsg.Append("*Service Line Number").Append(vbNewLine)
                strMsg.Append("*Procedure Code").Append(vbNewLine)
            Case "2410"
                strMsg.Append("*Drug Identification").Append(vbNewLine)
            Case "2420A"
                strMsg.Append("*Rendering Provider Name").Append(vbNewLine)
            Case "2420B"
                strMsg.Append("*Drug Identification").Append(vbNewLine)
            Case "2430"
                strMsg.Append("*Line Adjudication Information").Append(vbNewLine)
            Case "2440"
                strMsg.Append("*Form Identification Code").Append(vbNewLine)
        End Select
        Return strMsg.ToString()
    End Function


    ''' <summary>
    ''' Maps an RPT-04 WS status code to accepted or not. AE, AP and TE give True. RE, RP and any
    ''' unlisted code give False, because Nothing becomes False in a Boolean function.
    ''' </summary>
    Private Function GetRPT52ClaimStatus(ByVal strCode As String) As Boolean
        Select Case strCode
            Case "AE"
                Return True
            Case "AP"
                Return True
            Case "RE"
                Return False
            Case "RP"
                Return False
            Case "TE"
                Return True

        End Select

        Return Nothing
    End Function

    Private Function GetRPT53ClaimStatus(ByVal strCode As String) As Boolean
        Select Case strCode.ToUpper()
            Case strCode.StartsWith("E")
                Return False
            Case Else
                Return True
        End Select


    End Function
#End Region
#End Region

    Protected Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only if the markup wires it. It reads downloaded
    ''' 277 files for "RPA" after clearing TrizettoError, but shows no result and has no Try.
    ''' </summary>
    Protected Sub Button2_Click1(sender As Object, e As EventArgs)
        Dim obj = New BL.Claim()
        obj.TrizettoError = ""
        obj.Read277DownloadedFile("RPA")
    End Sub
End Class

''' <summary>
''' Builds an X12 276 claim status request from one request object and sends it, Base64-encoded,
''' through an asynchronous web service call. When the reply arrives, it saves the request and the
''' decoded 277 response to the database and parses the 277 into header, claim and service-line
''' records. Create276RequestResponse is the entry point: createHealthBenefit writes segments
''' separated by "&lt;BR&gt;" markers, those markers and line breaks are stripped, and Display271
''' starts the call. ClaimStatusTaskCompleted gets the same request object back as user state, saves
''' through DBHelper, and calls insert277Response only once the insert yields a nonzero
''' Request276ID. Outcomes are reported by setting fields on the request object such as
''' _VC276Request, _VC277Response and _IsError, while error text goes to strExp, which every call on
''' the instance shares.
''' </summary>
Public Class Check276

    ''' <summary>
    ''' Connection string used to build a new DBHelper for each save, both for the 276/277 pair and
    ''' for every parsed 277 header.
    ''' </summary>
    Private strConString As String
    ''' <summary>
    ''' Credentials and message type fixed at construction and passed unchanged on every
    ''' SendRequestAsync call.
    ''' </summary>
    Private ClaimStatusUserId As String
    Private ClaimStatusPassowrd As String
    Private ClaimStatusMessageType As String
    ''' <summary>
    ''' Last error text, with "&lt;BR&gt;" between message and stack trace. Display271 and the
    ''' completion handler overwrite it, so with several calls in flight it holds whichever failure
    ''' ran last.
    ''' </summary>
    Private strExp As String = Nothing

    Public Sub New(ByVal ConnectionString As String, ByVal UserId As String, ByVal Password As String, ByVal MessageType As String)
        strConString = ConnectionString
        ClaimStatusUserId = UserId
        ClaimStatusPassowrd = Password
        ClaimStatusMessageType = MessageType
    End Sub

    ''' <summary>
    ''' Returns as soon as the call is started; the response, the database writes and any _IsError
    ''' flag appear later on the same request object.
    ''' </summary>
    Public Sub Create276RequestResponse(ByVal objEDI276Request As Emdeon276Response)
        Dim strRequest As String = createHealthBenefit(objEDI276Request).ToString()
        ' The vbCr added after each "~" and the "<BR>" markers both disappear again in
        ' createStringBuilder, which trims each segment. For example,
        ' "ST*276*0001*005010X212~<BR>BHT*..." becomes "ST*276*0001*005010X212~BHT*...".
        strRequest = Replace(strRequest, "~", "~" & vbCr)
        strRequest = Replace(strRequest, "<BR>", "")
        ' Every "^" after the ISA segment becomes "&". This restores the ampersands that
        ' createHealthBenefit turned into "^" in names, and the ISA repetition separator stays "^".
        Dim intIsaEnd As Integer = strRequest.IndexOf("~"c)
        strRequest = strRequest.Substring(0, intIsaEnd + 1) & Replace(strRequest.Substring(intIsaEnd + 1), "^", "&")
        ' Display271 compacts the text once more and then sends it.
        Display271(strRequest, objEDI276Request)
    End Sub

    ''' <summary>
    ''' Writes one transaction with nested HL loops: 1 payer (code 20), 2 information receiver (21),
    ''' 3 provider (19), 4 subscriber (22) and, unless _RelationShip is "S", 5 dependent (23). Each
    ''' segment ends in "~" followed by a "&lt;BR&gt;" marker that the caller removes.
    ''' </summary>
    Private Function createHealthBenefit(ByVal objEDI276Request As Emdeon276Response) As System.Text.StringBuilder
        Dim sb As New System.Text.StringBuilder()
        ' Fixed interchange header: "*" separates elements, "~" ends segments, "^" is the
        ' repetition separator and ":" the component separator. Its control number 100000001 must
        ' match GS06, GE02 and IEA02 further down.
        sb.Append("ISA*00*          *00*          *ZZ*SUBMITTERID    *ZZ*EMDEON         *090917*1806*^*00501*100000001*1*P*:~")
        sb.Append("<BR>")
        sb.Append("GS*HR*SUBMITTERID*WEBMD*20091022*1806*100000001*X*005010X212~")
        sb.Append("<BR>")
        ' ST02 "0001" must equal SE02 at the end of the transaction.
        sb.Append("ST*276*0001*005010X212~")
        sb.Append("<BR>")
        sb.Append("BHT*0010*13*273032334POS*20151125*1425~")
        sb.Append("<BR>")
        sb.Append("HL*1**20*1~")
        sb.Append("<BR>")
        sb.Append("NM1")
        sb.Append("*")
        sb.Append("PR")
        sb.Append("*")
        sb.Append("2")
        sb.Append("*")
        ' Create276RequestResponse turns every "^" after the ISA segment back into "&", so the
        ' name keeps its ampersands.
        sb.Append(Replace(objEDI276Request._InsuranceName, "&", "^"))
        sb.Append("*****")
        sb.Append("PI")
        sb.Append("*")
        sb.Append(objEDI276Request._PayerID)
        sb.Append("~")
        sb.Append("<BR>")
        sb.Append("HL*2*1*21*1~")
        sb.Append("<BR>")
        sb.Append("NM1")
        sb.Append("*")
        sb.Append("41")
        sb.Append("*")
        sb.Append("2")
        sb.Append("*")
        ' The receiver name gets the same "&" to "^" swap as the payer name and is restored after
        ' the ISA segment.
        sb.Append(Replace(objEDI276Request._ClientName, "&", "^"))
        sb.Append("*****")
        sb.Append("46")
        sb.Append("*")
        sb.Append(objEDI276Request._ClientTaxId)
        sb.Append("~")
        sb.Append("<BR>")
        sb.Append("HL*3*2*19*1~")
        sb.Append("<BR>")
        sb.Append("NM1")
        sb.Append("*")
        sb.Append("1P")
        sb.Append("*")
        sb.Append("2")
        sb.Append("*")
        ' The provider name and NPI are trimmed so padding does not end up inside the elements.
        sb.Append(Replace(objEDI276Request._ProviderName.Trim(), "&", "^"))
        sb.Append("*****")
        sb.Append("XX")
        sb.Append("*")
        sb.Append(objEDI276Request._ProviderNPI.Trim())
        sb.Append("~")
        sb.Append("<BR>")
        ' HL04 says whether a child loop follows: 1 when a dependent HL 5 will be written, 0 when
        ' the subscriber is the patient and HL 4 is the last level.
        If objEDI276Request._RelationShip <> "S" Then
            sb.Append("HL*4*3*22*1~")
        Else
            sb.Append("HL*4*3*22*0~")
        End If
        sb.Append("<BR>")
        ' With relationship "S", the patient's DMG belongs in the subscriber loop ahead of NM1*IL.
        ' Otherwise it is written under HL 5, ahead of NM1*QC.
        If objEDI276Request._RelationShip = "S" Then
            ' DMG is written only for a non-empty date that IsDate accepts. The SE count further
            ' down repeats this test so the segment total stays in step.
            If objEDI276Request._DOB <> "" AndAlso IsDate(objEDI276Request._DOB) Then
                sb.Append("DMG")
                sb.Append("*")
                sb.Append("D8")
                sb.Append("*")
                ' Reorders a zero-padded MM/DD/YYYY string into YYYYMMDD by taking the last four
                ' characters, then characters 1–2, then 4–5.
                sb.Append(Right(objEDI276Request._DOB, 4))
                sb.Append(Mid(objEDI276Request._DOB, 1, 2))
                sb.Append(Mid(objEDI276Request._DOB, 4, 2))
                ' DMG03 gender is appended only when present; otherwise the segment ends after the
                ' date.
                If objEDI276Request._Gender <> "" Then
                    sb.Append("*")
                    sb.Append(objEDI276Request._Gender)
                End If
                sb.Append("~")
                sb.Append("<BR>")
            End If
            ' Both branches write the same NM1*IL with the policy number as member id (MI). Only
            ' the DMG placement before it differs.
            sb.Append("NM1*IL*1*")
            sb.Append(objEDI276Request._SubScriberLastName)
            sb.Append("*")
            sb.Append(objEDI276Request._SubScriberFirstName)
            sb.Append("****")
            sb.Append("MI")
            sb.Append("*")
            sb.Append(objEDI276Request._SubscriberPolicyNumber)
            sb.Append("~")
            sb.Append("<BR>")
        Else
            sb.Append("NM1*IL*1*")
            sb.Append(objEDI276Request._SubScriberLastName)
            sb.Append("*")
            sb.Append(objEDI276Request._SubScriberFirstName)
            sb.Append("****")
            sb.Append("MI")
            sb.Append("*")
            sb.Append(objEDI276Request._SubscriberPolicyNumber)
            sb.Append("~")
            sb.Append("<BR>")
        End If
        If objEDI276Request._RelationShip <> "S" Then
            sb.Append("<BR>")
            sb.Append("HL*5*4*23~")
            sb.Append("<BR>")
            ' Same date test and MM/DD/YYYY to YYYYMMDD reordering as the subscriber branch,
            ' placed inside the dependent loop.
            If objEDI276Request._DOB <> "" AndAlso IsDate(objEDI276Request._DOB) Then
                sb.Append("DMG")
                sb.Append("*")
                sb.Append("D8")
                sb.Append("*")
                sb.Append(Right(objEDI276Request._DOB, 4))
                sb.Append(Mid(objEDI276Request._DOB, 1, 2))
                sb.Append(Mid(objEDI276Request._DOB, 4, 2))
                If objEDI276Request._Gender <> "" Then
                    sb.Append("*")
                    sb.Append(objEDI276Request._Gender)
                End If
                sb.Append("~")
                sb.Append("<BR>")
            End If
            ' The QC name is taken from the dependent fields.
            sb.Append("NM1*QC*1*")
            sb.Append(objEDI276Request._DependentLastName)
            sb.Append("*")
            sb.Append(objEDI276Request._DependentFirstName)
            sb.Append("~")
            sb.Append("<BR>")
        End If
        ' Claim-level segments shared by both branches: TRN*1 carries the tracking number, REF*EJ
        ' the patient control number, AMT*T3 the charge and DTP*472 the service date range.
        sb.Append("TRN")
        sb.Append("*")
        sb.Append("1")
        sb.Append("*")
        sb.Append(objEDI276Request._ClaimStatusTrackingNumber)
        sb.Append("~")
        sb.Append("<BR>")
        sb.Append("REF")
        sb.Append("*")
        sb.Append("EJ")
        sb.Append("*")
        sb.Append(objEDI276Request._PatientControlNumber)
        sb.Append("~")
        sb.Append("<BR>")
        sb.Append("AMT")
        sb.Append("*")
        sb.Append("T3")
        sb.Append("*")
        sb.Append(objEDI276Request._ChargeAmount)
        sb.Append("~")
        sb.Append("<BR>")
        sb.Append("DTP")
        sb.Append("*")
        sb.Append("472")
        sb.Append("*")
        sb.Append("RD8")
        sb.Append("*")
        ' Builds the RD8 range "YYYYMMDD-YYYYMMDD" from _MinDos and _MaxDos with the same
        ' character reordering as DMG, but with no IsDate check, so both must already be
        ' zero-padded MM/DD/YYYY.
        sb.Append(Right(objEDI276Request._MinDos, 4))
        sb.Append(Mid(objEDI276Request._MinDos, 1, 2))
        sb.Append(Mid(objEDI276Request._MinDos, 4, 2))
        sb.Append("-")
        sb.Append(Right(objEDI276Request._MaxDos, 4))
        sb.Append(Mid(objEDI276Request._MaxDos, 1, 2))
        sb.Append(Mid(objEDI276Request._MaxDos, 4, 2))
        sb.Append("~")
        sb.Append("<BR>")
        ' SE01 counts the segments from ST through SE inclusive. 18 for a dependent and 16 for
        ' a subscriber, both counting the DMG segment when it is written.
        Dim intDmgCount As Integer = If(objEDI276Request._DOB <> "" AndAlso IsDate(objEDI276Request._DOB), 1, 0)
        If objEDI276Request._RelationShip <> "S" Then
            sb.Append("SE*" & (17 + intDmgCount).ToString() & "*0001~")
        Else
            sb.Append("SE*" & (15 + intDmgCount).ToString() & "*0001~")
        End If
        sb.Append("<BR>")
        ' GE01 and IEA01 are 1 because the envelope holds exactly one transaction set and one
        ' functional group. They repeat the ISA/GS control number.
        sb.Append("GE*1*100000001~")
        sb.Append("<BR>")
        sb.Append("IEA*1*100000001~")
        Return sb
    End Function

    Public Sub Display271(ByVal stBr As String, ByVal objEDI276Request As Emdeon276Response)
        Dim sbRequest As System.Text.StringBuilder
        ' Removes the vbCr and "<BR>" left between segments, so the stored and sent text is one
        ' line of "~"-terminated segments.
        sbRequest = createStringBuilder(stBr)
        Dim strRequest As String = sbRequest.ToString()
        ' Stored before sending so ClaimStatusTaskCompleted can save the exact request text beside
        ' the response.
        objEDI276Request._VC276Request = strRequest.ToString()
        Try
            ' A new proxy per call means the handler is attached to that proxy only and fires once
            ' for this request.
            Dim objITSWS As New EligibilityCheckHelper.com.emdeon.its.ITSWS()
            AddHandler objITSWS.SendRequestCompleted, AddressOf ClaimStatusTaskCompleted
            ' The request object goes in as user state, which is how the completion handler finds
            ' the record to update and save.
            objITSWS.SendRequestAsync(ClaimStatusUserId, ClaimStatusPassowrd, ClaimStatusMessageType, base64Encode(strRequest), objEDI276Request)
        Catch ex As Exception
            strExp = ex.Message & "<BR>"
            strExp = strExp & ex.StackTrace & "<BR>"
            strExp &= "Please report this error to the admin."
            objEDI276Request._IsError = True
        End Try
    End Sub

    ''' <summary>
    ''' Trims the text, splits on "~", trims every piece, and puts "~" back only after non-empty
    ''' pieces. For example, "A~" &amp; vbCr &amp; "B~" yields "A~B~", and the empty piece after the
    ''' final "~" adds nothing.
    ''' </summary>
    Private Function createStringBuilder(ByVal strText As String) As System.Text.StringBuilder
        Dim sb As New System.Text.StringBuilder()
        strText = strText.Trim()
        Dim arrSegments() As String
        Dim i As Integer
        arrSegments = strText.Split("~"c)
        For i = 0 To arrSegments.Length - 1
            sb.Append(arrSegments(i).Trim())
            If arrSegments(i).Trim() <> "" Then
                sb.Append("~")
            End If
        Next
        Return sb
    End Function

    ''' <summary>
    ''' Runs when SendRequestAsync finishes. It reads the result, stores the decoded 277, saves the
    ''' 276/277 pair and then hands off to insert277Response.
    ''' </summary>
    Private Sub ClaimStatusTaskCompleted(ByVal sender As Object, ByVal e As EligibilityCheckHelper.com.emdeon.its.SendRequestCompletedEventArgs)
        Dim blnError As Boolean = False
        Dim objRequest As Emdeon276Response
        Dim objReturn As EligibilityCheckHelper.com.emdeon.its.ITSReturn
        Dim strResponse As String = ""
        objReturn = New EligibilityCheckHelper.com.emdeon.its.ITSReturn()
        ' Same object passed as user state in Display271, so every change below is visible to
        ' whoever holds that request.
        objRequest = CType(e.UserState, Emdeon276Response)
        ' On a transport error or cancellation, e.Result is not read and nothing is saved; only
        ' _IsError is set.
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            objRequest._IsError = True
            Exit Sub
        End If
        objReturn = e.Result
        ' ErrorCode "0" means success. The Response text is Base64 and is decoded as UTF-8 into
        ' _VC277Response; any other code skips the database work.
        If objReturn.ErrorCode.ToString() = "0" Then
            strResponse = base64Decode(objReturn.Response.ToString())
            objRequest._VC277Response = strResponse
        Else
            blnError = True
            strResponse = objReturn.ErrorCode.ToString()
        End If
        Dim objDBHelper As DBHelper
        Try
            If Not blnError Then
                Try
                    ' The inner Try leaves the method on both success and failure, so the
                    ' statement after it runs only when the service reported an error code.
                    objDBHelper = New DBHelper(strConString)
                    ' Local: the completions of one run's requests can run at the same time.
                    Dim _obj276 As New ClaimStatus()
                    ' CDec throws on a non-numeric claim number. That lands in the inner
                    ' Catch, which records strExp and sets _IsError.
                    _obj276.ClaimNumber = CDec(objRequest._ClaimNumber)
                    _obj276.ClientID = objRequest._ClientId
                    _obj276.VC276Request = objRequest._VC276Request
                    _obj276.VC277Response = objRequest._VC277Response
                    ' Creation time is the local clock at the moment the response is handled, not
                    ' when the request was sent.
                    _obj276.SDT_CreatedDateTime = DateTime.Now
                    _obj276.VC_CreatedBy = objRequest._LoginID
                    objDBHelper.Insert276RequestResponse(_obj276)
                    ' The code reads Request276ID after the insert. A zero value skips parsing the
                    ' 277 and leaves _IsError untouched.
                    If _obj276.Request276ID <> 0 Then
                        objRequest._Request276ID = _obj276.Request276ID
                        insert277Response(objRequest)
                    End If
                    Exit Sub
                Catch ex As Exception
                    strExp = ex.Message & "<BR>"
                    strExp = strExp & ex.StackTrace & "<BR>"
                    strExp &= "Please report this error to the admin."
                    objRequest._IsError = True
                    Exit Sub
                Finally
                    ' Runs after either Exit Sub above, so strExp is never Nothing once a save has
                    ' been attempted.
                    If strExp Is Nothing Then
                        strExp = ""
                    End If
                End Try
            End If
            ' Reached only when the service returned a nonzero error code.
            objRequest._IsError = True
        Catch ex As Exception
            blnError = True
        End Try
    End Sub

    ''' <summary>
    ''' Encodes the UTF-8 bytes of the text as Base64. Any failure, including a Nothing argument, is
    ''' rethrown as a plain Exception with "Error in base64Encode" in front of the original message.
    ''' </summary>
    Public Function base64Encode(ByVal data As String) As String
        Try
            Dim encData_byte As Byte() = New Byte(data.Length - 1) {}
            encData_byte = System.Text.Encoding.UTF8.GetBytes(data)
            Dim encodedData As String = Convert.ToBase64String(encData_byte)
            Return encodedData
        Catch ex As Exception
            Throw New Exception("Error in base64Encode" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Decodes Base64 into bytes, then into UTF-8 text, by counting the characters first and then
    ''' filling an array of exactly that size. Empty input yields an empty string, and invalid
    ''' Base64 is rethrown with "Error in base64Decode" in front of the message.
    ''' </summary>
    Public Function base64Decode(ByVal data As String) As String
        Try
            Dim charCount As Integer
            Dim decoded_char As Char()
            Dim encoder As New System.Text.UTF8Encoding()
            Dim result As String
            Dim todecode_byte As Byte()
            Dim utf8Decode As System.Text.Decoder = encoder.GetDecoder()
            todecode_byte = Convert.FromBase64String(data)
            charCount = utf8Decode.GetCharCount(todecode_byte, 0, todecode_byte.Length)
            decoded_char = New Char(charCount - 1) {}
            utf8Decode.GetChars(todecode_byte, 0, todecode_byte.Length, decoded_char, 0)
            result = New String(decoded_char)
            Return result
        Catch ex As Exception
            Throw New Exception("Error in base64Decode" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Parses a 277 into one header, a claim per TRN and a service line per SVC, and writes the
    ''' header to the database when SE is reached. Any exception stops the parse and sets
    ''' _IsError, as does a save the database refuses. Details already written at an earlier SE
    ''' stay saved.
    ''' </summary>
    Public Sub insert277Response(ByVal objRequest As Emdeon276Response)
        Dim arrSegments() As String
        Dim blnClaimLoop, blnHL5, blnHL1, blnHL3, blnHL2, blnHL4, blnServiceLine As Boolean
        Dim strDate As String
        Dim objClaimDetails As EDI277ResponseClaimDetails
        Dim objCptDetails As EDI277ResposnseCptDetails
        Dim objHeader As New EDI277HeaderDetails()
        objClaimDetails = Nothing
        objCptDetails = Nothing
        ' Removes line breaks so that splitting on "~" leaves only segment text, whether or not
        ' the payer put a newline after each terminator.
        Dim strResponse As String = objRequest._VC277Response.Replace("\r", "").Replace("\n", "").Replace(vbCr, "").Replace(vbLf, "")
        Dim arrComposite() As String
        Dim intIndex As Integer
        Dim objDBHelper As DBHelper
        ' Splitting on "~" gives one element per segment. Each segment is then split on "*", and
        ' element 0 is its id, with spaces removed before any comparison.
        arrSegments = strResponse.Split(New String() {"~"}, StringSplitOptions.None)
        blnHL1 = False
        blnHL2 = False
        blnHL3 = False
        blnHL4 = False
        blnHL5 = False
        blnServiceLine = False
        blnClaimLoop = False
        strDate = ""
        arrComposite = Nothing
        Try
            For intIndex = 0 To arrSegments.Length - 1
                ' An empty piece, such as the one after the final "~", holds no segment.
                If arrSegments(intIndex).Trim() = "" Then Continue For
                ' An HL segment sets exactly one of the five flags from its HL01 number, and any
                ' other number clears them all. The flag stays set for the following segments
                ' until the next HL, which is how each NM1 is tied to its level.
                If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "HL" Then
                    If arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "1" Then
                        blnHL1 = True
                        blnHL2 = False
                        blnHL3 = False
                        blnHL4 = False
                        blnHL5 = False
                    ElseIf arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "2" Then
                        blnHL1 = False
                        blnHL2 = True
                        blnHL3 = False
                        blnHL4 = False
                        blnHL5 = False
                    ElseIf arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "3" Then
                        blnHL1 = False
                        blnHL2 = False
                        blnHL3 = True
                        blnHL4 = False
                        blnHL5 = False
                    ElseIf arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "4" Then
                        blnHL1 = False
                        blnHL2 = False
                        blnHL3 = False
                        blnHL4 = True
                        blnHL5 = False
                    ElseIf arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "5" Then
                        blnHL1 = False
                        blnHL2 = False
                        blnHL3 = False
                        blnHL4 = False
                        blnHL5 = True
                    Else
                        blnHL1 = False
                        blnHL2 = False
                        blnHL3 = False
                        blnHL4 = False
                        blnHL5 = False
                    End If
                End If

                If blnHL1 Then
                    ' Because And evaluates both sides, any segment read while this flag is set
                    ' must have at least two elements. Otherwise GetValue(1) throws and the outer
                    ' Catch ends the parse.
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "NM1" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "PR" Then
                        ' NM103 keeps its spaces as the payer name, while NM109 has them removed
                        ' for the payer id.
                        objHeader.InsuranceName = arrSegments(intIndex).Split("*"c).GetValue(3).ToString()
                        objHeader.PayerID = arrSegments(intIndex).Split("*"c).GetValue(9).ToString().Replace(" ", "")
                    End If
                    ' Any PER inside HL 1 sets the payer contact: PER03 is the qualifier and PER04
                    ' the number.
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "PER" Then
                        objHeader.PayerCommunicationQualifier = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "")
                        objHeader.PayerCommunicationNumber = arrSegments(intIndex).Split("*"c).GetValue(4).ToString().Replace(" ", "")
                    End If
                End If

                If blnHL2 Then
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "NM1" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "41" Then
                        objHeader.ClientName = arrSegments(intIndex).Split("*"c).GetValue(3).ToString()
                        objHeader.ClientTaxId = arrSegments(intIndex).Split("*"c).GetValue(9).ToString().Replace(" ", "")
                    End If
                End If

                If blnHL3 Then
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "NM1" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "1P" Then
                        objHeader.ProviderName = arrSegments(intIndex).Split("*"c).GetValue(3).ToString()
                        objHeader.ProviderNPI = arrSegments(intIndex).Split("*"c).GetValue(9).ToString().Replace(" ", "")
                    End If
                End If

                If blnHL4 Then
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "NM1" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "IL" Then
                        ' Subscriber and dependent names have every space removed, unlike the
                        ' payer, receiver and provider names above.
                        objHeader.SubScriberLastName = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "")
                        objHeader.SubScriberFirstName = arrSegments(intIndex).Split("*"c).GetValue(4).ToString().Replace(" ", "")
                        objHeader.SubscriberPolicyNumber = arrSegments(intIndex).Split("*"c).GetValue(9).ToString().Replace(" ", "")
                    End If
                End If

                If blnHL5 Then
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "NM1" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "QC" Then
                        objHeader.DependentLastName = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "")
                        objHeader.DepedentFirstName = arrSegments(intIndex).Split("*"c).GetValue(4).ToString().Replace(" ", "")
                        ' NM109 may be missing for the dependent. An index error then leaves the
                        ' policy number Nothing instead of stopping the parse.
                        Try
                            objHeader.DepedentPolicyNumber = arrSegments(intIndex).Split("*"c).GetValue(9).ToString().Replace(" ", "")
                        Catch ex As Exception
                            objHeader.DepedentPolicyNumber = Nothing
                        End Try
                    End If
                End If

                ' TRN with TRN01 of "1" or "2" starts a new claim. The claim in progress, with its
                ' last service line, is first moved into the header, so one header can collect
                ' several claims.
                If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "TRN" AndAlso (arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "2" OrElse arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "1") Then
                    If Not objHeader Is Nothing And Not objClaimDetails Is Nothing Then
                        If objClaimDetails.ClaimCptDetails Is Nothing And Not objCptDetails Is Nothing Then
                            objClaimDetails.ClaimCptDetails = New List(Of EDI277ResposnseCptDetails)
                        End If
                        If Not objCptDetails Is Nothing Then
                            objClaimDetails.ClaimCptDetails.Add(objCptDetails)
                        End If
                        objCptDetails = Nothing
                        If objHeader.ClaimDetails Is Nothing Then
                            objHeader.ClaimDetails = New List(Of EDI277ResponseClaimDetails)
                        End If
                        objHeader.ClaimDetails.Add(objClaimDetails)
                        objClaimDetails = Nothing
                    End If
                    ' Resetting blnServiceLine sends the next STC, REF and DTP segments to the
                    ' claim instead of to a service line.
                    blnClaimLoop = True
                    blnServiceLine = False
                    objClaimDetails = New EDI277ResponseClaimDetails()
                    ' TRN02 becomes the claim's tracking number.
                    objClaimDetails.ClaimStatusTrackingNumber = arrSegments(intIndex).Split("*"c).GetValue(2).ToString().Replace(" ", "")
                End If

                If blnClaimLoop Then
                    ' Until the first SVC of a claim, STC, REF*1K, REF*EJ and DTP*472 describe the
                    ' claim itself.
                    If Not blnServiceLine Then
                        If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "STC" Then
                            ' STC01 is a composite split on ":": the first part is the category
                            ' code and the second the status code. A value without ":" throws and
                            ' ends the parse.
                            objClaimDetails.ClaimStatusCategoryCode = arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "").Split(":"c).GetValue(0).ToString()
                            objClaimDetails.ClaimStatusCode = arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "").Split(":"c).GetValue(1).ToString()
                            strDate = String.Empty
                            strDate = arrSegments(intIndex).Split("*"c).GetValue(2).ToString().Replace(" ", "")
                            If Not String.IsNullOrEmpty(strDate) Then
                                ' Turns CCYYMMDD into MM/DD/CCYY from substrings 4–5, 6–7 and 0–3.
                                ' STC02 has no Try, so a non-empty value shorter than eight
                                ' characters ends the parse.
                                strDate = strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2) & "/" & strDate.Substring(0, 4)
                                objClaimDetails.InformationEffectiveDate = strDate
                            End If
                            Try
                                ' STC04 and STC05 hold the claim's charge and payment. A segment
                                ' too short to have them falls back to "0.00".
                                objClaimDetails.TotalChargeAmount = arrSegments(intIndex).Split("*"c).GetValue(4).ToString().Replace(" ", "")
                            Catch ex As Exception
                                objClaimDetails.TotalChargeAmount = "0.00"
                            End Try
                            Try
                                objClaimDetails.TotalPaymentAmount = arrSegments(intIndex).Split("*"c).GetValue(5).ToString().Replace(" ", "")
                            Catch ex As Exception
                                objClaimDetails.TotalPaymentAmount = "0.00"
                            End Try
                            strDate = String.Empty
                            Try
                                ' STC06 (adjudication finalized) and STC08 (remittance) use the
                                ' same date conversion. A missing or short element leaves the
                                ' field Nothing.
                                strDate = arrSegments(intIndex).Split("*"c).GetValue(6).ToString().Replace(" ", "")
                                If Not String.IsNullOrEmpty(strDate) Then
                                    strDate = strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2) & "/" & strDate.Substring(0, 4)
                                    objClaimDetails.AdjudicationFinalizedDate = strDate
                                End If
                            Catch ex As Exception
                                objClaimDetails.AdjudicationFinalizedDate = Nothing
                            End Try
                            strDate = String.Empty
                            Try
                                strDate = arrSegments(intIndex).Split("*"c).GetValue(8).ToString().Replace(" ", "")
                                If Not String.IsNullOrEmpty(strDate) Then
                                    strDate = strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2) & "/" & strDate.Substring(0, 4)
                                    objClaimDetails.RemittanceDate = strDate
                                End If
                            Catch ex As Exception
                                objClaimDetails.RemittanceDate = Nothing
                            End Try
                            Try
                                ' STC09 is the EFT or check number when the payer sends one.
                                objClaimDetails.EftCheckNumber = arrSegments(intIndex).Split("*"c).GetValue(9).ToString().Replace(" ", "")
                            Catch ex As Exception
                                objClaimDetails.EftCheckNumber = Nothing
                            End Try
                        End If

                        ' REF*1K is the payer's own claim number, and REF*EJ echoes the patient
                        ' control number that the request sent.
                        If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "REF" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "1K" Then
                            objClaimDetails.PayerClaimControlNumber = arrSegments(intIndex).Split("*"c).GetValue(2).ToString().Replace(" ", "")
                        End If

                        If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "REF" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "EJ" Then
                            objClaimDetails.PatientControlNumber = arrSegments(intIndex).Split("*"c).GetValue(2).ToString().Replace(" ", "")
                        End If

                        If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "DTP" And arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "") = "472" Then
                            strDate = String.Empty
                            Try
                                ' DTP03 is split on "-" into start and end. A single date has no
                                ' second part, so GetValue(1) throws below and MaxClaimDos stays
                                ' Nothing.
                                strDate = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "").Split("-"c).GetValue(0).ToString().Replace(" ", "")
                                If Not String.IsNullOrEmpty(strDate) Then
                                    strDate = strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2) & "/" & strDate.Substring(0, 4)
                                    objClaimDetails.MinClaimDos = strDate
                                End If
                            Catch ex As Exception
                                objClaimDetails.MinClaimDos = Nothing
                            End Try
                            strDate = String.Empty
                            Try
                                strDate = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "").Split("-"c).GetValue(1).ToString().Replace(" ", "")
                                If Not String.IsNullOrEmpty(strDate) Then
                                    strDate = strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2) & "/" & strDate.Substring(0, 4)
                                    objClaimDetails.MaxClaimDos = strDate
                                End If
                            Catch ex As Exception
                                objClaimDetails.MaxClaimDos = Nothing
                            End Try
                        End If
                    End If

                    ' Each SVC starts a new service line and first files the previous one under
                    ' the current claim. From here on, STC and DTP belong to the line.
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "SVC" Then
                        blnServiceLine = True
                        If Not objCptDetails Is Nothing And Not objClaimDetails Is Nothing Then
                            If objClaimDetails.ClaimCptDetails Is Nothing Then
                                objClaimDetails.ClaimCptDetails = New List(Of EDI277ResposnseCptDetails)
                            End If
                            objClaimDetails.ClaimCptDetails.Add(objCptDetails)
                            objCptDetails = Nothing
                        End If
                        objCptDetails = New EDI277ResposnseCptDetails()
                        arrComposite = Nothing
                        ' Splits SVC01 on ":" and skips the first piece. For example, "HC:CODE:M1"
                        ' sets ProcedureCode "CODE" and Modifier1 "M1" and leaves the other
                        ' modifiers unset.
                        arrComposite = arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "").Split(":"c)
                        If Not arrComposite Is Nothing And arrComposite.Length > 1 Then
                            objCptDetails.ProcedureCode = arrComposite.GetValue(1).ToString()
                        End If
                        If Not arrComposite Is Nothing And arrComposite.Length > 2 Then
                            objCptDetails.Modifier1 = arrComposite.GetValue(2).ToString()
                        End If
                        If Not arrComposite Is Nothing And arrComposite.Length > 3 Then
                            objCptDetails.Modifier2 = arrComposite.GetValue(3).ToString()
                        End If
                        If Not arrComposite Is Nothing And arrComposite.Length > 4 Then
                            objCptDetails.Modifier3 = arrComposite.GetValue(4).ToString()
                        End If
                        If Not arrComposite Is Nothing And arrComposite.Length > 5 Then
                            objCptDetails.Modifier4 = arrComposite.GetValue(5).ToString()
                        End If
                        ' SVC02 charge and SVC03 payment are read without a Try, so an SVC with
                        ' fewer than four elements ends the parse.
                        objCptDetails.LineItemChargeAmount = arrSegments(intIndex).Split("*"c).GetValue(2).ToString().Replace(" ", "")
                        objCptDetails.LineItemPaymentAmount = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "")
                        ' SVC07 is optional. A short segment leaves the units Nothing instead
                        ' of stopping the parse.
                        Try
                            objCptDetails.LineItemunits = arrSegments(intIndex).Split("*"c).GetValue(7).ToString().Replace(" ", "")
                        Catch ex As Exception
                            objCptDetails.LineItemunits = Nothing
                        End Try
                    End If

                    ' Inside a service line, STC gives only the line's category and status codes,
                    ' read from the STC01 composite as at claim level.
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "STC" And blnServiceLine Then
                        objCptDetails.ClaimStatusCategoryCode = arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "").Split(":"c).GetValue(0).ToString()
                        objCptDetails.ClaimStatusCode = arrSegments(intIndex).Split("*"c).GetValue(1).ToString().Replace(" ", "").Split(":"c).GetValue(1).ToString()
                    End If

                    ' Any DTP after an SVC, whatever its qualifier, sets the line's dates from
                    ' DTP03, split on "-" into DateForm and DateTo.
                    If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "DTP" And arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "DTP" And blnServiceLine Then
                        strDate = String.Empty
                        Try
                            strDate = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "").Split("-"c).GetValue(0).ToString().Replace(" ", "")
                            If Not String.IsNullOrEmpty(strDate) Then
                                strDate = strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2) & "/" & strDate.Substring(0, 4)
                                objCptDetails.DateForm = strDate
                            End If
                        Catch ex As Exception
                            objCptDetails.DateForm = Nothing
                        End Try
                        strDate = String.Empty
                        Try
                            strDate = arrSegments(intIndex).Split("*"c).GetValue(3).ToString().Replace(" ", "").Split("-"c).GetValue(1).ToString().Replace(" ", "")
                            If Not String.IsNullOrEmpty(strDate) Then
                                strDate = strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2) & "/" & strDate.Substring(0, 4)
                                objCptDetails.DateTo = strDate
                            End If
                        Catch ex As Exception
                            objCptDetails.DateTo = Nothing
                        End Try
                    End If
                End If

                ' SE closes the transaction. The pending service line goes into the pending claim,
                ' the claim goes into the header, and the header is saved.
                If arrSegments(intIndex).Split("*"c).GetValue(0).ToString().Replace(" ", "") = "SE" Then
                    If Not objClaimDetails Is Nothing And Not objCptDetails Is Nothing And Not objHeader Is Nothing Then
                        If objClaimDetails.ClaimCptDetails Is Nothing Then
                            objClaimDetails.ClaimCptDetails = New List(Of EDI277ResposnseCptDetails)
                        End If
                        objClaimDetails.ClaimCptDetails.Add(objCptDetails)
                        objCptDetails = Nothing
                    End If
                    If Not objHeader Is Nothing And Not objClaimDetails Is Nothing Then
                        If objHeader.ClaimDetails Is Nothing Then
                            objHeader.ClaimDetails = New List(Of EDI277ResponseClaimDetails)
                        End If
                        objHeader.ClaimDetails.Add(objClaimDetails)
                        objClaimDetails = Nothing
                    End If
                    If objHeader IsNot Nothing Then
                        objDBHelper = New DBHelper(strConString)
                        ' Ties the parsed header to the saved 276/277 row and copies client,
                        ' patient and claim ids from the request, since the 277 itself does not
                        ' supply them here.
                        objHeader.Request276ID = objRequest._Request276ID
                        objHeader.ClientID = Convert.ToString(objRequest._ClientId)
                        objHeader.PatientID = objRequest._PatientID
                        objHeader.ClaimNumber = Convert.ToString(objRequest._ClaimNumber)
                        objDBHelper.Insert277Response(objHeader)
                        ' A failure the DBHelper records instead of throwing still marks the
                        ' request as failed, but parsing goes on to the next segment.
                        If objDBHelper.GetException() IsNot Nothing Then objRequest._IsError = True
                        ' Clearing the header saves it once. A later segment that writes header
                        ' fields would then throw and end the parse.
                        objHeader = Nothing
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception, such as a missing element or a short date, stops the whole parse.
            ' Records saved at an earlier SE are not rolled back.
            objRequest._IsError = True
        End Try
    End Sub

End Class

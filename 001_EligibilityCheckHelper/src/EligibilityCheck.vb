' Builds X12 270 eligibility inquiries from an Emdoen271Response, sends them by one of several
' routes, parses the 271 reply and records the outcome. Each route runs the same way. A
' CheckEligibilityProcess variant builds the 270 with a createHealthBenefit variant and cleans it.
' A Display271 variant then normalizes it with createStringBuilder and passes it to a web service
' or to clsChangeHealthCareRPA. The reply is saved through DBHelper.Save271Insurance. Read271
' reloads the stored 271 by its new ID and walks its segments, filling status, plan, other-payer
' and name fields on the same Emdoen271Response, and insert271Response writes that object as one
' row.
Imports System.IO
Imports System.Net
Imports System.Text


''' <summary>
''' Holds one connection string, one set of sender credentials and the parse state Read271 works
''' through, so one instance serves many requests in turn. EligibilityTaskCompletedChangeHealthCare,
''' Display271_TriZetto and Display271_RPA lock the instance around their save-and-parse step,
''' because _Ins271, INS_ID and the HL flags are fields that every such step reads and writes.
''' </summary>
Public Class EligibilityCheck

    ''' <summary>
    ''' Connection string given to each DBHelper created here: for saving the reply, reading it back
    ''' in Read271, looking up AAA descriptions and inserting the result row.
    ''' </summary>
    Dim strConString As String
    ''' <summary>
    ''' Text of the latest caught exception: message, stack trace and a closing line joined with
    ''' &lt;br&gt; or &lt;BR&gt;. Finally blocks only replace Nothing, with an empty string or with
    ''' DBHelper.GetException, and nothing here sets it back to Nothing, so it keeps the latest text
    ''' across calls.
    ''' </summary>
    Dim strExp As String = Nothing
    ''' <summary>
    ''' Public error text, set when starting a send fails in Display271, Display271_ChangeHealthCare
    ''' or Display271_RPA, or when the Display271_TriZetto try block fails; nothing here clears it,
    ''' so it can still hold an old message after a later request.
    ''' </summary>
    Public strEmdeonErrorMsg As String = ""


    ''' <summary>
    ''' Insurance record rebuilt before each save; after Save271Insurance its ID271 is read back and
    ''' passed to Read271, so this object links a reply to the stored row that gets parsed.
    ''' </summary>
    Private _Ins271 As New Insurance
    ''' <summary>
    ''' Position flags for Read271: an HL segment whose ID is 1, 2, 3 or 4 makes exactly one of
    ''' these four true and the other three false, and the EB rules read only the subscriber and
    ''' dependent flags to decide which block applies.
    ''' </summary>
    Private bHLPayer As Boolean = False
    Private bHLReceiver As Boolean = False
    Private bHLSubsciber As Boolean = False
    Private bHLDependent As Boolean = False
    ''' <summary>
    ''' Set to True when Read271 meets an AAA or an AK3 segment; the matching error text itself goes
    ''' to elgib._desc.
    ''' </summary>
    Private bAAAMessage As Boolean = False
    Private bAK3 As Boolean = False
    Public SDStatus As String = ""
    Public SDeptStatus As String = ""
    ''' <summary>
    ''' Words of the last EB05 plan text, split on spaces; the plan-letter scan walks them and the
    ''' last matching word decides the letter.
    ''' </summary>
    Private lstrIns() As String
    ''' <summary>
    ''' Holds the text last examined for plan wording: an EB05 element in the EB rules, or a whole
    ''' MSG segment in the MSG rule.
    ''' </summary>
    Private lstmsgSegmt As String = ""

    ''' <summary>
    ''' User ID, password and message type that Display271 passes to its SendRequestAsync call; the
    ''' route through Display271_ChangeHealthCare reads its credentials from app settings and
    ''' ignores these.
    ''' </summary>
    Private EligibilityUserId As String
    Private EligibilityPassowrd As String
    Private EligibilityMessageType As String

    Public LogPath As String = "C:\\IxtavioLogs\ServiceLog.txt"
    Public ConStr As String = Convert.ToString(ConfigurationManager.AppSettings("constring"))
    ''' <summary>
    ''' Insurance ID of the response being parsed, copied from elgib._insID when Read271 starts. It
    ''' is compared with "156" as text in most rules and, through CDbl, as a number in the EB*R
    ''' rule, and that value switches between the general EB rules and the ones kept for ID 156.
    ''' </summary>
    Dim INS_ID As String = ""


    ''' <summary>
    ''' Stores the connection string for DBHelper calls and the credentials used by Display271; no
    ''' connection is opened and nothing is checked here.
    ''' </summary>
    Public Sub New(ConnectionString As String, UserId As String, Password As String, MessageType As String)
        strConString = ConnectionString
        EligibilityUserId = UserId
        EligibilityPassowrd = Password
        EligibilityMessageType = MessageType
    End Sub


#Region "ChangeHealthCare & Trizetto"
    ''' <summary>
    ''' Prepares and sends one request on the route through Display271_ChangeHealthCare. The built
    ''' 270 gets a carriage return after each "~", loses its "&lt;BR&gt;" display markers and has
    ''' each "^" turned into "&amp;", which makes ISA11 "&amp;"; names had their own "&amp;" spelled
    ''' out as " and " in createHealthBenefit. Returns once the send has started; the result is
    ''' written later by the completion handler.
    ''' </summary>
    Public Sub CheckEligibilityProcess(Eligb As Emdoen271Response)
        WriteToFile("In CheckEligibilityProcess() ")
        Dim str270Request As String = createHealthBenefit(Eligb).ToString
        str270Request = Replace(str270Request, "~", "~" & vbCr)
        str270Request = Replace(str270Request, "<BR>", "")
        str270Request = Replace(str270Request, "^", "&")
        Display271_ChangeHealthCare(str270Request, Eligb)
    End Sub
    ''' <summary>
    ''' Assembles a 005010 270 inquiry as one string with "&lt;BR&gt;" between segments. Fixed ISA,
    ''' GS, ST and BHT segments come first, then the payer loop (HL 1), the information receiver
    ''' loop (HL 2), the subscriber loop (HL 3) and, only when _rel is not "S", a dependent loop (HL
    ''' 4). Optional REF, DMG and DTP segments, the EQ inquiry and the trailers follow. Header
    ''' dates, times and control numbers are literal text, so every request carries the same ones.
    ''' </summary>
    Private Function createHealthBenefit(Eligb As Emdoen271Response) As StringBuilder
        Dim strBuliderEligibilitcheck As New System.Text.StringBuilder()
        ' ISA elements are fixed width: the two 10-space authorization and security values and the
        ' 15-character padded IDs must keep their lengths, because the ISA is read by position.
        ' ISA11 here is "^" and ISA16, the component separator, is ":".
        strBuliderEligibilitcheck.Append("ISA*00*          *00*          *ZZ*10184265       *ZZ*EMDEON         *090917*1806*^*00501*100000001*1*P*:~")
        strBuliderEligibilitcheck.Append("<BR>")
        ' The control number 100000001 appears as ISA13, GS06, GE02 and IEA02; GE02 must equal
        ' GS06 and IEA02 must equal ISA13, so changing one of them means changing all four.
        strBuliderEligibilitcheck.Append("GS*HS*10184265*WEBMD*20091022*1806*100000001*X*005010X279A1~")
        strBuliderEligibilitcheck.Append("<BR>")
        ' ST02 0001 is echoed by SE02 in each trailer below, and the implementation reference
        ' 005010X279A1 matches GS08.
        strBuliderEligibilitcheck.Append("ST*270*0001*005010X279A1~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("BHT*0022*13*273032334POS*20091022*2030~")
        strBuliderEligibilitcheck.Append("<BR>")
        'Provider Payer Information/ Sources of Payment loop - Full header in ANSI 005010
        strBuliderEligibilitcheck.Append("HL*1**20*1~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("NM1")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("PR")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("2")
        strBuliderEligibilitcheck.Append("*")
        ' NM103 takes the payer name, with each "&" written out as " and " before
        ' CheckEligibilityProcess turns "^" into "&".
        strBuliderEligibilitcheck.Append(Replace(Eligb._insName, "&", " and "))
        ' Five "*" leave NM104 to NM107 empty, so "PI" lands in NM108 and the payer ID in NM109;
        ' for payer ID 12345 the segment reads NM1*PR*2*Name*****PI*12345~.
        strBuliderEligibilitcheck.Append("*****")
        strBuliderEligibilitcheck.Append("PI")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._payerID)
        strBuliderEligibilitcheck.Append("~")
        strBuliderEligibilitcheck.Append("<BR>")
        'Information Receiver loop - Full header in ANSI 005010
        strBuliderEligibilitcheck.Append("HL*2*1*21*1~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("NM1")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("1P")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("2")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Replace(Eligb._clientName, "&", " and "))
        ' The same five-star gap is used here. NM108 below is XX with the NPI when _npi has text
        ' and FI with _taxId otherwise, and both If blocks test the same condition, so qualifier
        ' and number stay paired.
        strBuliderEligibilitcheck.Append("*****")
        'Sender/Receiver Number NPI - 63999
        If Eligb._npi <> "" Then
            strBuliderEligibilitcheck.Append("XX")
        Else
            strBuliderEligibilitcheck.Append("FI")
        End If
        strBuliderEligibilitcheck.Append("*")

        If Eligb._npi <> "" Then
            strBuliderEligibilitcheck.Append(Eligb._npi)
        Else
            strBuliderEligibilitcheck.Append(Eligb._taxId)
        End If
        strBuliderEligibilitcheck.Append("~")
        strBuliderEligibilitcheck.Append("<BR>")

        'loop used based on the below condition
        'If subscriber is different from the patient, then (for each patient) add dependents loop.
        'If the subscriber and dependent are the same, then just put dependent information.

        If Eligb._rel <> "S" Then
            ' HL04 says whether a child level follows: 1 when the dependent loop HL*4*3*23 is
            ' added for a relationship other than "S", and 0 when the subscriber is the patient
            ' and nothing sits below HL 3.
            strBuliderEligibilitcheck.Append("HL*3*2*22*1~")
        Else
            strBuliderEligibilitcheck.Append("HL*3*2*22*0~")
        End If
        strBuliderEligibilitcheck.Append("<BR>")

        '3000A LOOP - ESTABLISHES THE SUBSCRIBER OF THE HEALTH PLAN
        'Required Loop - Full Header in ANSI 005010
        strBuliderEligibilitcheck.Append("NM1")
        ' The subscriber NM1 is filled from the patient names. Without a policy number it ends
        ' "*First~" and a second "~" follows, producing an empty segment that createStringBuilder
        ' discards. With policy P it reads NM1*IL*1*Last*First****MI*P~, the four "*" leaving
        ' NM105 to NM107 empty, so MI is NM108 and P is NM109.
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("IL")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("1")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._patientLastName)
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._patientFirstName)
        If Eligb._policyNumber = "" Then
            strBuliderEligibilitcheck.Append("~")
        Else
            strBuliderEligibilitcheck.Append("****")
        End If
        ' The four policy-number tests split one choice into steps and have to stay in agreement;
        ' dropping one leaves either "MI*" with no number or a number with no qualifier.
        If Eligb._policyNumber = "" Then
            strBuliderEligibilitcheck.Append("~")
        Else
            strBuliderEligibilitcheck.Append("MI")
            strBuliderEligibilitcheck.Append("*")
        End If

        If Eligb._policyNumber = "" Then

        Else
            strBuliderEligibilitcheck.Append(Eligb._policyNumber)
        End If

        If Eligb._policyNumber <> "" Then
            strBuliderEligibilitcheck.Append("~")
        End If

        strBuliderEligibilitcheck.Append("<BR>")
        '2100C LOOP - Subscriber Information
        'Required LOOP - Full Header in ANSI 005010

        If Eligb._rel <> "S" Then
            ' The dependent loop is emitted only for a non-"S" relationship, as HL 4 with parent
            ' HL 3 and HL04 0. Its NM1 (qualifier 03) repeats the patient names used in the
            ' subscriber NM1 and never carries MI or a policy number; with a policy number it only
            ' gains four empty trailing elements.
            strBuliderEligibilitcheck.Append("HL*4*3*23*0~")
            strBuliderEligibilitcheck.Append("<BR>")

            '3000B LOOP - Subscriber Information
            'Required LOOP - Full Header in ANSI 005010
            strBuliderEligibilitcheck.Append("NM1")
            strBuliderEligibilitcheck.Append("*")
            strBuliderEligibilitcheck.Append("03")
            strBuliderEligibilitcheck.Append("*")
            strBuliderEligibilitcheck.Append("1")
            strBuliderEligibilitcheck.Append("*")
            If Eligb._patientLastName = "" Then

            ElseIf Eligb._patientLastName <> "" And Eligb._rel <> "S" Then
                strBuliderEligibilitcheck.Append(Eligb._patientLastName)
            End If
            strBuliderEligibilitcheck.Append("*")
            If Eligb._patientFirstName = "" Then

            ElseIf Eligb._patientFirstName <> "" And Eligb._rel <> "S" Then
                strBuliderEligibilitcheck.Append(Eligb._patientFirstName)
            End If

            If Eligb._policyNumber = "" Then
                strBuliderEligibilitcheck.Append("~")
            Else
                strBuliderEligibilitcheck.Append("****")
                strBuliderEligibilitcheck.Append("~")
            End If

        End If

        ' REF*6P is written only when the trimmed group number has text; the value itself goes out
        ' untrimmed. It sits after the dependent NM1 when there is one, otherwise after the
        ' subscriber NM1.
        If Eligb._groupNumber.Trim <> "" Then
            strBuliderEligibilitcheck.AppendFormat("REF*6P*{0}~", Eligb._groupNumber)
            strBuliderEligibilitcheck.Append("<BR>")

        End If
        ' DMG02 is rebuilt from text, not from a parsed date: the last four characters, then
        ' characters 1-2, then characters 4-5, so "AB/CD/EFGH" becomes EFGHABCD. IsDate only
        ' confirms that the text parses, so the input has to be zero-padded MM/DD/CCYY for the
        ' slices to land on year, month and day.
        If Eligb._dob <> "" Then
            If IsDate(Eligb._dob) Then
                strBuliderEligibilitcheck.Append("DMG")
                strBuliderEligibilitcheck.Append("*")
                strBuliderEligibilitcheck.Append("D8")
                strBuliderEligibilitcheck.Append("*")
                ' Need to convert to CCYYMMDD Format
                strBuliderEligibilitcheck.Append(Right(Eligb._dob, 4))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dob), 1, 2))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dob), 4, 2))
                ' DMG03 gender is added only when given; otherwise the segment stops after the
                ' date.
                If Eligb._gender <> "" Then
                    strBuliderEligibilitcheck.Append("*")
                    strBuliderEligibilitcheck.Append(Eligb._gender)
                End If
                strBuliderEligibilitcheck.Append("~")
                strBuliderEligibilitcheck.Append("<BR>")
            End If
        End If
        'start service date
        If Eligb._dosFrom <> "" Then
            ' DTP*291 writes the service date with the same slicing as DMG. The "-" and the end
            ' date are appended only when _dosTo is also a date, so with no end date only the
            ' start is written.
            If IsDate(Eligb._dosFrom) Then
                strBuliderEligibilitcheck.Append("DTP")
                strBuliderEligibilitcheck.Append("*")
                strBuliderEligibilitcheck.Append("291")
                strBuliderEligibilitcheck.Append("*")
                strBuliderEligibilitcheck.Append("RD8")
                strBuliderEligibilitcheck.Append("*")
                ' Need to convert to CCYYMMDD Format
                strBuliderEligibilitcheck.Append(Right(Eligb._dosFrom, 4))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dosFrom), 1, 2))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dosFrom), 4, 2))
                If IsDate(Eligb._dosTo) Then
                    strBuliderEligibilitcheck.Append("-")
                    strBuliderEligibilitcheck.Append(Right(Eligb._dosTo, 4))
                    strBuliderEligibilitcheck.Append(Mid((Eligb._dosTo), 1, 2))
                    strBuliderEligibilitcheck.Append(Mid((Eligb._dosTo), 4, 2))
                End If
                ' No "<BR>" follows this DTP; the markers are only display breaks and are removed
                ' before sending, so the segment still ends at its "~".
                strBuliderEligibilitcheck.Append("~")
            End If
        End If

        ' EQ01 carries the inquiry type exactly as stored in _eligibilityInquireType.
        strBuliderEligibilitcheck.Append("EQ")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._eligibilityInquireType)
        strBuliderEligibilitcheck.Append("~")
        strBuliderEligibilitcheck.Append("<BR>")

        ' SE01 is picked from four fixed values, not counted: 14 or 13 when the dependent loop is
        ' present, 12 or 11 when it is not, the higher value whenever _dob is non-empty. Whether
        ' REF or DTP was written does not affect the pick, so any change to the segment list calls
        ' for checking these values.
        If Eligb._rel <> "S" Then
            If Eligb._dob <> "" Then
                strBuliderEligibilitcheck.Append("SE*14*0001~")
            Else
                strBuliderEligibilitcheck.Append("SE*13*0001~")
            End If
        Else
            If Eligb._dob <> "" Then
                strBuliderEligibilitcheck.Append("SE*12*0001~")
            Else
                strBuliderEligibilitcheck.Append("SE*11*0001~")
            End If
        End If
        strBuliderEligibilitcheck.Append("<BR>")

        ' GE01 counts one transaction set and IEA01 one functional group, matching the single ST
        ' and GS written above.
        strBuliderEligibilitcheck.Append("GE*1*100000001~")
        strBuliderEligibilitcheck.Append("<BR>")

        ' The last segment gets no "<BR>", so the string ends at "~".
        strBuliderEligibilitcheck.Append("IEA*1*100000001~")

        Return strBuliderEligibilitcheck

    End Function

    ''' <summary>
    ''' Normalizes the request text and keeps it on elgib._270Rquest so the completion handler can
    ''' save it next to the reply. It then starts an asynchronous SendRequest on a new ITSWS proxy,
    ''' with the 270 Base64-encoded and elgib as user state. Returns before any reply arrives.
    ''' </summary>
    Public Sub Display271_ChangeHealthCare(stBr As String, elgib As Emdoen271Response)

        Dim IsError As Boolean = False
        ' createStringBuilder trims every segment and skips empty ones, so the carriage returns
        ' added by CheckEligibilityProcess and the empty segment left by a missing policy number
        ' are gone from both the sent and the stored text.
        Dim strBuilder As System.Text.StringBuilder = createStringBuilder(stBr)
        Dim strReq As String = strBuilder.ToString
        elgib._270Rquest = strBuilder.ToString

        Try
            ' ServicePointManager settings are process-wide: from here on every HTTP connection
            ' the process opens is limited to TLS 1.2 and uses this Expect: 100-continue setting,
            ' not only this proxy.
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            ' Each call gets its own proxy, so the handler added below hears only this request's
            ' completion; elgib, passed as the last argument to SendRequestAsync, comes back in
            ' e.UserState.
            Dim EligibilityNewService As New EligibilityCheckHelper.com.changehealthcare.its.ITSWS
            AddHandler EligibilityNewService.SendRequestCompleted, AddressOf EligibilityTaskCompletedChangeHealthCare
            ' User ID and password come from the ChangeHealthCareUserId and
            ' ChangeHealthCarePassword app settings and the message type is the literal "X12"; the
            ' constructor's values play no part on this route.
            EligibilityNewService.SendRequestAsync(ConfigurationManager.AppSettings("ChangeHealthCareUserId"), ConfigurationManager.AppSettings("ChangeHealthCarePassword"), "X12", base64Encode(strReq), elgib)
        Catch ex As Exception
            ' Reached only when starting the call throws. elgib is marked as an error with a
            ' generic text. No completion event follows a call that never started, so
            ' insert271Response is not reached and no row is written for this request.
            IsError = True
            elgib._IsError = True
            elgib._status = "Error"
            elgib._desc = "Error in response from emdeon,please wait for some time."
            strExp = ex.Message & "<br>"
            strExp = strExp & ex.StackTrace & "<br>"
            strExp = strExp & "please report this error to the admin."
            strEmdeonErrorMsg = "error in response from emdeon,please wait for some time."
            WriteToFile("ERROR : " & strExp)
        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Runs when the SendRequest started in Display271_ChangeHealthCare ends. It chooses between
    ''' decoded 271 text and an error text, saves and parses the 271 on success, and writes the
    ''' final state of elgib as one row either way.
    ''' </summary>
    Private Sub EligibilityTaskCompletedChangeHealthCare(sender As Object, e As com.changehealthcare.its.SendRequestCompletedEventArgs)
        WriteToFile("In EligibilityTaskCompletedChangeHealthCare() -1  ")
        Dim IsError As Boolean = False
        Dim ID271 As Integer
        Dim ITSreturn As New com.changehealthcare.its.ITSReturn
        Dim strVal As String = ""
        ' The request object comes back through the async call as UserState, so all results are
        ' written onto the same Emdoen271Response the caller created.
        Dim elgib As Emdoen271Response = DirectCast(e.UserState, Emdoen271Response)
        ' e.Result throws when the call ended with an error or was cancelled, so it is read only
        ' when neither happened.
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            IsError = True
            strVal = "Error in response from emdeon,please wait for some time."
        Else
            ITSreturn = e.Result

            ' ErrorCode "0" is the only success case: Response holds the reply in Base64 and
            ' base64Decode turns it back into 271 text. Any other code is kept as the error text
            ' itself, so a code of 7 ends up as _desc "7".
            Select Case ITSreturn.ErrorCode.ToString
                Case "0"
                    strVal = base64Decode(ITSreturn.Response.ToString)
                Case Else
                    IsError = True
                    strVal = ITSreturn.ErrorCode.ToString
            End Select
        End If

        ' A one-item list, since insert271Response takes a list and builds one row per entry.
        Dim lst271Response As New List(Of Emdoen271Response)

        If IsError = False Then
            SyncLock Me ' completions come back on pool threads; _Ins271 and the parse state are shared
            Try

                Dim db As New DBHelper(strConString)
                ' A new Insurance is filled each time with ID271 set to 0, then saved. The ID271
                ' it holds after Save271Insurance is what Read271 uses to load the 271 back, so
                ' the save has to come before Read271.
                _Ins271 = New Insurance
                _Ins271.Message = strVal
                _Ins271.Text270 = elgib._270Rquest
                _Ins271.PatientID = elgib._patientID
                _Ins271.EligibleDate = DateTime.Now
                _Ins271.ID271 = 0
                _Ins271.InsuranceName = elgib._insName
                _Ins271.ClaimNumber = elgib._claimNumber.ToString
                db.Save271Insurance(elgib._clientID, elgib._LoginID, _Ins271)
                ID271 = Convert.ToInt32(_Ins271.ID271)
                Read271(ID271, elgib._LoginID, elgib)

            Catch ex As Exception

                ' A failure while saving or parsing is kept only in strExp; elgib keeps whatever
                ' Read271 had set before the throw, and the row below is still written from it.
                strExp = ex.Message & "<BR>"
                strExp = strExp & ex.StackTrace & "<BR>"
                strExp = strExp & "Please report this error to the admin."
            Finally
                If strExp Is Nothing Then strExp = ""
            End Try
            End SyncLock
        Else
            ' Error path: nothing is saved or parsed, and _desc gets the generic message or the
            ' service's error code.
            elgib._status = "Error"
            elgib._IsError = True
            elgib._desc = strVal
        End If

        ' Runs on both paths, so each completed request leads to one insert271Response call
        ' holding status, description and any parsed fields.
        If elgib IsNot Nothing Then
            lst271Response.Add(elgib)
            insert271Response(lst271Response)
        End If


    End Sub
#End Region

#Region "Emdeon"
    ''' <summary>
    ''' Same flow as Display271_ChangeHealthCare against the other ITSWS proxy. The 270 is
    ''' normalized, stored on elgib._270Rquest and sent Base64-encoded with the constructor's user
    ''' ID, password and message type, and EligibilityTaskCompleted handles the reply. No
    ''' ServicePointManager settings are changed here.
    ''' </summary>
    Public Sub Display271(stBr As String, elgib As Emdoen271Response)

        Dim IsError As Boolean = False
        Dim strBuilder As System.Text.StringBuilder = createStringBuilder(stBr)
        Dim strReq As String = strBuilder.ToString
        elgib._270Rquest = strBuilder.ToString

        Try
            WriteToFile("In Display271() ")
            Dim EligibilityNewService As New EligibilityCheckHelper.com.emdeon.its.ITSWS
            AddHandler EligibilityNewService.SendRequestCompleted, AddressOf EligibilityTaskCompleted
            EligibilityNewService.SendRequestAsync(EligibilityUserId, EligibilityPassowrd, EligibilityMessageType, base64Encode(strReq), elgib)
        Catch ex As Exception
            ' As on the other route, a failure to start marks elgib as an error and leaves no row,
            ' since no completion event follows.
            IsError = True
            elgib._IsError = True
            elgib._status = "Error"
            elgib._desc = "Error in response from emdeon,please wait for some time."
            strExp = ex.Message & "<br>"
            strExp = strExp & ex.StackTrace & "<br>"
            strExp = strExp & "please report this error to the admin."
            strEmdeonErrorMsg = "error in response from emdeon,please wait for some time."
            WriteToFile("ERROR : " & strExp)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Completion handler for Display271, with the same steps as
    ''' EligibilityTaskCompletedChangeHealthCare: decode on ErrorCode "0", save with the claim
    ''' number, parse through Read271 and write one row.
    ''' </summary>
    Private Sub EligibilityTaskCompleted(sender As Object, e As com.emdeon.its.SendRequestCompletedEventArgs)
        WriteToFile("In EligibilityTaskCompleted() ")
        Dim IsError As Boolean = False
        Dim ID271 As Integer
        Dim ITSreturn As New com.emdeon.its.ITSReturn
        Dim strVal As String = ""
        Dim elgib As Emdoen271Response = DirectCast(e.UserState, Emdoen271Response)
        ' e.Result is read only when there was neither an error nor a cancellation; otherwise the
        ' generic message becomes the description.
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            IsError = True
            strVal = "Error in response from emdeon,please wait for some time."
        Else
            ITSreturn = e.Result

            Select Case ITSreturn.ErrorCode.ToString
                Case "0"
                    strVal = base64Decode(ITSreturn.Response.ToString)
                Case Else
                    IsError = True
                    strVal = ITSreturn.ErrorCode.ToString
            End Select
        End If

        Dim lst271Response As New List(Of Emdoen271Response)
        If IsError = False Then
            Try

                Dim db As New DBHelper(strConString)
                _Ins271 = New Insurance
                _Ins271.Message = strVal
                _Ins271.Text270 = elgib._270Rquest
                _Ins271.PatientID = elgib._patientID
                _Ins271.EligibleDate = DateTime.Now
                _Ins271.ID271 = 0
                _Ins271.InsuranceName = elgib._insName
                _Ins271.ClaimNumber = elgib._claimNumber.ToString
                ' Save271Insurance receives the client ID and login ID with the record; the ID271
                ' read right after it feeds Read271.
                db.Save271Insurance(elgib._clientID, elgib._LoginID, _Ins271)
                ID271 = Convert.ToInt32(_Ins271.ID271)
                Read271(ID271, elgib._LoginID, elgib)

            Catch ex As Exception

                strExp = ex.Message & "<BR>"
                strExp = strExp & ex.StackTrace & "<BR>"
                strExp = strExp & "Please report this error to the admin."
            Finally
                If strExp Is Nothing Then strExp = ""
            End Try
        Else
            elgib._status = "Error"
            elgib._IsError = True
            elgib._desc = strVal
        End If

        If elgib IsNot Nothing Then
            lst271Response.Add(elgib)
            insert271Response(lst271Response)
        End If
    End Sub


#End Region

#Region "Trizetto"

    ''' <summary>
    ''' Same preparation as CheckEligibilityProcess, using the createHealthBenefit_Trizetto
    ''' envelope. "^" is not replaced, so ISA11 stays "^" in what Display271_TriZetto receives.
    ''' </summary>
    Public Sub CheckEligibilityProcessTriZetto(Eligb As Emdoen271Response)
        WriteToFile("In CheckEligibilityProcessTriZetto() ")
        Dim str270Request As String = createHealthBenefit_Trizetto(Eligb).ToString
        str270Request = Replace(str270Request, "~", "~" & vbCr)
        str270Request = Replace(str270Request, "<BR>", "")
        Display271_TriZetto(str270Request, Eligb)
    End Sub
    ''' <summary>
    ''' Builds the same 270 body as createHealthBenefit, segment for segment; only the ISA sender
    ''' and receiver IDs and the GS application codes differ. A change to the body rules belongs in
    ''' all three builders to keep the routes alike.
    ''' </summary>
    Private Function createHealthBenefit_Trizetto(Eligb As Emdoen271Response) As StringBuilder
        Dim strBuliderEligibilitcheck As New System.Text.StringBuilder()
        ' As in createHealthBenefit, the ISA keeps fixed element widths, and the literal date,
        ' time and control number values are the same as in that builder.
        strBuliderEligibilitcheck.Append("ISA*00*          *00*          *ZZ*3H82           *ZZ*263923727000000*090917*1806*^*00501*100000001*1*P*:~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("GS*HS*3H82*263923727*20091022*1806*100000001*X*005010X279A1~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("ST*270*0001*005010X279A1~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("BHT*0022*13*273032334POS*20091022*2030~")
        strBuliderEligibilitcheck.Append("<BR>")
        'Provider Payer Information/ Sources of Payment loop - Full header in ANSI 005010
        strBuliderEligibilitcheck.Append("HL*1**20*1~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("NM1")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("PR")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("2")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Replace(Eligb._insName, "&", " and "))
        strBuliderEligibilitcheck.Append("*****")
        strBuliderEligibilitcheck.Append("PI")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._payerID)
        strBuliderEligibilitcheck.Append("~")
        strBuliderEligibilitcheck.Append("<BR>")
        'Information Receiver loop - Full header in ANSI 005010
        strBuliderEligibilitcheck.Append("HL*2*1*21*1~")
        strBuliderEligibilitcheck.Append("<BR>")
        strBuliderEligibilitcheck.Append("NM1")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("1P")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("2")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Replace(Eligb._clientName, "&", " and "))
        ' NPI or tax ID selection matches createHealthBenefit: XX with _npi when it has text, else
        ' FI with _taxId.
        strBuliderEligibilitcheck.Append("*****")
        'Sender/Receiver Number NPI - 63999
        If Eligb._npi <> "" Then
            strBuliderEligibilitcheck.Append("XX")
        Else
            strBuliderEligibilitcheck.Append("FI")
        End If
        strBuliderEligibilitcheck.Append("*")

        If Eligb._npi <> "" Then
            strBuliderEligibilitcheck.Append(Eligb._npi)
        Else
            strBuliderEligibilitcheck.Append(Eligb._taxId)
        End If
        strBuliderEligibilitcheck.Append("~")
        strBuliderEligibilitcheck.Append("<BR>")

        'loop used based on the below condition
        'If subscriber is different from the patient, then (for each patient) add dependents loop.
        'If the subscriber and dependent are the same, then just put dependent information.

        If Eligb._rel <> "S" Then
            ' HL04 is 1 only when a dependent loop will follow.
            strBuliderEligibilitcheck.Append("HL*3*2*22*1~")
        Else
            strBuliderEligibilitcheck.Append("HL*3*2*22*0~")
        End If
        strBuliderEligibilitcheck.Append("<BR>")

        '3000A LOOP - ESTABLISHES THE SUBSCRIBER OF THE HEALTH PLAN
        'Required Loop - Full Header in ANSI 005010
        strBuliderEligibilitcheck.Append("NM1")
        ' Subscriber NM1 with the same policy-number handling as createHealthBenefit: a doubled
        ' "~" when there is no number, which createStringBuilder collapses, or ****MI*number when
        ' there is.
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("IL")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append("1")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._patientLastName)
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._patientFirstName)
        If Eligb._policyNumber = "" Then
            strBuliderEligibilitcheck.Append("~")
        Else
            strBuliderEligibilitcheck.Append("****")
        End If
        If Eligb._policyNumber = "" Then
            strBuliderEligibilitcheck.Append("~")
        Else
            strBuliderEligibilitcheck.Append("MI")
            strBuliderEligibilitcheck.Append("*")
        End If

        If Eligb._policyNumber = "" Then

        Else
            strBuliderEligibilitcheck.Append(Eligb._policyNumber)
        End If

        If Eligb._policyNumber <> "" Then
            strBuliderEligibilitcheck.Append("~")
        End If

        strBuliderEligibilitcheck.Append("<BR>")
        '2100C LOOP - Subscriber Information
        'Required LOOP - Full Header in ANSI 005010

        If Eligb._rel <> "S" Then
            ' Dependent HL 4 and NM1*03 appear only for a non-"S" relationship.
            strBuliderEligibilitcheck.Append("HL*4*3*23*0~")
            strBuliderEligibilitcheck.Append("<BR>")

            '3000B LOOP - Subscriber Information
            'Required LOOP - Full Header in ANSI 005010
            strBuliderEligibilitcheck.Append("NM1")
            strBuliderEligibilitcheck.Append("*")
            strBuliderEligibilitcheck.Append("03")
            strBuliderEligibilitcheck.Append("*")
            strBuliderEligibilitcheck.Append("1")
            strBuliderEligibilitcheck.Append("*")
            If Eligb._patientLastName = "" Then

            ElseIf Eligb._patientLastName <> "" And Eligb._rel <> "S" Then
                strBuliderEligibilitcheck.Append(Eligb._patientLastName)
            End If
            strBuliderEligibilitcheck.Append("*")
            If Eligb._patientFirstName = "" Then

            ElseIf Eligb._patientFirstName <> "" And Eligb._rel <> "S" Then
                strBuliderEligibilitcheck.Append(Eligb._patientFirstName)
            End If

            If Eligb._policyNumber = "" Then
                strBuliderEligibilitcheck.Append("~")
            Else
                strBuliderEligibilitcheck.Append("****")
                strBuliderEligibilitcheck.Append("~")
            End If

        End If

        If Eligb._groupNumber.Trim <> "" Then
            strBuliderEligibilitcheck.AppendFormat("REF*6P*{0}~", Eligb._groupNumber)
            strBuliderEligibilitcheck.Append("<BR>")

        End If
        ' DMG again needs zero-padded MM/DD/CCYY input for the slicing to produce CCYYMMDD.
        If Eligb._dob <> "" Then
            If IsDate(Eligb._dob) Then
                strBuliderEligibilitcheck.Append("DMG")
                strBuliderEligibilitcheck.Append("*")
                strBuliderEligibilitcheck.Append("D8")
                strBuliderEligibilitcheck.Append("*")
                ' Need to convert to CCYYMMDD Format
                strBuliderEligibilitcheck.Append(Right(Eligb._dob, 4))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dob), 1, 2))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dob), 4, 2))
                If Eligb._gender <> "" Then
                    strBuliderEligibilitcheck.Append("*")
                    strBuliderEligibilitcheck.Append(Eligb._gender)
                End If
                strBuliderEligibilitcheck.Append("~")
                strBuliderEligibilitcheck.Append("<BR>")
            End If
        End If
        'start service date
        If Eligb._dosFrom <> "" Then
            If IsDate(Eligb._dosFrom) Then
                strBuliderEligibilitcheck.Append("DTP")
                strBuliderEligibilitcheck.Append("*")
                strBuliderEligibilitcheck.Append("291")
                strBuliderEligibilitcheck.Append("*")
                strBuliderEligibilitcheck.Append("RD8")
                strBuliderEligibilitcheck.Append("*")
                ' Need to convert to CCYYMMDD Format
                strBuliderEligibilitcheck.Append(Right(Eligb._dosFrom, 4))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dosFrom), 1, 2))
                strBuliderEligibilitcheck.Append(Mid((Eligb._dosFrom), 4, 2))
                If IsDate(Eligb._dosTo) Then
                    strBuliderEligibilitcheck.Append("-")
                    strBuliderEligibilitcheck.Append(Right(Eligb._dosTo, 4))
                    strBuliderEligibilitcheck.Append(Mid((Eligb._dosTo), 1, 2))
                    strBuliderEligibilitcheck.Append(Mid((Eligb._dosTo), 4, 2))
                End If
                strBuliderEligibilitcheck.Append("~")
            End If
        End If

        strBuliderEligibilitcheck.Append("EQ")
        strBuliderEligibilitcheck.Append("*")
        strBuliderEligibilitcheck.Append(Eligb._eligibilityInquireType)
        strBuliderEligibilitcheck.Append("~")
        strBuliderEligibilitcheck.Append("<BR>")

        ' The SE01 choice repeats the four fixed values of createHealthBenefit.
        If Eligb._rel <> "S" Then
            If Eligb._dob <> "" Then
                strBuliderEligibilitcheck.Append("SE*14*0001~")
            Else
                strBuliderEligibilitcheck.Append("SE*13*0001~")
            End If
        Else
            If Eligb._dob <> "" Then
                strBuliderEligibilitcheck.Append("SE*12*0001~")
            Else
                strBuliderEligibilitcheck.Append("SE*11*0001~")
            End If
        End If
        strBuliderEligibilitcheck.Append("<BR>")

        strBuliderEligibilitcheck.Append("GE*1*100000001~")
        strBuliderEligibilitcheck.Append("<BR>")

        strBuliderEligibilitcheck.Append("IEA*1*100000001~")

        Return strBuliderEligibilitcheck

    End Function

    ''' <summary>
    ''' Normalizes the request and stores it on elgib._270Rquest. Then, under a SyncLock on the
    ''' instance, it saves an Insurance record whose Message is strVal, parses it with Read271 and
    ''' writes one row through insert271Response. Everything runs on the caller's thread; no
    ''' completion event is involved.
    ''' </summary>
    Public Sub Display271_TriZetto(stBr As String, elgib As Emdoen271Response)
        Dim IsError As Boolean = False
        Dim strVal As String = ""
        Dim lst271Response As New List(Of Emdoen271Response)

        ' createStringBuilder drops the carriage returns and empty segments left by
        ' CheckEligibilityProcessTriZetto.
        Dim strBuilder As System.Text.StringBuilder = createStringBuilder(stBr)
        Dim strReq As String = strBuilder.ToString
        elgib._270Rquest = strBuilder.ToString

        Try
            WriteToFile("In Display271_TriZetto() ")
            strVal = ""
        Catch ex As Exception
            IsError = True
            elgib._IsError = True
            elgib._status = "Error"
            elgib._desc = "Error in response from trizetto,please wait for some time."
            strExp = ex.Message & "<br>"
            strExp = strExp & ex.StackTrace & "<br>"
            strExp = strExp & "please report this error to the admin."
            strEmdeonErrorMsg = "error in response from trizetto,please wait for some time."
        Finally

        End Try

        If IsError = False Then
            ' SyncLock Me keeps this save-and-parse step from running at the same time as another
            ' on the same instance, since _Ins271, INS_ID and the HL flags are shared fields.
            SyncLock Me
            Try

                Dim ID271 As Integer
                Dim db As New DBHelper(strConString)
                ' Unlike the web-service handlers, no ClaimNumber is set on the record saved here.
                _Ins271 = New Insurance
                _Ins271.Message = strVal
                _Ins271.Text270 = elgib._270Rquest
                _Ins271.PatientID = elgib._patientID
                _Ins271.EligibleDate = DateTime.Now
                _Ins271.ID271 = 0
                _Ins271.InsuranceName = elgib._insName
                db.Save271Insurance(elgib._clientID, elgib._LoginID, _Ins271)
                ID271 = Convert.ToInt32(_Ins271.ID271)
                Read271(ID271, elgib._LoginID, elgib)

            Catch ex As Exception

                strExp = ex.Message & "<BR>"
                strExp = strExp & ex.StackTrace & "<BR>"
                strExp = strExp & "Please report this error to the admin."
            Finally
                If strExp Is Nothing Then strExp = ""
            End Try
            End SyncLock
        Else
            ' Error path: status Error, with strVal as the description.
            elgib._status = "Error"
            elgib._IsError = True
            elgib._desc = strVal
        End If
        If elgib IsNot Nothing Then
            lst271Response.Add(elgib)
            insert271Response(lst271Response)
        End If
    End Sub

#End Region


#Region "RPA"

    ''' <summary>
    ''' Same cleanup as CheckEligibilityProcess, including "^" to "&amp;", followed by a synchronous
    ''' send in Display271_RPA.
    ''' </summary>
    Public Sub CheckEligibilityProcess_RPA(Eligb As Emdoen271Response)
        WriteToFile("In CheckEligibilityProcess_RPA() ")
        Dim str270Request As String = createHealthBenefit_RPA(Eligb).ToString
        str270Request = Replace(str270Request, "~", "~" & vbCr)
        str270Request = Replace(str270Request, "<BR>", "")
        str270Request = Replace(str270Request, "^", "&")

        Display271_RPA(str270Request, Eligb)
    End Sub
    ''' <summary>
    ''' Builds the 270 for the RPA route. Its headers differ from createHealthBenefit: the ISA
    ''' carries authorization and security qualifiers 03 and 01 with their values, the IDs differ,
    ''' and ISA09, ISA10, GS04, GS05, BHT04 and BHT05 carry the current date and time. The policy
    ''' number is also trimmed for two insurance IDs; the rest of the body follows the same rules.
    ''' </summary>
    Private Function createHealthBenefit_RPA(Eligb As Emdoen271Response) As StringBuilder
        Dim _270req As New System.Text.StringBuilder()
        Dim insuranceId As Integer
        Dim policyNumber As String
        Dim newDate As DateTime = DateTime.Now
        ' The "yyyy-MM-dd" format minus its dashes gives CCYYMMDD for GS04 and BHT04. Substring(2)
        ' cuts that to the six-digit YYMMDD that ISA09 takes. The HH format is a 24-hour clock.
        Dim strDate As String = newDate.ToString("yyyy-MM-dd").Replace("-", "")
        ' The HH:mm format minus its colon is the four-digit HHMM that ISA10, GS05 and BHT05 take;
        ' at 09:05 it is "0905".
        Dim strTime As String = newDate.ToString("HH:mm").Replace(":", "")
        ' Only the MI value written below uses this copy; every If test on the policy number still
        ' reads Eligb._policyNumber.
        policyNumber = Eligb._policyNumber
        insuranceId = Eligb._insID
        ' For insurance IDs 170 and 1384 the first three characters are dropped, so "ABC12345"
        ' goes out as "12345". The number needs at least three characters here, or Remove throws
        ' an ArgumentOutOfRangeException out of the builder.
        If (insuranceId = 170 Or insuranceId = 1384) Then
            policyNumber = policyNumber.Remove(0, 3)
        End If

        ' ISA02 and ISA04 are exactly ten characters and the IDs are padded to fifteen, as the
        ' fixed-width ISA requires; keep those lengths when editing.
        _270req.Append("ISA*03*AUTHINFO00*01*SECINFO000*ZZ*23672068       *ZZ*263086998      *")
        _270req.Append(strDate.Substring(2)).Append("*").Append(strTime).Append("*^*00501*100000001*1*P*:~")
        _270req.Append("<BR>")
        ' GS04 takes the full eight-digit date while ISA09 took the six-digit form; GS06 and GE02
        ' both stay 100000001.
        _270req.Append("GS*HS*23672068*263086998*").Append(strDate).Append("*").Append(strTime)
        _270req.Append("*100000001*X*005010X279A1~")
        _270req.Append("<BR>")
        _270req.Append("ST*270*0001*005010X279A1~")
        _270req.Append("<BR>")
        ' BHT03 is the fixed reference 0001, and BHT04 and BHT05 use the same date and time as the
        ' envelope.
        _270req.Append("BHT*0022*13*0001*").Append(strDate).Append("*").Append(strTime).Append("~")
        _270req.Append("<BR>")
        'Provider Payer Information/ Sources of Payment loop - Full header in ANSI 005010
        _270req.Append("HL*1**20*1~")
        _270req.Append("<BR>")
        _270req.Append("NM1")
        _270req.Append("*")
        _270req.Append("PR")
        _270req.Append("*")
        _270req.Append("2")
        _270req.Append("*")
        ' Payer and receiver NM1 segments are built as in createHealthBenefit, with "&" spelled
        ' out in names.
        _270req.Append(Replace(Eligb._insName, "&", " and "))
        _270req.Append("*****")
        _270req.Append("PI")
        _270req.Append("*")
        _270req.Append(Eligb._payerID)
        _270req.Append("~")
        _270req.Append("<BR>")
        'Information Receiver loop - Full header in ANSI 005010
        _270req.Append("HL*2*1*21*1~")
        _270req.Append("<BR>")
        _270req.Append("NM1")
        _270req.Append("*")
        _270req.Append("1P")
        _270req.Append("*")
        _270req.Append("2")
        _270req.Append("*")
        _270req.Append(Replace(Eligb._clientName, "&", " and "))
        _270req.Append("*****")
        'Sender/Receiver Number NPI - 63999
        If Eligb._npi <> "" Then
            _270req.Append("XX")
        Else
            _270req.Append("FI")
        End If
        _270req.Append("*")

        If Eligb._npi <> "" Then
            _270req.Append(Eligb._npi)
        Else
            _270req.Append(Eligb._taxId)
        End If
        _270req.Append("~")
        _270req.Append("<BR>")

        'loop used based on the below condition
        'If subscriber is different from the patient, then (for each patient) add dependents loop.
        'If the subscriber and dependent are the same, then just put dependent information.

        If Eligb._rel <> "S" Then
            _270req.Append("HL*3*2*22*1~")
        Else
            _270req.Append("HL*3*2*22*0~")
        End If
        _270req.Append("<BR>")

        '3000A LOOP - ESTABLISHES THE SUBSCRIBER OF THE HEALTH PLAN
        'Required Loop - Full Header in ANSI 005010
        _270req.Append("NM1")
        _270req.Append("*")
        _270req.Append("IL")
        _270req.Append("*")
        _270req.Append("1")
        _270req.Append("*")
        _270req.Append(Eligb._patientLastName)
        _270req.Append("*")
        _270req.Append(Eligb._patientFirstName)
        ' Policy-number handling matches createHealthBenefit, except that the value written is the
        ' possibly trimmed policyNumber.
        If Eligb._policyNumber = "" Then
            _270req.Append("~")
        Else
            _270req.Append("****")
        End If
        If Eligb._policyNumber = "" Then
            _270req.Append("~")
        Else
            _270req.Append("MI")
            _270req.Append("*")
        End If

        If Eligb._policyNumber = "" Then

        Else
            _270req.Append(policyNumber)
        End If

        If Eligb._policyNumber <> "" Then
            _270req.Append("~")
        End If

        _270req.Append("<BR>")
        '2100C LOOP - Subscriber Information
        'Required LOOP - Full Header in ANSI 005010

        If Eligb._rel <> "S" Then
            _270req.Append("HL*4*3*23*0~")
            _270req.Append("<BR>")

            '3000B LOOP - Subscriber Information
            'Required LOOP - Full Header in ANSI 005010
            _270req.Append("NM1")
            _270req.Append("*")
            _270req.Append("03")
            _270req.Append("*")
            _270req.Append("1")
            _270req.Append("*")
            If Eligb._patientLastName = "" Then

            ElseIf Eligb._patientLastName <> "" And Eligb._rel <> "S" Then
                _270req.Append(Eligb._patientLastName)
            End If
            _270req.Append("*")
            If Eligb._patientFirstName = "" Then

            ElseIf Eligb._patientFirstName <> "" And Eligb._rel <> "S" Then
                _270req.Append(Eligb._patientFirstName)
            End If

            If Eligb._policyNumber = "" Then
                _270req.Append("~")
            Else
                _270req.Append("****")
                _270req.Append("~")
            End If

        End If

        ' REF, DMG and DTP follow the same rules and date slicing as the other builders.
        If Eligb._groupNumber.Trim <> "" Then
            _270req.AppendFormat("REF*6P*{0}~", Eligb._groupNumber)
            _270req.Append("<BR>")

        End If

        If Eligb._dob <> "" Then
            If IsDate(Eligb._dob) Then
                _270req.Append("DMG")
                _270req.Append("*")
                _270req.Append("D8")
                _270req.Append("*")
                ' Need to convert to CCYYMMDD Format
                _270req.Append(Right(Eligb._dob, 4))
                _270req.Append(Mid((Eligb._dob), 1, 2))
                _270req.Append(Mid((Eligb._dob), 4, 2))
                If Eligb._gender <> "" Then
                    _270req.Append("*")
                    _270req.Append(Eligb._gender)
                End If
                _270req.Append("~")
                _270req.Append("<BR>")
            End If
        End If
        'start service date
        If Eligb._dosFrom <> "" Then
            If IsDate(Eligb._dosFrom) Then
                _270req.Append("DTP")
                _270req.Append("*")
                _270req.Append("291")
                _270req.Append("*")
                _270req.Append("RD8")
                _270req.Append("*")
                ' Need to convert to CCYYMMDD Format
                _270req.Append(Right(Eligb._dosFrom, 4))
                _270req.Append(Mid((Eligb._dosFrom), 1, 2))
                _270req.Append(Mid((Eligb._dosFrom), 4, 2))
                If IsDate(Eligb._dosTo) Then
                    _270req.Append("-")
                    _270req.Append(Right(Eligb._dosTo, 4))
                    _270req.Append(Mid((Eligb._dosTo), 1, 2))
                    _270req.Append(Mid((Eligb._dosTo), 4, 2))
                End If
                _270req.Append("~")
            End If
        End If

        _270req.Append("EQ")
        _270req.Append("*")
        _270req.Append(Eligb._eligibilityInquireType)
        _270req.Append("~")
        _270req.Append("<BR>")

        If Eligb._rel <> "S" Then
            If Eligb._dob <> "" Then
                _270req.Append("SE*14*0001~")
            Else
                _270req.Append("SE*13*0001~")
            End If
        Else
            If Eligb._dob <> "" Then
                _270req.Append("SE*12*0001~")
            Else
                _270req.Append("SE*11*0001~")
            End If
        End If
        _270req.Append("<BR>")

        _270req.Append("GE*1*100000001~")
        _270req.Append("<BR>")

        _270req.Append("IEA*1*100000001~")

        Return _270req

    End Function

    ''' <summary>
    ''' Sends synchronously through clsChangeHealthCareRPA.Execute. A true Status gives the 271 text
    ''' in str271; a false one puts st.Error into strVal and _desc and skips the save. On success
    ''' the reply is saved, parsed with Read271 and written as a row under a SyncLock on the
    ''' instance, as in the other routes.
    ''' </summary>
    Public Sub Display271_RPA(stBr As String, elgib As Emdoen271Response)
        Dim IsError As Boolean = False
        Dim strVal As String = ""
        Dim lst271Response As New List(Of Emdoen271Response)

        Dim strBuilder As System.Text.StringBuilder = createStringBuilder(stBr)
        Dim strReq As String = strBuilder.ToString
        elgib._270Rquest = strBuilder.ToString

        Try
            Dim changeHealthCare As New clsChangeHealthCareRPA
            ' Execute receives the normalized 270 as plain text, not Base64.
            Dim st As ReturnStatus = changeHealthCare.Execute(strReq)
            If (st.Status) Then
                strVal = st.str271
            Else
                ' strVal takes the error too, so the later error branch writes the same text into
                ' _desc again.
                strVal = st.Error
                IsError = True
                elgib._IsError = True
                elgib._status = "Error"
                elgib._desc = st.Error.ToString
            End If
        Catch ex As Exception
            ' An exception from Execute itself marks elgib as an error with a generic text; unlike
            ' the web-service routes, the row is still written below because everything here runs
            ' in one call.
            IsError = True
            elgib._IsError = True
            elgib._status = "Error"
            elgib._desc = "Error in response from RPA,please wait for some time."
            strExp = ex.Message & "<br>"
            strExp = strExp & ex.StackTrace & "<br>"
            strExp = strExp & "please report this error to the admin."
            strEmdeonErrorMsg = "error in response from RPA,please wait for some time."
        Finally

        End Try

        If IsError = False Then
            SyncLock Me
            Try

                Dim ID271 As Integer
                Dim db As New DBHelper(strConString)
                ' As in Display271_TriZetto, no ClaimNumber is put on the saved record.
                _Ins271 = New Insurance
                _Ins271.Message = strVal
                _Ins271.Text270 = elgib._270Rquest
                _Ins271.PatientID = elgib._patientID
                _Ins271.EligibleDate = DateTime.Now
                _Ins271.ID271 = 0
                _Ins271.InsuranceName = elgib._insName
                db.Save271Insurance(elgib._clientID, elgib._LoginID, _Ins271)
                ID271 = Convert.ToInt32(_Ins271.ID271)
                Read271(ID271, elgib._LoginID, elgib)

            Catch ex As Exception

                strExp = ex.Message & "<BR>"
                strExp = strExp & ex.StackTrace & "<BR>"
                strExp = strExp & "Please report this error to the admin."
            Finally
                If strExp Is Nothing Then strExp = ""
            End Try
            End SyncLock
        Else
            elgib._status = "Error"
            elgib._IsError = True
            elgib._desc = strVal
        End If

        If elgib IsNot Nothing Then
            lst271Response.Add(elgib)
            insert271Response(lst271Response)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Loads the 271 stored under intID and scans its segments once, front to back, setting fields
    ''' on elgib; later segments overwrite what earlier ones set, so a field ends with whatever rule
    ''' fired last. Each segment is split on "*" and read by element position. A missing position
    ''' makes GetValue throw, which most rules catch, leaving the field empty or unchanged.
    ''' </summary>
    Private Sub Read271(intID As Integer, strUID As String, elgib As Emdoen271Response)
        ' Controls the other-payer rules further down; it starts False for each call and only EB
        ' segments change it.
        Dim readingOtherPayer As Boolean = False
        INS_ID = elgib._insID

        Dim drV As DataRow
        Dim ds As DataSet
        Dim db As New DBHelper(strConString)
        Dim str271 As String = ""

        Try
            ' Get271 is asked for type "271" with the ID produced by the save.
            ds = db.Get271("271", intID)

            ' If several rows come back, the last row's VC_Name is the one parsed. No rows leaves
            ' str271 empty, and nothing is parsed.
            For Each drV In ds.Tables(0).Rows
                str271 = CStr(drV("VC_Name"))

            Next
        Catch ex As Exception

            strExp = ex.Message & "<BR>" & ex.StackTrace

        Finally

            ' DBHelper's own error text is copied only while strExp is still Nothing, and the
            ' helper's field is cleared afterwards either way.
            If strExp Is Nothing Then strExp = db.GetException
            db._strException = Nothing
        End Try

        ' The text is split only on "~", so each entry is one segment whose first "*" element is
        ' its ID; an empty result skips the whole scan and leaves elgib as the caller built it.
        If str271 <> "" Then
            Dim astr() As String = str271.Split("~")
            For i As Integer = 0 To astr.Length - 1
                ' HL01, the hierarchical ID number, picks the level, not the level code in HL03:
                ' HL*3*2*22*0 splits into HL, 3, 2, 22, 0, and element 1 being "3" sets the
                ' subscriber flag and clears the rest. An HL with any other ID leaves the flags as
                ' they were.
                If astr(i).Split("*").GetValue(0).ToString = "HL" Then
                    If astr(i).Split("*").GetValue(1) = "1" Then
                        bHLPayer = True
                        bHLReceiver = False
                        bHLSubsciber = False
                        bHLDependent = False
                    ElseIf astr(i).Split("*").GetValue(1) = "2" Then
                        bHLReceiver = True
                        bHLPayer = False
                        bHLSubsciber = False
                        bHLDependent = False
                    ElseIf astr(i).Split("*").GetValue(1) = "3" Then
                        bHLSubsciber = True
                        bHLReceiver = False
                        bHLPayer = False
                        bHLDependent = False
                    ElseIf astr(i).Split("*").GetValue(1) = "4" Then
                        bHLDependent = True
                        bHLReceiver = False
                        bHLSubsciber = False
                        bHLPayer = False
                    End If
                End If
                ' AK3 marks a rejected segment: status ERROR and IsError are set first, then AK304
                ' is mapped through AK3Code; if AK304 is absent, GetValue throws and _desc becomes
                ' "" while the error status stays.
                If astr(i).Split("*").GetValue(0).ToString = "AK3" Then
                    bAK3 = True
                    Try
                        elgib._status = "ERROR"
                        elgib._IsError = True
                        elgib._desc = AK3Code(astr(i).Split("*").GetValue(4))
                    Catch
                        elgib._desc = ""
                    End Try
                End If
                ' AAA marks a rejection: status ERROR, IsError True, and _desc from AAACodeSQL on
                ' AAA03; if AAA03 is missing, _desc becomes "" and the error status stays.
                If astr(i).Split("*").GetValue(0).ToString = "AAA" Then
                    bAAAMessage = True
                    Try
                        elgib._status = "ERROR"
                        elgib._IsError = True
                        elgib._desc = AAACodeSQL(astr(i).Split("*").GetValue(3))
                        ' Codes 42 and 80 change the status to NO RESPONSE; IsError and the
                        ' looked-up description remain.
                        If astr(i).Split("*").GetValue(3) = "42" Or astr(i).Split("*").GetValue(3) = "80" Then
                            elgib._status = "NO RESPONSE"
                        End If
                    Catch
                        elgib._desc = ""
                    End Try
                End If


                ' Segments after an HL with ID 4 go through the dependent rules. The subscriber
                ' block further down holds the same rules for HL ID 3, so either block may set
                ' status and plan, and a later EB in either one can overwrite them.
                If bHLDependent = True Then
                    If INS_ID <> "156" Then ' TRIZETTO UHC
                        ' For insurances other than 156, only EB segments with at least four
                        ' elements (UBound 3 or more, so EB03 exists) enter this branch; shorter
                        ' EB segments are handled just below.
                        If UBound(astr(i).Split("*")) >= 3 Then
                            If astr(i).Split("*").GetValue(0) = "EB" Then
                                ' EB03 containing "30" or "1" takes this path; "1" as a substring
                                ' also matches codes such as "12". Inside it, EB01 containing "1"
                                ' sets ACTIVE directly, overwriting any earlier status, including
                                ' ERROR from AAA or AK3.
                                If astr(i).Split("*").GetValue(3).Contains("30") Or astr(i).Split("*").GetValue(3).Contains("1") Then
                                    If astr(i).Split("*").GetValue(1).Contains("1") Then
                                        elgib._status = "ACTIVE"
                                    End If
                                    Try
                                        ' EQCode runs only when no status has been set yet; EB*6
                                        ' gives INACTIVE, and an EB01 value EQCode does not list
                                        ' leaves the status empty for later rules.
                                        If elgib._status = "" Then elgib._status = EQCode(astr(i).Split("*").GetValue(1))
                                    Catch
                                    End Try
                                    Try
                                        ' The plan letter comes from the first EB05 text reached
                                        ' while the plan is still empty. If EB05 is missing,
                                        ' GetValue throws before anything is assigned and the plan
                                        ' stays empty for later segments.
                                        If elgib._InsurancePlan = "" Then
                                            lstmsgSegmt = astr(i).Split("*").GetValue(5).ToString
                                            elgib._InsurancePlan = lstmsgSegmt
                                            lstrIns = elgib._InsurancePlan.Split(" ")
                                            elgib._InsurancePlan = String.Empty
                                            ' Whole-text tests come first. " MA " needs a space on
                                            ' each side, so "PLAN MA" falls through to the word
                                            ' scan, which still maps the word MA to A.
                                            If lstmsgSegmt.Contains("SSI (NON-DUAL)") Or lstmsgSegmt.Contains("ABP") Or lstmsgSegmt.Contains("ABD") Or lstmsgSegmt.Contains(" MA ") Then
                                                elgib._InsurancePlan = "A"
                                            End If
                                            If elgib._InsurancePlan = "" Then
                                                ' Otherwise each space-separated word is checked and
                                                ' the last match wins: "PLAN A AND B" splits into
                                                ' PLAN, A, AND, B and ends as "B"; text with none of
                                                ' the listed words leaves the plan empty.
                                                For Each str As String In lstrIns
                                                    If str.ToUpper = "A" Or str.ToUpper = "ABP" Or str.ToUpper = "ABD" Or str.ToUpper = "MA" Then
                                                        elgib._InsurancePlan = "A"
                                                    ElseIf str.ToUpper = "B" Or str.ToUpper = "C" Or str.ToUpper = "D" Then
                                                        elgib._InsurancePlan = str.ToUpper
                                                    End If
                                                Next
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try


                                Else
                                    ' Contains("") is true for every string, so each remaining EB
                                    ' with four or more elements takes this path and runs the same
                                    ' status and plan steps as the branch above.
                                    If astr(i).Split("*").GetValue(3).Contains("") Then
                                        If astr(i).Split("*").GetValue(1).Contains("1") Then
                                            elgib._status = "ACTIVE"
                                        End If
                                        Try
                                            If elgib._status = "" Then elgib._status = EQCode(astr(i).Split("*").GetValue(1))
                                        Catch
                                        End Try
                                        Try
                                            If elgib._InsurancePlan = "" Then
                                                lstmsgSegmt = astr(i).Split("*").GetValue(5).ToString
                                                elgib._InsurancePlan = lstmsgSegmt
                                                elgib._InsurancePlan = String.Empty
                                                If lstmsgSegmt.Contains("SSI (NON-DUAL)") Or lstmsgSegmt.Contains("ABP") Or lstmsgSegmt.Contains("ABD") Or lstmsgSegmt.Contains(" MA ") Then
                                                    elgib._InsurancePlan = "A"
                                                End If
                                                If elgib._InsurancePlan = "" Then
                                                    lstrIns = lstmsgSegmt.Split(" ")
                                                    For Each str As String In lstrIns
                                                        If str.ToUpper = "A" Or str.ToUpper = "ABP" Or str.ToUpper = "ABD" Or str.ToUpper = "MA" Then
                                                            elgib._InsurancePlan = "A"
                                                        ElseIf str.ToUpper = "B" Or str.ToUpper = "C" Or str.ToUpper = "D" Then
                                                            elgib._InsurancePlan = str.ToUpper
                                                        End If
                                                    Next
                                                End If
                                            End If
                                        Catch ex As Exception

                                        End Try

                                    End If
                                End If

                            End If
                        End If

                        ' EB segments with fewer than four elements only feed EQCode, and only
                        ' while the status is still empty; "EB*6" gives INACTIVE.
                        If astr(i).Split("*").GetValue(0) = "EB" Then
                            If UBound(astr(i).Split("*")) < 3 Then
                                Try
                                    If elgib._status = "" Then elgib._status = EQCode(astr(i).Split("*").GetValue(1))
                                Catch
                                End Try
                            End If
                        End If
                    ElseIf INS_ID = "156" Then
                        ' For insurance 156 the rules need at least five elements, so EB04 exists,
                        ' and only EB04 "MB" counts: EB01 exactly "1" gives "Active" and EB01
                        ' exactly "6" gives "Inactive". These statuses are mixed case, unlike
                        ' ACTIVE elsewhere; the MSG rule below compares with ToUpper, so it still
                        ' treats "Active" as active.
                        If UBound(astr(i).Split("*")) >= 4 Then
                            If astr(i).Split("*").GetValue(0) = "EB" Then
                                If astr(i).Split("*").GetValue(3).Contains("30") Or astr(i).Split("*").GetValue(3).Contains("1") Then
                                    If astr(i).Split("*").GetValue(1) = "1" Then
                                        If astr(i).Split("*").GetValue(4) = "MB" Then
                                            Try
                                                elgib._status = "Active"
                                            Catch ex As Exception
                                                elgib._status = ""
                                            End Try
                                        End If
                                    End If
                                    If astr(i).Split("*").GetValue(1) = "6" Then
                                        If astr(i).Split("*").GetValue(4) = "MB" Then
                                            Try
                                                elgib._status = "Inactive"
                                            Catch ex As Exception
                                                elgib._status = ""
                                            End Try
                                        End If
                                    End If

                                End If
                            End If

                        End If
                    End If
                End If

                ' The same rules as the dependent block, applied while the last HL had ID 3.
                If bHLSubsciber = True Then
                    If INS_ID <> "156" Then ' TRIZETTO UHC 
                        If UBound(astr(i).Split("*")) >= 3 Then
                            If astr(i).Split("*").GetValue(0) = "EB" Then
                                If astr(i).Split("*").GetValue(3).Contains("30") Or astr(i).Split("*").GetValue(3).Contains("1") Then
                                    If astr(i).Split("*").GetValue(1).Contains("1") Then
                                        elgib._status = "ACTIVE"
                                    End If
                                    Try
                                        If elgib._status = "" Then elgib._status = EQCode(astr(i).Split("*").GetValue(1))
                                    Catch
                                    End Try
                                    Try
                                        If elgib._InsurancePlan = "" Then
                                            lstmsgSegmt = astr(i).Split("*").GetValue(5).ToString
                                            elgib._InsurancePlan = lstmsgSegmt
                                            lstrIns = elgib._InsurancePlan.Split(" ")
                                            elgib._InsurancePlan = String.Empty
                                            If lstmsgSegmt.Contains("SSI (NON-DUAL)") Or lstmsgSegmt.Contains("ABP") Or lstmsgSegmt.Contains("ABD") Or lstmsgSegmt.Contains(" MA ") Then
                                                elgib._InsurancePlan = "A"
                                            End If
                                            If elgib._InsurancePlan = "" Then
                                                For Each str As String In lstrIns
                                                    If str.ToUpper = "A" Or str.ToUpper = "ABP" Or str.ToUpper = "ABD" Or str.ToUpper = "MA" Then
                                                        elgib._InsurancePlan = "A"
                                                    ElseIf str.ToUpper = "B" Or str.ToUpper = "C" Or str.ToUpper = "D" Then
                                                        elgib._InsurancePlan = str.ToUpper
                                                    End If
                                                Next
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                Else
                                    ' As in the dependent block, Contains("") holds for every
                                    ' EB03, so this branch takes all other qualifying EB segments.
                                    If astr(i).Split("*").GetValue(3).Contains("") Then
                                        If astr(i).Split("*").GetValue(1).Contains("1") Then
                                            elgib._status = "ACTIVE"
                                        End If
                                        Try
                                            If elgib._status = "" Then elgib._status = EQCode(astr(i).Split("*").GetValue(1))
                                        Catch
                                        End Try

                                        Try
                                            If elgib._InsurancePlan = "" Then
                                                lstmsgSegmt = astr(i).Split("*").GetValue(5).ToString
                                                elgib._InsurancePlan = lstmsgSegmt
                                                elgib._InsurancePlan = String.Empty
                                                If lstmsgSegmt.Contains("SSI (NON-DUAL)") Or lstmsgSegmt.Contains("ABP") Or lstmsgSegmt.Contains("ABD") Or lstmsgSegmt.Contains(" MA ") Then
                                                    elgib._InsurancePlan = "A"
                                                End If
                                                If elgib._InsurancePlan = "" Then
                                                    lstrIns = lstmsgSegmt.Split(" ")
                                                    For Each str As String In lstrIns
                                                        If str.ToUpper = "A" Or str.ToUpper = "ABP" Or str.ToUpper = "ABD" Or str.ToUpper = "MA" Then
                                                            elgib._InsurancePlan = "A"
                                                        ElseIf str.ToUpper = "B" Or str.ToUpper = "C" Or str.ToUpper = "D" Then
                                                            elgib._InsurancePlan = str.ToUpper
                                                        End If
                                                    Next
                                                End If
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    End If

                                End If
                            End If

                        End If

                        If astr(i).Split("*").GetValue(0) = "EB" Then
                            If UBound(astr(i).Split("*")) < 3 Then
                                Try
                                    If elgib._status = "" Then elgib._status = EQCode(astr(i).Split("*").GetValue(1))
                                Catch
                                End Try
                            End If
                        End If
                    ElseIf INS_ID = "156" Then
                        ' Insurance 156 rules for the subscriber level, identical to the dependent
                        ' ones.
                        If UBound(astr(i).Split("*")) >= 4 Then
                            If astr(i).Split("*").GetValue(0) = "EB" Then
                                If astr(i).Split("*").GetValue(3).Contains("30") Or astr(i).Split("*").GetValue(3).Contains("1") Then
                                    If astr(i).Split("*").GetValue(1) = "1" Then
                                        If astr(i).Split("*").GetValue(4) = "MB" Then
                                            Try
                                                elgib._status = "Active"

                                            Catch ex As Exception
                                                elgib._status = ""
                                            End Try

                                        End If
                                    End If
                                    If astr(i).Split("*").GetValue(1) = "6" Then
                                        If astr(i).Split("*").GetValue(4) = "MB" Then
                                            Try
                                                elgib._status = "Inactive"
                                            Catch ex As Exception
                                                elgib._status = ""
                                            End Try

                                        End If
                                    End If

                                End If
                            End If

                        End If
                    End If
                End If

                ' EB01 U fills the status only when nothing earlier set it, and then also replaces
                ' _desc with the contact text.
                If astr(i).Split("*").GetValue(0) = "EB" Then
                    If elgib._status = "" Then
                        If astr(i).Split("*").GetValue(1) = "U" Then
                            elgib._status = "NOT AVAILABLE"
                            elgib._desc = "Contact Insurance for further Information"
                        End If
                    End If
                End If


                ' Inside Read271, readingOtherPayer does not mean the parse failed. It switches on the
                ' reading of other-payer REF, DTP and NM1 segments further down. An EB segment
                ' with EB01 R turns it on, and an EB with EB01 1 whose EB03 contains 30 turns it
                ' off again. So only segments that come after a restricted benefit and before the
                ' next active one are read as other-payer data.
                If astr(i).Split("*").GetValue(0) = "EB" Then
                    ' EB01 R is where other-payer reading can start; this check runs for every EB,
                    ' whatever the HL level.
                    If astr(i).Split("*").GetValue(1) = "R" Then ' RESTRICTED



                        ' For insurance 156 an EB*R starts other-payer reading only when the next
                        ' segment is REF*18 and the one after it is DTP*290; every other insurance
                        ' starts it at any EB*R.
                        If CDbl(INS_ID) = 156 Then 'TRIZETTO UHC takes outpatient hospital as main diag
                            If astr(i + 1).Split("*").GetValue(0) = "REF" And astr(i + 1).Split("*").GetValue(1) = "18" Then
                                If astr(i + 2).Split("*").GetValue(0) = "DTP" And astr(i + 2).Split("*").GetValue(1) = "290" Then
                                    readingOtherPayer = True
                                End If
                            End If

                        End If
                        If CDbl(INS_ID) <> 156 Then
                            readingOtherPayer = True 'all other insurances consider the below entities as not active
                        End If
                    End If

                    If astr(i).Split("*").GetValue(1) = "1" Then ' ACTIVE

                        ' An EB*1 whose EB03 contains "30" ends other-payer reading. If EB03 is
                        ' missing, as in "EB*1", GetValue throws and the flag is set True instead,
                        ' so such a segment starts other-payer reading.
                        Try
                            If astr(i).Split("*").GetValue(3).Contains("30") Then
                                readingOtherPayer = False
                            End If
                        Catch ex As Exception
                            readingOtherPayer = True
                        End Try
                    End If
                End If
                ' While the flag is on, REF*18 and REF*1W segments, the DTP right after each of
                ' them, and NM1 segments fill the other-insurance fields.
                If readingOtherPayer = True Then
                    If astr(i).Split("*").GetValue(0) = "REF" Then
                        ' REF*18 gives the other insurance name from REF03; a missing REF03 sets
                        ' it to "". The date then comes only from the segment immediately after,
                        ' and only if that is a DTP.
                        If astr(i).Split("*").GetValue(1) = "18" Then 'MAIN DIAG
                            Try
                                elgib._otherInsurance = astr(i).Split("*").GetValue(3)
                            Catch ex As Exception
                                elgib._otherInsurance = ""
                            End Try


                            ' DTP qualifiers are tried in order: 292 first, then 290 for insurance
                            ' 156 only, then 291, then 348 or 349. RD8 values give a start and an
                            ' end, and D8 values give a single date.
                            If astr(i + 1).Split("*").GetValue(0) = "DTP" Then
                                Dim otherStartDate As String = ""
                                Dim otherEndDate As String = ""
                                If astr(i + 1).Split("*").GetValue(1) = "292" Then ' start and end date
                                    If astr(i + 1).Split("*").GetValue(2) = "RD8" Then
                                        Try
                                            ' RD8 is split on "-": "12345678-87654321" gives start
                                            ' 12345678 and end 87654321. With no "-", GetValue(1)
                                            ' throws and the Catch clears both, so neither date is
                                            ' set even though the start had been read.
                                            otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(0)
                                            otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(1)

                                        Catch ex As Exception
                                            otherStartDate = ""
                                            otherEndDate = ""
                                        End Try
                                        If otherStartDate <> "" Then
                                            ' CCYYMMDD is rearranged by position into MM/DD/CCYY:
                                            ' characters 5-6, then the last two, then the first
                                            ' four, so "12345678" becomes "56/78/1234". No date
                                            ' parsing happens, so any text is rearranged as it
                                            ' stands.
                                            elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)
                                        End If
                                        If otherEndDate <> "" Then
                                            elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)
                                        End If

                                    End If
                                    ' D8 sets only the start date; the end date keeps any value
                                    ' from earlier segments.
                                    If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                        Try
                                            otherStartDate = astr(i + 1).Split("*").GetValue(3)
                                        Catch ex As Exception
                                            otherStartDate = ""

                                        End Try
                                        If otherStartDate <> "" Then
                                            elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                        End If

                                    End If
                                Else
                                    ' DTP 290 is read only for insurance 156. For other insurances
                                    ' such a DTP falls to the 291 check and then the 348/349
                                    ' check, and is ignored if neither matches.
                                    If astr(i + 1).Split("*").GetValue(1) = "290" And INS_ID = "156" Then ' PLAN SELECTION TRIZETTO UHC
                                        If astr(i + 1).Split("*").GetValue(2) = "RD8" Then
                                            Try
                                                otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(0)
                                                otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(1)
                                            Catch ex As Exception
                                                otherStartDate = ""
                                                otherEndDate = ""
                                            End Try
                                            If otherStartDate <> "" Then
                                                elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)
                                            End If
                                            If otherEndDate <> "" Then
                                                elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)
                                            End If

                                        End If
                                        If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                            Try
                                                otherStartDate = astr(i + 1).Split("*").GetValue(3)
                                            Catch ex As Exception
                                                otherStartDate = ""

                                            End Try
                                            If otherStartDate <> "" Then
                                                elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                            End If

                                        End If
                                    Else
                                        If astr(i + 1).Split("*").GetValue(1) = "291" Then
                                            If astr(i + 1).Split("*").GetValue(2) = "RD8" Then
                                                Try
                                                    otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(0)
                                                    otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(1)
                                                Catch ex As Exception
                                                    otherStartDate = ""
                                                    otherEndDate = ""
                                                End Try
                                                If otherStartDate <> "" Then
                                                    elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)
                                                End If
                                                If otherEndDate <> "" Then
                                                    elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)
                                                End If

                                            End If
                                            If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                                Try
                                                    otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString
                                                Catch ex As Exception
                                                    otherStartDate = ""

                                                End Try
                                                If otherStartDate <> "" Then
                                                    elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                                End If

                                            End If
                                        Else
                                            ' 348 and 349 take only D8 values, 348 as the start
                                            ' date and 349 as the end date; one DTP can set just
                                            ' one of them.
                                            If astr(i + 1).Split("*").GetValue(1) = "348" Or astr(i + 1).Split("*").GetValue(1) = "349" Then
                                                If astr(i + 1).Split("*").GetValue(1) = "348" Then

                                                    If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                                        Try
                                                            otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString
                                                        Catch ex As Exception
                                                            otherStartDate = ""

                                                        End Try
                                                        If otherStartDate <> "" Then
                                                            elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                                        End If

                                                    End If
                                                End If
                                                If astr(i + 1).Split("*").GetValue(1) = "349" Then

                                                    If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                                        Try
                                                            otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString
                                                        Catch ex As Exception
                                                            otherEndDate = ""

                                                        End Try
                                                        If otherEndDate <> "" Then
                                                            elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)

                                                        End If

                                                    End If
                                                End If

                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        End If
                        ' REF*1W gives the other insurance policy number from REF02, then reads
                        ' the following DTP with the same qualifier order as REF*18.
                        If astr(i).Split("*").GetValue(1) = "1W" Then 'REF and detail
                            Try
                                elgib._otherInsurancePolicyNumber = astr(i).Split("*").GetValue(2)
                            Catch ex As Exception
                                elgib._otherInsurancePolicyNumber = ""
                            End Try


                            If astr(i + 1).Split("*").GetValue(0) = "DTP" Then
                                Dim otherStartDate As String = ""
                                Dim otherEndDate As String = ""
                                If astr(i + 1).Split("*").GetValue(1) = "292" Then ' start and end date
                                    If astr(i + 1).Split("*").GetValue(2) = "RD8" Then
                                        Try
                                            otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(0)
                                            otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(1)

                                        Catch ex As Exception
                                            otherStartDate = ""
                                            otherEndDate = ""
                                        End Try
                                        If otherStartDate <> "" Then
                                            elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)
                                        End If
                                        If otherEndDate <> "" Then
                                            elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)
                                        End If

                                    End If
                                    If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                        Try
                                            otherStartDate = astr(i + 1).Split("*").GetValue(3)
                                        Catch ex As Exception
                                            otherStartDate = ""

                                        End Try
                                        If otherStartDate <> "" Then
                                            elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                        End If

                                    End If
                                Else
                                    If astr(i + 1).Split("*").GetValue(1) = "290" And INS_ID = "156" Then ' PLAN SELECTION TRIZETTO UHC
                                        If astr(i + 1).Split("*").GetValue(2) = "RD8" Then
                                            Try
                                                otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(0)
                                                otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(1)
                                            Catch ex As Exception
                                                otherStartDate = ""
                                                otherEndDate = ""
                                            End Try
                                            If otherStartDate <> "" Then
                                                elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)
                                            End If
                                            If otherEndDate <> "" Then
                                                elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)
                                            End If

                                        End If
                                        If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                            Try
                                                otherStartDate = astr(i + 1).Split("*").GetValue(3)
                                            Catch ex As Exception
                                                otherStartDate = ""

                                            End Try
                                            If otherStartDate <> "" Then
                                                elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                            End If

                                        End If
                                    Else
                                        If astr(i + 1).Split("*").GetValue(1) = "291" Then
                                            If astr(i + 1).Split("*").GetValue(2) = "RD8" Then
                                                Try
                                                    otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(0)
                                                    otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString.Split("-").GetValue(1)
                                                Catch ex As Exception
                                                    otherStartDate = ""
                                                    otherEndDate = ""
                                                End Try
                                                If otherStartDate <> "" Then
                                                    elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)
                                                End If
                                                If otherEndDate <> "" Then
                                                    elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)
                                                End If

                                            End If
                                            If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                                Try
                                                    otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString
                                                Catch ex As Exception
                                                    otherStartDate = ""

                                                End Try
                                                If otherStartDate <> "" Then
                                                    elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                                End If

                                            End If
                                        Else
                                            If astr(i + 1).Split("*").GetValue(1) = "348" Or astr(i + 1).Split("*").GetValue(1) = "349" Then
                                                If astr(i + 1).Split("*").GetValue(1) = "348" Then

                                                    If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                                        Try
                                                            otherStartDate = astr(i + 1).Split("*").GetValue(3).ToString
                                                        Catch ex As Exception
                                                            otherStartDate = ""

                                                        End Try
                                                        If otherStartDate <> "" Then
                                                            elgib._otherInsurance_StartDate = Mid(otherStartDate, 5, 2) & "/" & Right(otherStartDate, 2) & "/" & Left(otherStartDate, 4)

                                                        End If

                                                    End If
                                                End If
                                                If astr(i + 1).Split("*").GetValue(1) = "349" Then

                                                    If astr(i + 1).Split("*").GetValue(2) = "D8" Then

                                                        Try
                                                            otherEndDate = astr(i + 1).Split("*").GetValue(3).ToString
                                                        Catch ex As Exception
                                                            otherEndDate = ""

                                                        End Try
                                                        If otherEndDate <> "" Then
                                                            elgib._otherInsurance_EndDate = Mid(otherEndDate, 5, 2) & "/" & Right(otherEndDate, 2) & "/" & Left(otherEndDate, 4)

                                                        End If

                                                    End If
                                                End If

                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        End If
                    End If

                    ' NM1 segments are used only while no other insurance name is known, so a name
                    ' from REF*18 wins over later NM1 segments. VB compares Nothing and "" as
                    ' equal, so either empty form passes.
                    If elgib._otherInsurance = "" Or elgib._otherInsurance = Nothing Then
                        If astr(i).Split("*").GetValue(0) = "NM1" Then
                            ' NM1*PRP gives the name from NM103 and, if the policy number is still
                            ' empty, NM109; failing that, an NM1*IL directly before it supplies
                            ' its NM109.
                            If astr(i).Split("*").GetValue(1) = "PRP" Then
                                Try
                                    elgib._otherInsurance = astr(i).Split("*").GetValue(3)
                                Catch ex As Exception
                                    elgib._otherInsurance = ""
                                End Try
                                If elgib._otherInsurancePolicyNumber = "" Then
                                    Try
                                        elgib._otherInsurancePolicyNumber = astr(i).Split("*").GetValue(9).ToString
                                    Catch ex As Exception
                                        elgib._otherInsurancePolicyNumber = ""
                                    End Try
                                End If
                                If elgib._otherInsurancePolicyNumber = "" Then
                                    If astr(i - 1).Split("*").GetValue(0) = "NM1" Then
                                        If astr(i - 1).Split("*").GetValue(1) = "IL" Then
                                            Try
                                                elgib._otherInsurancePolicyNumber = astr(i - 1).Split("*").GetValue(9).ToString
                                            Catch ex As Exception
                                                elgib._otherInsurancePolicyNumber = ""
                                            End Try
                                        End If
                                    End If
                                End If

                            Else
                                ' Any other NM101 accepted by InsuranceRelatedEntityname (PR, SEP
                                ' or TTP here, PRP having been handled above) supplies only the
                                ' name.
                                If InsuranceRelatedEntityname(astr(i).Split("*").GetValue(1)) Then
                                    Try
                                        elgib._otherInsurance = astr(i).Split("*").GetValue(3)
                                    Catch ex As Exception
                                        elgib._otherInsurance = ""
                                    End Try
                                End If
                            End If
                        End If
                    End If
                End If
                Try

                    ' DTP 636 replaces _desc with a warning, whatever the status; this check runs
                    ' for every segment, not only during other-payer reading.
                    If astr(i).Split("*").GetValue(0) = "DTP" Then
                        If astr(i).Split("*").GetValue(1) = "636" Then
                            elgib._desc = "Eligibility status is not confirmed by emdeon, please check with the payer for accurate results."
                        End If
                    End If
                Catch ex As Exception

                End Try


                Try
                    If astr(i).Split("*").GetValue(0) = "EB" Then
                        If elgib._status = "" Then
                            ' EB01 V is handled like U: only while the status is empty, and it
                            ' sets the same contact text.
                            If astr(i).Split("*").GetValue(1) = "V" Then
                                elgib._status = "NOT AVAILABLE"
                                elgib._desc = "Contact Insurance for further Information"
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try


                Try
                    ' A MSG segment sets the plan only when the status is active in any letter
                    ' case and no plan came from EB05. Tests go in the order A, B, C, D, so a
                    ' message naming both PLAN A and PLAN B gives "A".
                    If elgib._status.ToUpper = "ACTIVE" And elgib._InsurancePlan = "" And astr(i).Split("*").GetValue(0) = "MSG" Then
                        lstmsgSegmt = astr(i)
                        elgib._InsurancePlan = String.Empty
                        If lstmsgSegmt.Contains("PLAN A") Or lstmsgSegmt.Contains("ABP") Or lstmsgSegmt.Contains("ABD") Or lstmsgSegmt.Contains("SSI (NON-DUAL)") Or lstmsgSegmt.Contains(" MA ") Then
                            elgib._InsurancePlan = "A"
                        ElseIf lstmsgSegmt.Contains("PLAN B") Then
                            elgib._InsurancePlan = "B"
                        ElseIf lstmsgSegmt.Contains("PLAN C") Then
                            elgib._InsurancePlan = "C"
                        ElseIf lstmsgSegmt.Contains("PLAN D") Then
                            elgib._InsurancePlan = "D"
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' Each NM1*IL overwrites the subscriber names, NM104 as first name and NM103 as
                ' last; if either element is missing both become "error reading..", and the last
                ' NM1*IL in the reply decides.
                If astr(i).Split("*").GetValue(0) = "NM1" And astr(i).Split("*").GetValue(1) = "IL" Then

                    Try
                        elgib.Subscriber_FN = astr(i).Split("*").GetValue(4).ToString
                        elgib.Subscriber_LN = astr(i).Split("*").GetValue(3).ToString
                    Catch ex As Exception
                        elgib.Subscriber_FN = "error reading.."
                        elgib.Subscriber_LN = "error reading.."
                    End Try
                End If

                ' NM1 with qualifier 03 fills the dependent names the same way.
                If astr(i).Split("*").GetValue(0) = "NM1" And astr(i).Split("*").GetValue(1) = "03" Then
                    Try
                        elgib.Dependent_FN = astr(i).Split("*").GetValue(4).ToString
                        elgib.Dependent_LN = astr(i).Split("*").GetValue(3).ToString
                    Catch ex As Exception
                        elgib.Dependent_FN = "error reading.."
                        elgib.Dependent_LN = "error reading.."
                    End Try
                End If

                ' EB*D segments whose EB03 contains "AD" give Occupational_Therapy_Amtused from
                ' EB07; a missing EB07, or text Convert.ToDecimal cannot read, sets 0.
                If astr(i).Split("*").GetValue(0) = "EB" Then
                    If astr(i).Split("*").GetValue(1) = "D" Then

                        If astr(i).Split("*").GetValue(3).Contains("AD") Then
                            Try
                                If astr(i).Split("*").GetValue(7) IsNot Nothing Then
                                    elgib.Occupational_Therapy_Amtused = Convert.ToDecimal(astr(i).Split("*").GetValue(7).ToString)
                                End If
                            Catch ex As Exception
                                elgib.Occupational_Therapy_Amtused = 0.0
                            End Try
                        End If

                    End If
                End If

                ' Same rule for EB03 containing "AE", filling Physical_Therapy_Amtused; one EB03
                ' holding both codes fills both amounts.
                If astr(i).Split("*").GetValue(0) = "EB" Then
                    If astr(i).Split("*").GetValue(1) = "D" Then

                        If astr(i).Split("*").GetValue(3).Contains("AE") Then
                            Try
                                If astr(i).Split("*").GetValue(7) IsNot Nothing Then
                                    elgib.Physical_Therapy_Amtused = Convert.ToDecimal(astr(i).Split("*").GetValue(7).ToString)
                                End If
                            Catch ex As Exception
                                elgib.Physical_Therapy_Amtused = 0.0
                            End Try
                        End If

                    End If
                End If

            Next

        End If



    End Sub

    ''' <summary>
    ''' Maps AK304 codes 1 to 8 to fixed texts; any other value, including one with spaces around
    ''' it, returns "".
    ''' </summary>
    Private Function AK3Code(strAK3ID As String) As String
        Dim tempStr As String = ""

        Select Case strAK3ID
            Case "1"

                tempStr = "Unrecognized segment ID"

            Case "2"
                tempStr = "Unexpected segment"
            Case "3"
                tempStr = "Mandatory segment missing"
            Case "4"
                tempStr = "Loop Occurs Over Maximum Times"
            Case "5"
                tempStr = "Segment Exceeds Maximum Use"
            Case "6"
                tempStr = "Segment Not in Defined Transaction Set"
            Case "7"
                tempStr = "Segment Not in Proper Sequence"
            Case "8"
                tempStr = "Segment Has Data Element Errors"

        End Select
        Return tempStr
    End Function

    ''' <summary>
    ''' Looks up the description for an AAA reject code through DBHelper.GetAAACode; when several
    ''' rows come back the last one wins, and none leaves the description empty. The code is always
    ''' appended in red HTML, so code NN with description Text returns "Text&lt;font color=red&gt;
    ''' (NN)&lt;/font&gt;", and _desc therefore carries HTML markup.
    ''' </summary>
    Private Function AAACodeSQL(strSID As String) As String

        Dim tempStr As String = ""
        Dim drV As DataRow
        Dim ds As DataSet
        Dim db As New DBHelper(strConString)
        Try
            ds = db.GetAAACode("AAA", strSID)

            For Each drV In ds.Tables(0).Rows
                tempStr = CStr(drV("VC_AAA_DESC"))
            Next
        Catch ex As Exception

            ' The lookup error replaces any earlier text in strExp; the returned string then holds
            ' only the code in its red markup.
            strExp = ex.Message & "<BR>" & ex.StackTrace

        Finally

            If strExp Is Nothing Then strExp = db.GetException
            db._strException = Nothing
        End Try

        Return tempStr & "<font color=red> (" & strSID & ")</font>"
    End Function

    Private Function EQCode(strEQID As String) As String
        Dim tempStr As String = ""
        Select Case strEQID
            Case "1"
                tempStr = "ACTIVE"
            Case "2"
                tempStr = "Active-Full Risk Capitation"
                tempStr = "ACTIVE"
            Case "3"
                tempStr = "Active-Services Capitated"
                tempStr = "ACTIVE"
            Case "4"
                tempStr = "Active-Services Capitated to Primary Care Physician"
                tempStr = "ACTIVE"
            Case "5"
                tempStr = "ACTIVE - Pending Investigation"
                tempStr = "ACTIVE"
            Case "6"
                tempStr = "INACTIVE"
            Case "7"
                tempStr = "Inactive - Pending Eligibility Update"
                tempStr = "INACTIVE"
            Case "8"
                tempStr = "Inactive - Pending Investigation"
                tempStr = "INACTIVE"
            Case "I"
                tempStr = "Non-Covered"
                tempStr = "ACTIVE"
        End Select
        Return tempStr
    End Function

#Region "Base64 conversion"

    ''' <summary>
    ''' UTF-8 bytes of the request, Base64-encoded for the SendRequest calls. Any failure is
    ''' rethrown as a new Exception whose message starts with "Error in base64Encode".
    ''' </summary>
    Public Function base64Encode(ByVal data As String) As String
        Try
            Dim encData_byte As Byte() = New Byte(data.Length - 1) {}
            encData_byte = System.Text.Encoding.UTF8.GetBytes(data)
            Dim encodedData As String = Convert.ToBase64String(encData_byte)
            Return encodedData
        Catch ex As Exception
            Throw New Exception("Error in base64Encode" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reverses base64Encode: Base64 text to bytes, then a UTF-8 Decoder counts the characters and
    ''' fills an array of exactly that size. Invalid Base64 makes FromBase64String throw, which is
    ''' rethrown as a new Exception with the message prefixed by "Error in base64Decode".
    ''' </summary>
    Public Function base64Decode(ByVal data As String) As String
        Try
            Dim encoder As New System.Text.UTF8Encoding()
            Dim utf8Decode As System.Text.Decoder = encoder.GetDecoder()
            Dim todecode_byte As Byte() = Convert.FromBase64String(data)
            Dim charCount As Integer = utf8Decode.GetCharCount(todecode_byte, 0, todecode_byte.Length)
            Dim decoded_char As Char() = New Char(charCount - 1) {}
            utf8Decode.GetChars(todecode_byte, 0, todecode_byte.Length, decoded_char, 0)
            Dim result As [String] = New [String](decoded_char)
            Return result
        Catch ex As Exception
            Throw New Exception("Error in base64Decode" + ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Rebuilds X12 text with no whitespace around segments and no empty segments: the text is
    ''' trimmed, split on "~", each piece trimmed, and "~" put back only after non-empty pieces. For
    ''' "NM1*IL*1*A*B~\r~\rEQ*X~" the pieces trim to NM1*IL*1*A*B, empty, EQ*X and empty, giving
    ''' "NM1*IL*1*A*B~EQ*X~".
    ''' </summary>
    Private Function createStringBuilder(strText As String) As System.Text.StringBuilder
        Dim sb As New System.Text.StringBuilder
        strText = strText.Trim
        Dim segments() As String = strText.Split("~")
        For k As Integer = 0 To segments.Length - 1
            sb.Append(segments(k).Trim)
            ' Testing the trimmed piece means a piece of only spaces or carriage returns counts as
            ' empty and gets no "~".
            If segments(k).Trim <> "" Then
                sb.Append("~")
            End If
        Next
        Return sb

    End Function

    ''' <summary>
    ''' True for NM101 entity codes PR, PRP, SEP and TTP, the ones Read271 accepts as naming another
    ''' insurance; the comparison is exact and case-sensitive.
    ''' </summary>
    Private Function InsuranceRelatedEntityname(strSID As String) As Boolean
        Dim bInsRelated As Boolean = False
        Select Case strSID
            Case "PR" 'Payer
                bInsRelated = True
            Case "PRP" 'Patient Responsibility
                bInsRelated = True
            Case "SEP" 'Sponsor
                bInsRelated = True
            Case "TTP" 'Tertiary Payer
                bInsRelated = True
        End Select
        Return bInsRelated
    End Function

    ''' <summary>
    ''' Turns each response into one row of create271ResponseTable and hands the table to
    ''' DBHelper.insert271Response. Patient name is "Last, First"; VC_Has_Other_Payer is "TRUE" when
    ''' an other insurance name was found and "" otherwise; VC_Source is copied from _defaultChouse.
    ''' </summary>
    Private Sub insert271Response(lst271Response As List(Of Emdoen271Response))
        Dim elig271 As Emdoen271Response
        Dim dr As DataRow
        Dim db As New DBHelper(strConString)
        Dim dt As DataTable = create271ResponseTable()
        For Each elig271 In lst271Response
            dr = dt.NewRow
            ' N_ columns are Decimal, so _claimNumber, _insID, _clientID and _patientID must
            ' convert to Decimal; a value that cannot raises an exception here, outside the Try
            ' below.
            dr("N_ClaimNumber") = elig271._claimNumber
            dr("VC_PatientName") = elig271._patientLastName & ", " & elig271._patientFirstName
            dr("N_InsuranceID") = elig271._insID
            dr("VC_InsuranceName") = elig271._insName
            dr("VC_Status") = elig271._status
            dr("VC_ClaimCreatedBy") = elig271._claimCreatedBy
            dr("SDT_CreatedOn") = DateTime.Now
            dr("VC_271_Description") = elig271._desc
            dr("N_ClientID") = elig271._clientID
            dr("N_PatientID") = elig271._patientID
            dr("VC_Other_Insurance") = elig271._otherInsurance
            dr("VC_HeathPlanID") = elig271._policyNumber
            dr("B_Is_Error") = elig271._IsError
            dr("VC_InsurancePlan") = elig271._InsurancePlan

            dr("VC_Other_Insurance_PolicyNo") = elig271._otherInsurancePolicyNumber
            If elig271._otherInsurance <> "" And elig271._otherInsurance <> Nothing Then
                dr("VC_Has_Other_Payer") = "TRUE"
            Else
                dr("VC_Has_Other_Payer") = ""
            End If

            dr("VC_Other_Insurance_StartDate") = elig271._otherInsurance_StartDate
            dr("VC_Other_Insurance_EndDate") = elig271._otherInsurance_EndDate
            dr("VC_Subscriber_FN") = elig271.Subscriber_FN
            dr("VC_Subscriber_LN") = elig271.Subscriber_LN
            dr("VC_Dependent_FN") = elig271.Dependent_FN
            dr("VC_Dependent_LN") = elig271.Dependent_LN

            dr("VC_Source") = elig271._defaultChouse

            dt.Rows.Add(dr)
        Next
        ' An exception from the insert is caught and discarded without touching strExp, so a
        ' failed write leaves no trace in this class.
        Try
            If dt.Rows.Count > 0 Then
                db.insert271Response(dt)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Defines the row shape insert271Response fills: claim, insurance, client and patient IDs as
    ''' Decimal, SDT_CreatedOn as DateTime, B_Is_Error as Boolean and the rest as String. Rows are
    ''' filled by column name, so names here and in insert271Response must match.
    ''' </summary>
    Private Function create271ResponseTable() As DataTable
        Dim dt = New DataTable()
        dt.Columns.Add("N_ClaimNumber", GetType(Decimal))
        dt.Columns.Add("VC_PatientName", GetType(String))
        dt.Columns.Add("N_InsuranceID", GetType(Decimal))
        dt.Columns.Add("VC_InsuranceName", GetType(String))
        dt.Columns.Add("VC_Status", GetType(String))
        dt.Columns.Add("VC_ClaimCreatedBy", GetType(String))
        dt.Columns.Add("SDT_CreatedOn", GetType(DateTime))
        dt.Columns.Add("VC_271_Description", GetType(String))
        dt.Columns.Add("N_ClientID", GetType(Decimal))
        dt.Columns.Add("N_PatientID", GetType(Decimal))
        dt.Columns.Add("VC_Other_Insurance", GetType(String))
        dt.Columns.Add("VC_Source", GetType(String))
        dt.Columns.Add("VC_HeathPlanID", GetType(String))
        dt.Columns.Add("B_Is_Error", GetType(Boolean))
        dt.Columns.Add("VC_InsurancePlan", GetType(String))
        dt.Columns.Add("VC_Other_Insurance_PolicyNo", GetType(String))
        dt.Columns.Add("VC_Has_Other_Payer", GetType(String))
        dt.Columns.Add("VC_Other_Insurance_StartDate", GetType(String))
        dt.Columns.Add("VC_Other_Insurance_EndDate", GetType(String))
        dt.Columns.Add("VC_Subscriber_FN", GetType(String))
        dt.Columns.Add("VC_Subscriber_LN", GetType(String))
        dt.Columns.Add("VC_Dependent_FN", GetType(String))
        dt.Columns.Add("VC_Dependent_LN", GetType(String))
        Return dt
    End Function
    Public Sub WriteToFile(text As [String])
        Dim path As [String] = LogPath
        Try
            Return
        Catch ex As Exception
        End Try
    End Sub

End Class

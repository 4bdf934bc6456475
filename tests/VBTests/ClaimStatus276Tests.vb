''' <summary>
''' The claim status service (001 EDI276Request, Check276, DBHelper) against the SQL Server and
''' clearinghouse stand-ins (scripts/start.sh services), and the 277 rules its parse rests on.
''' </summary>
Public Class ClaimStatus276Tests
    Private ReadOnly cs As String = Configuration.ConfigurationManager.AppSettings("constring")
    Private ReadOnly user As String = Configuration.ConfigurationManager.AppSettings("EmdeonEligibilityId")
    Private ReadOnly pwd As String = Configuration.ConfigurationManager.AppSettings("EmdeonEligibilityPassword")
    ''' <summary>
    ''' Starts at the current milliseconds kept to eight digits, times 100, so each run begins its
    ''' own block of numbers; for example, 12345678 ms gives 1234567800, and the first Increment
    ''' returns 1234567801. Interlocked.Increment gives every caller a distinct value.
    ''' </summary>
    Private Shared seq As Long = (DateTime.Now.Ticks \ 10000) Mod 100000000L * 100

    Private Shared Function Id(ByVal insert As String, ParamArray ByVal values() As Object) As Decimal
        ' The SELECT runs in the same batch, so SCOPE_IDENTITY returns the identity of the row
        ' this insert just added, converted to Int and read from the first cell.
        Return CDec(Rows(insert & " SELECT CONVERT(Int, SCOPE_IDENTITY())", values).Rows(0)(0))
    End Function

    ' A new client's 837 for two visits, made and submitted as the claim page's Generate Claim does
    ' (BL GetClaimCollection, Get837RequestStringTest, ITS PutFile, Save837RequestDetails): DOE JOHN,
    ' insured as himself and an active member of the clearinghouse stand-in, and TIM POE, the child
    ' of the inactive member POE MARY. Returns the batch's claims (N_837Det_Id, CLM01), in that order.
    Private Function SubmittedClaims() As DataTable
        ' The client's name, NPI and tax id and the provider's name, NPI and tax id are stored
        ' encrypted, so they go through enc.
        Dim n = Threading.Interlocked.Increment(seq), enc = Function(s As String) EligibilityCheckHelper.Cryptography.Encrypt(s)
        Dim client = Id("INSERT INTO tbl_In_Client (VC_Client_Name, VC_AX_Client_ID, VC_Address_1, VC_City, VC_State, VC_Zip_Code, VC_NPI, VC_Tax_ID, B_Is_Deleted) " &
            "VALUES (@p0, @p1, '1 Main St', 'Springfield', 'IL', '62701', @p2, @p3, 0)", enc("TEST CLINIC"), "AX" & n, enc("1234567893"), enc("363456789"))
        Dim ins = Id("INSERT INTO tbl_Insurance (VC_Insurance_Company_Name, Emdeon837ID, B_Insurance_Is_Deleted) VALUES ('MEDICARE', '12345', 0)")
        Rows("INSERT INTO tbl_In_Client_Provider (N_Client_IDF, VC_First_Name, VC_Last_Name, VC_Credentials, VC_NPI, VC_Tax_ID, VC_Speciality_Taxonomy, Medisoft_Code) " &
            "VALUES (@p0, @p1, @p2, 'MD', @p3, @p4, 'Behavioral Health/Counselor/101Y00000X', @p5)", client, enc("ANNA"), enc("SMITH"), enc("1987654321"), enc("364567890"), n Mod 1000000000)
        Dim patient = Function(first As String, last As String, gender As String) Id("INSERT INTO tbl_Patient (N_Client_IDF, VC_First_Name, VC_Last_Name, VC_Gender, SDT_DOB, " &
            "VC_Address_1, VC_City, VC_State, VC_Zip_Code, B_Is_Deleted) VALUES (@p0, @p1, @p2, @p3, '1980-03-07', '12 Oak Ave', 'Springfield', 'IL', '62701', 0)", client, first, last, gender)
        ' MARY has no visits of her own and serves only as TIM's subscriber.
        Dim john = patient("JOHN", "DOE", "Male"), mary = patient("MARY", "POE", "Female"), tim = patient("TIM", "POE", "Male")
        ' N_Patient_IDF is the subscriber and N_Dependant_IDF the patient covered; for JOHN both
        ' are JOHN.
        For Each c In {(Subscriber:=john, Patient:=john, Policy:="MBR100001", Rel:="Self"), (Subscriber:=mary, Patient:=tim, Policy:="MBR100003", Rel:="Child")}
            Rows("INSERT INTO tbl_Patient_Insurance_Info (N_Patient_IDF, N_Dependant_IDF, N_Insurance_IDF, VC_Insurance_Type, VC_Policy_Num, VC_DependantRelationship, " &
                "SDT_Modified_ON, B_Is_Deleted, B_InActive) VALUES (@p0, @p1, @p2, 'Primary', @p3, @p4, NOW(), 0, 0)", c.Subscriber, c.Patient, ins, c.Policy, c.Rel)
            For Each line In {(Code:="99213", Amount:=100D, Day:=5), (Code:="85025", Amount:=50D, Day:=6)}
                ' Date_From is fixed at 2024-01-05 and Date_To is the line's day, so each claim
                ' charges 100 + 50 = 150 over 20240105-20240106, which are the AMT*T3 and DTP*472
                ' values expected in the 276.
                Rows("INSERT INTO tbl_Transactions (ClientID, PatientID, Entry_Number, Date_From, Date_To, Procedure_Code, Units, Amount, Attending_Provider, Diagnosis_Code_1) " &
                    "VALUES (@p0, @p1, 1, '2024-01-05', @p2, @p3, 1, @p4, @p5, 'F32.9')", client, c.Patient, New DateTime(2024, 1, line.Day), line.Code, line.Amount, n Mod 1000000000)
            Next
        Next

        Dim info As New ERAReader.BO.ClaimInfo(), claims As New List(Of ERAReader.BO.ClaimInfo), errors As New List(Of ERAReader.BO.ErrorLog)
        Dim edi = ERAReader.BL.Claim837Request.Get837RequestStringTest(ERAReader.BL.Claim.GetClaimCollection(DateTime.Now, "", True, client), info, claims, errors)
        ' Ends the test here, before anything is sent, if building the 837 recorded any error.
        Assert.Empty(errors)
        Dim its As New ERAReader.com.changehealthcare.its.ITSWS With {.Url = Configuration.ConfigurationManager.AppSettings("EmdeonITSUrl")}
        info.Emdeon_Tracking_Num = its.PutFile(user, pwd, "MCT", Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(edi))).Response.Split(","c)(1)
        info.SubmittedBy = "tester"
        Dim batch As Decimal
        ERAReader.BL.Claim837Request.Save837RequestDetails(info, claims, errors, batch)
        ' Clm01 rebuilds the claim's id as "Z-" plus the detail id, which the 276 must send in
        ' REF*EJ and the 277 must return as patient control number; ordering by ST control number
        ' puts JOHN's claim first.
        Return Rows("SELECT d.N_837Det_Id, CONCAT('Z-', d.N_837Det_Id) AS Clm01 FROM tbl_Emdeon_837_Claims_details d WHERE d.N_837_Idf = @p0 ORDER BY d.N_ST_Ctrl_Num", batch)
    End Function

    ''' <summary>
    ''' The inner joins return one row per stored 277 service line, in insertion order, and nothing
    ''' until the claim's 277 is stored.
    ''' </summary>
    Private Const Stored As String = "SELECT r.VC_276Request, r.VC_277Response, h.VC_PayerID, c.VC_ClaimStatusCategoryCode, " &
        "c.VC_ClaimStatusCode, c.VC_PatientControlNumber, p.VC_ProcedureCode, p.SDT_DateForm, p.VC_ClaimStatusCategoryCode AS LineCategory " &
        "FROM tbl_276_Request r JOIN tbl_277Response_Header h ON h.N_276RequestID = r.N_276RequestID JOIN tbl_277Response_Claim c ON c.N_277HeaderIDF = h.N_277HeaderID " &
        "JOIN tbl_277Response_CPT p ON p.N_277ClaimIDF = c.N_277ClaimID WHERE r.N_ClaimNumber = @p0 ORDER BY p.N_277CptID"

    ' Each submitted claim gets one 276 of its own values, and its 277 stored and parsed; a
    ' second run on the same day asks nothing.
    <Fact>
    Public Sub SubmittedClaimsGetTheir277StoredWithClaimAndServiceLines()
        Dim claims = SubmittedClaims()
        Call New EligibilityCheckHelper.EDI276Request(cs, user, pwd, "X12").Get276RequestData()
        ' JOHN is his own subscriber, so his 276 names him in NM1*IL and has HL*4*3*22*0 with no
        ' child level; TIM's names MARY as the member and TIM in NM1*QC. Category and status are
        ' the values expected back for each member.
        For Each c In {(Row:=claims.Rows(0), Member:="NM1*IL*1*DOE*JOHN****MI*MBR100001~", Patient:="HL*4*3*22*0~", Category:="A2", Status:="20"),
                       (Row:=claims.Rows(1), Member:="NM1*IL*1*POE*MARY****MI*MBR100003~", Patient:="NM1*QC*1*POE*TIM~", Category:="F2", Status:="109")}
            Dim dt = WaitFor(60, 2, Stored, c.Row(0))
            ' Two rows, one for each service line of the claim.
            Assert.Equal(2, dt.Rows.Count)
            Dim r = dt.Rows(0), sent = r("VC_276Request").ToString()
            For Each s In {c.Member, c.Patient, "REF*EJ*" & c.Row(1).ToString() & "~", "AMT*T3*150.00~", "DTP*472*RD8*20240105-20240106~", "NM1*1P*2*SMITH ANNA MD*****XX*1987654321~", "NM1*PR*2*MEDICARE*****PI*12345~"}
                Assert.Contains(s, sent)
            Next
            Assert.Contains("ST*277*", r("VC_277Response").ToString())
            ' The payer id is the insurance row's Emdeon837ID, and the patient control number
            ' equals the Clm01 that was sent.
            Assert.Equal({"12345", c.Category, c.Status, c.Row(1)}, {r("VC_PayerID"), r("VC_ClaimStatusCategoryCode"), r("VC_ClaimStatusCode"), r("VC_PatientControlNumber")})
            Assert.Equal({"99213", c.Category}, {r("VC_ProcedureCode"), r("LineCategory")})
            ' Taken from the line's start date, 2024-01-05.
            Assert.Equal(New DateTime(2024, 1, 5), r("SDT_DateForm"))
            Assert.Equal("85025", dt.Rows(1)("VC_ProcedureCode"))
        Next
        Dim pending = New EligibilityCheckHelper.DBHelper(cs).Get276RequestData().Tables(0)
        ' Once the answers are stored, neither claim is among those the pending query returns, so
        ' a second run on the same day sends nothing for them.
        Assert.Empty(pending.Select("ClaimNumber IN (" & claims.Rows(0)(0).ToString() & ", " & claims.Rows(1)(0).ToString() & ")"))
    End Sub

    ' insert277Response on a 277 of two claims: claim-level STC/REF/DTP come before the first SVC,
    ' line STC and DTP after it; an RD8 line date gives both dates, a D8 one only the first; STC06,
    ' STC08 and STC09 are the adjudication and remittance dates and the EFT number. The empty piece
    ' after the final "~" is no error.
    <Fact>
    Public Sub Parse277SplitsClaimAndLineStatusAndDates()
        Dim no = Threading.Interlocked.Increment(seq)
        ' In this 277 the first claim's STC has STC04 150, STC05 120, STC06 20240210, STC08
        ' 20240215 and STC09 EFT9. Its first SVC has modifiers 25 and 59, 1 unit and an RD8 date,
        ' and its second has 2 units and a D8 date. The second claim (TRN T2) has no SVC.
        Dim req As New EligibilityCheckHelper.Emdeon276Response With {._ClaimNumber = no.ToString(), ._ClientId = 2, ._PatientID = no, ._Request276ID = no,
            ._VC277Response = "ISA*00*          *00*          *ZZ*E*ZZ*S*240201*1200*^*00501*000000001*0*T*:~GS*HN*E*S*20240201*1200*1*X*005010X212~ST*277*0001*005010X212~" &
                "BHT*0010*08*1*20240201*1200*DG~HL*1**20*1~NM1*PR*2*ACME*****PI*777~PER*IC**TE*8005551212~HL*2*1*21*1~NM1*41*2*CLINIC*****46*99~HL*3*2*19*1~" &
                "NM1*1P*2*SMITH*****XX*1234567893~HL*4*3*22*0~NM1*IL*1*DOE*JOHN****MI*M1~TRN*2*T1~STC*F1:65*20240201**150*120*20240210**20240215*EFT9~REF*1K*CCN1~" &
                "REF*EJ*PCN1~DTP*472*RD8*20240105-20240106~SVC*HC:99213:25:59*100*80****1~STC*F2:96*20240201~DTP*472*RD8*20240105-20240106~" &
                "SVC*HC:85025*50*40****2~STC*F1:65*20240201~DTP*472*D8*20240106~TRN*2*T2~STC*A1:19*20240201~SE*24*0001~GE*1*1~IEA*1*000000001~"}
        Call New EligibilityCheckHelper.Check276(cs, user, pwd, "X12").insert277Response(req)
        Assert.False(req._IsError)
        Dim dt = Rows("SELECT h.VC_PayerCommunicationQualifier, h.VC_PayerCommunicationNumber, c.VC_ClaimStatusTrackingNumber, c.VC_ClaimStatusCategoryCode, " &
            "c.VC_ClaimStatusCode, c.N_TotalPaymentAmount, c.SDT_AdjudicationFinalizedDate, c.SDT_RemittanceDate, c.VC_EftCheckNumber, c.VC_PayerClaimControlNumber, " &
            "p.VC_ProcedureCode, p.VC_Modifier2, p.N_LineItemunits, p.SDT_DateTo, p.VC_ClaimStatusCategoryCode AS LineCategory, p.VC_ClaimStatusCode AS LineStatus " &
            "FROM tbl_277Response_Header h JOIN tbl_277Response_Claim c ON c.N_277HeaderIDF = h.N_277HeaderID LEFT JOIN tbl_277Response_CPT p ON p.N_277ClaimIDF = c.N_277ClaimID " &
            "WHERE h.N_ClaimNumber = @p0 ORDER BY c.N_277ClaimID, p.N_277CptID", no)
        ' Two rows come from the first claim's service lines, and one from the second claim, whose
        ' CPT columns the LEFT JOIN leaves null.
        Assert.Equal(3, dt.Rows.Count)
        Dim r = dt.Rows(0)
        ' PER gives TE and 8005551212, TRN gives T1, STC01 splits into F1 and 65, STC09 is EFT9
        ' and REF*1K is CCN1.
        Assert.Equal({"TE", "8005551212", "T1", "F1", "65", "EFT9", "CCN1"}, {r(0), r(1), r(2), r(3), r(4), r("VC_EftCheckNumber"), r("VC_PayerClaimControlNumber")})
        ' STC05 (120), not STC04 (150), is stored as the payment amount.
        Assert.Equal(120D, CDec(r("N_TotalPaymentAmount")))
        Assert.Equal({New DateTime(2024, 2, 10), New DateTime(2024, 2, 15)}, {r("SDT_AdjudicationFinalizedDate"), r("SDT_RemittanceDate")})
        ' The second modifier of HC:99213:25:59 is 59, and the RD8 end date 20240106 becomes
        ' SDT_DateTo.
        Assert.Equal({"99213", "59", "F2", "96", New DateTime(2024, 1, 6)}, {r("VC_ProcedureCode"), r("VC_Modifier2"), r("LineCategory"), r("LineStatus"), r("SDT_DateTo")})
        ' The D8 date of the second line gives no end date.
        Assert.Equal({"85025", "F1", DBNull.Value}, {dt.Rows(1)("VC_ProcedureCode"), dt.Rows(1)("LineCategory"), dt.Rows(1)("SDT_DateTo")})
        Assert.Equal(2D, CDec(dt.Rows(1)("N_LineItemunits")))
        ' Columns 2 to 4 are the tracking number, category and status; the LEFT JOIN gives no
        ' procedure code for a claim without service lines.
        Assert.Equal({"T2", "A1", "19", DBNull.Value}, {dt.Rows(2)(2), dt.Rows(2)(3), dt.Rows(2)(4), dt.Rows(2)("VC_ProcedureCode")})
    End Sub

    ' A 277 the database refuses (a claim charge that is no number, or a header client id that is
    ' none) is rolled back and recorded for GetException, not thrown, and flags the request.
    <Fact>
    Public Sub Refused277SaveIsRolledBackAndFlagged()
        Dim no = Threading.Interlocked.Increment(seq)
        Dim req As New EligibilityCheckHelper.Emdeon276Response With {._ClaimNumber = no.ToString(), ._ClientId = 2, ._PatientID = no, ._Request276ID = no,
            ._VC277Response = "ST*277*0001*005010X212~HL*1**20*1~NM1*PR*2*ACME*****PI*777~HL*2*1*21*1~NM1*41*2*CLINIC*****46*99~HL*3*2*19*1~" &
                "NM1*1P*2*SMITH*****XX*1234567893~HL*4*3*22*0~NM1*IL*1*DOE*JOHN****MI*M1~TRN*2*T1~STC*F1:65*20240201**1O0*120~SE*11*0001~"}
        Call New EligibilityCheckHelper.Check276(cs, user, pwd, "X12").insert277Response(req)
        Assert.True(req._IsError)
        Dim db As New EligibilityCheckHelper.DBHelper(cs)
        ' Called directly with ClientID "x", which the database cannot take as a client id.
        db.Insert277Response(New EligibilityCheckHelper.EDI277HeaderDetails With {.ClientID = "x", .ClaimNumber = no.ToString()})
        Assert.Contains("No changes has been made", db.GetException())
        ' Neither refused save left a header row for the claim number.
        Assert.Equal(0, Rows("SELECT N_277HeaderID FROM tbl_277Response_Header WHERE N_ClaimNumber = @p0", no).Rows.Count)
    End Sub

    ' An ITS answer other than ErrorCode 0 (here a wrong password) stores nothing and flags the request.
    ' The 276 sent keeps "^" as ISA11, and with no date of birth SE01 counts no DMG segment.
    <Fact>
    Public Sub RefusedInquiryStoresNothing()
        Dim no = Threading.Interlocked.Increment(seq)
        ' _DOB and _Gender are empty, so the 276 has no DMG segment and SE01 counts 15 segments.
        Dim req As New EligibilityCheckHelper.Emdeon276Response With {._ClaimNumber = no.ToString(), ._ClientId = 2, ._InsuranceName = "MEDICARE", ._PayerID = "12345",
            ._ClientName = "TEST CLINIC", ._ProviderName = "SMITH", ._ProviderNPI = "1234567893", ._RelationShip = "S", ._SubScriberLastName = "DOE",
            ._SubScriberFirstName = "JOHN", ._SubscriberPolicyNumber = "MBR100001", ._ClaimStatusTrackingNumber = "T" & no, ._PatientControlNumber = "P" & no,
            ._ChargeAmount = "150", ._MinDos = "01/05/2024", ._MaxDos = "01/06/2024", ._DOB = "", ._Gender = ""}
        Call New EligibilityCheckHelper.Check276(cs, user, "wrong", "X12").Create276RequestResponse(req)
        ' The flag is polled up to 60 times, 250 ms apart (about 15 seconds), and the loop stops
        ' as soon as it is set.
        For i = 1 To 60
            If req._IsError Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Assert.True(req._IsError)
        ' ISA11 is "^" and ISA12 is 00501, so the 276 text holds "*^*00501*".
        Assert.Contains("*^*00501*", req._VC276Request)
        Assert.Contains("~SE*15*0001~", req._VC276Request)
        ' No request row is kept for the claim number.
        Assert.Equal(0, Rows("SELECT N_276RequestID FROM tbl_276_Request WHERE N_ClaimNumber = @p0", no).Rows.Count)
    End Sub
End Class

''' <summary>
''' The eligibility check (001 DBHelper, EligiblityClaimBucket, EligibilityCheck)
''' against the SQL Server and clearinghouse stand-ins (scripts/start.sh services; members in
''' stubs/Clearinghouse/data/members.txt), and the rules its reading of a 271 rests on.
''' </summary>
Public Class EligibilityTests
    Private ReadOnly cs As String = Configuration.ConfigurationManager.AppSettings("constring")
    Private Shared seq As Long = (DateTime.Now.Ticks \ 10000) Mod 100000000L * 100 + 700000000000L

    ' A claim created yesterday for a new patient of a new client, sent by receiver (EMC_Receiver_1).
    Private Function Claim(ByVal last As String, ByVal first As String, ByVal memberId As String, ByVal receiver As String) As Decimal
        Dim no = Threading.Interlocked.Increment(seq)
        Dim id = Function(text As String, values() As Object) Rows(text & " SELECT CONVERT(Int, SCOPE_IDENTITY())", values).Rows(0)(0)
        Dim client = id("INSERT INTO tbl_In_Client (VC_Client_Name, VC_NPI, VC_AX_Client_ID) VALUES (@p0, @p1, 'AXELG')",
            {EligibilityCheckHelper.Cryptography.Encrypt("TEST CLINIC"), EligibilityCheckHelper.Cryptography.Encrypt("1234567893")})
        Dim ins = id("INSERT INTO tbl_Insurance (VC_Insurance_Company_Name, VC_HF_Payer_ID) VALUES ('MEDICARE', '12345')", {})
        Dim patient = id("INSERT INTO tbl_Patient (VC_Last_Name, VC_First_Name, VC_Gender, SDT_DOB, N_Client_IDF, VC_Chart_Number, VC_Subscriber_Relationship, " &
            "B_Is_InActive) VALUES (@p0, @p1, 'F', '1950-02-03', @p2, @p3, 'S', 0)", {last, first, client, "C" & no})
        Rows("INSERT INTO tbl_Claims (PatientID, ClientID, Claim_Number, Insurance_Code_1, Policy_Number, DOS, Date_Created, User_Code, EMC_Receiver_1) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, CURRENT_DATE - INTERVAL 1 DAY, CURRENT_DATE - INTERVAL 1 DAY, 'TESTER', @p5)", patient, client, no, ins, memberId, receiver)
        Return no
    End Function

    Private Const Stored As String = "SELECT r.VC_Status, r.VC_Source, r.B_Is_Error, r.VC_271_Description, t.VC_270, t.VC_Name FROM tbl_271_Response r " &
        "JOIN tbl_Claims c ON c.Claim_Number = r.N_ClaimNumber JOIN tbl_271 t ON t.N_Patient_IDF = c.PatientID WHERE r.N_ClaimNumber = @p0"

    <Fact>
    Public Sub LastCheckIsTheNewestRecordedChecker()
        Dim user = "checker" & Threading.Interlocked.Increment(seq)
        Dim db As New EligibilityCheckHelper.DBHelper(cs)
        db.Insert_LastElgbChckerDet(user)
        Dim r = db.get_LastEligibilityCheckDetails().Tables(0).Rows(0)
        Assert.Equal(user, r("VC_ClaimCreatedBy"))
        Assert.InRange(CDate(r("SDT_CreatedOn")), DateTime.Now.AddMinutes(-2), DateTime.Now.AddMinutes(1))
    End Sub

    ' The page's call: every claim of yesterday goes out by its receiver (RPA: CORE, others: ITS) and
    ' gets its 271 and the status read from it stored.
    <Fact>
    Public Sub CheckEligibilityStoresThe271AndStatusOfEachClaim()
        Dim active = Claim("DOE", "JOHN", "MBR100001", "RPA"), inactive = Claim("POE", "MARY", "MBR100003", "EMDEON"), unknown = Claim("NOBODY", "NEMO", "MBR999999", Nothing)
        Call New EligibilityCheckHelper.EligiblityClaimBucket(cs, "itsuser", "itspass", "itspass", "TESTER").SetEligibilityClaimsBucket("RPA")
        For Each c In {(No:=active, Status:="ACTIVE", Source:="RPA", Desc:=""), (No:=inactive, Status:="INACTIVE", Source:="EMDEON", Desc:=""),
                       (No:=unknown, Status:="ERROR", Source:="", Desc:="Subscriber/Insured Not Found<font color=red> (75)</font>")}
            Dim dt = WaitFor(120, 1, Stored, c.No)
            Assert.Equal(1, dt.Rows.Count)
            Dim r = dt.Rows(0)
            Assert.Equal({c.Status, c.Source, c.Desc}, {r("VC_Status"), r("VC_Source"), If(IsDBNull(r("VC_271_Description")), "", r("VC_271_Description"))})
            Assert.Equal(c.Status = "ERROR", CBool(r("B_Is_Error")))
            Assert.Contains("DTP*291*RD8*" & DateTime.Today.AddDays(-1).ToString("yyyyMMdd") & "-", r("VC_270").ToString())
            Assert.Contains("ST*271*", r("VC_Name").ToString())
        Next
    End Sub

    ' The TriZetto bucket: only the Trizetto claims, whose 270 is built and stored with an empty 271 (nothing is sent).
    <Fact>
    Public Sub TriZettoBucketStoresThe270OfTrizettoClaimsOnly()
        Dim trizetto = Claim("DOE", "JOHN", "MBR100001", "Trizetto"), other = Claim("ROE", "JANE", "MBR100002", "RPA")
        Call New EligibilityCheckHelper.EligiblityClaimBucket(cs, "itsuser", "itspass", "itspass", "TESTER").SetEligibilityClaimsBucketTriZetto()
        Dim dt = Rows(Stored, trizetto)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal({"", "Trizetto", ""}, {dt.Rows(0)("VC_Status"), dt.Rows(0)("VC_Source"), dt.Rows(0)("VC_Name")})
        Assert.Contains("NM1*IL*1*DOE*JOHN****MI*MBR100001~", dt.Rows(0)("VC_270").ToString())
        Assert.Equal(0, Rows(Stored, other).Rows.Count)
    End Sub

    ' Read271 on a 271 saved as the callers save it. (No terminator after IEA: Read271 indexes past
    ' the empty segment a final ~ leaves, an error its callers catch after the parse.)
    Private Function Read(ByVal patientLevels As String) As EligibilityCheckHelper.Emdoen271Response
        Dim x = "ISA*00*          *00*          *ZZ*A*ZZ*B*261215*1200*^*00501*000000001*0*P*:~GS*HB*A*B*20261215*1200*1*X*005010X279A1~" &
            "ST*271*0001*005010X279A1~BHT*0022*11*1*20261215*1200~HL*1**20*1~NM1*PR*2*MEDICARE*****PI*12345~HL*2*1*21*1~" &
            "NM1*1P*2*TEST CLINIC*****XX*1234567893~" & patientLevels & "SE*20*0001~GE*1*1~IEA*1*000000001"
        Dim ins As New EligibilityCheckHelper.Insurance With {.Message = x, .Text270 = "", .PatientID = 1, .EligibleDate = DateTime.Now, .InsuranceName = "MEDICARE"}
        Call New EligibilityCheckHelper.DBHelper(cs).Save271Insurance(1, "TESTER", ins)
        Dim e As New EligibilityCheckHelper.Emdoen271Response With {._insID = 5, ._status = "", ._desc = "", ._otherInsurance = ""}
        Dim c As New EligibilityCheckHelper.EligibilityCheck(cs, "itsuser", "itspass", "itspass")
        GetType(EligibilityCheckHelper.EligibilityCheck).GetMethod("Read271", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {CInt(ins.ID271), "TESTER", e})
        Return e
    End Function

    <Fact>
    Public Sub ActiveBenefitGivesActiveAndThePlanOfItsDescription()
        Dim e = Read("HL*3*2*22*0~NM1*IL*1*DOE*JOHN****MI*M1~EB*1*IND*30*MA*MEDICARE PART A~")
        Assert.Equal({"ACTIVE", "A", "JOHN", "DOE"}, {e._status, e._InsurancePlan, e.Subscriber_FN, e.Subscriber_LN})
        Assert.False(e._IsError)
    End Sub

    ' AAA marks an error described from tbl_AAA_Code, except codes 42 and 80, which mean no response.
    <Fact>
    Public Sub RejectReasonUnableToRespondGivesNoResponse()
        Assert.Equal("NO RESPONSE", Read("HL*3*2*22*0~NM1*IL*1*DOE*JOHN~AAA*N**42*C~")._status)
    End Sub

    ' After a restricted benefit (EB*R) the REF*18 name and the DTP after it describe another payer.
    <Fact>
    Public Sub RestrictedBenefitReadsTheOtherPayer()
        Dim e = Read("HL*3*2*22*0~NM1*IL*1*DOE*JOHN~EB*1*IND*30*MB*PART B~EB*R*IND*30*OT~REF*18*X1*BLUE CROSS~DTP*292*RD8*20260101-20261231~")
        Assert.Equal({"ACTIVE", "BLUE CROSS", "01/01/2026", "12/31/2026"}, {e._status, e._otherInsurance, e._otherInsurance_StartDate, e._otherInsurance_EndDate})
    End Sub
End Class

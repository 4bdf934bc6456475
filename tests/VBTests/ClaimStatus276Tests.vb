''' <summary>
''' J20: the claim status service (001 EDI276Request, Check276, DBHelper) against the SQL Server and
''' clearinghouse stand-ins (scripts/start.sh services), and the 277 rules its parse rests on.
''' </summary>
Public Class ClaimStatus276Tests
    Private ReadOnly cs As String = Configuration.ConfigurationManager.AppSettings("constring")
    Private ReadOnly user As String = Configuration.ConfigurationManager.AppSettings("EmdeonEligibilityId")
    Private ReadOnly pwd As String = Configuration.ConfigurationManager.AppSettings("EmdeonEligibilityPassword")
    Private Shared seq As Long = (DateTime.Now.Ticks \ 10000) Mod 100000000L * 100

    ' A pending claim (tbl_Check276_Claims) of member id / relationship, and the 837 that carried it
    ' (PutFile), whose two lines the clearinghouse's 277 reports: 99213-25 and 85025, D8 dates.
    Private Function PendingClaim(ByVal memberId As String, ByVal last As String, ByVal first As String, ByVal rel As String) As Decimal
        Dim no = Threading.Interlocked.Increment(seq)
        Rows("INSERT INTO tbl_Check276_Claims (ClientID, ClaimNumber, PatientID, InsuranceName, PayerID, ClientName, ClientTaxId, ProviderLastName, " &
             "ProviderFirstName, ProviderNPI, DOB, Gender, RelationShip, SubScriberLastName, SubScriberFirstName, SubscriberPolicyNumber, DependentLastName, " &
             "DependentFirstName, ClaimStatusTrackingNumber, PatientControlNumber, ChargeAmount, MinDos, MaxDos) VALUES (@p0, @p1, @p1, @p2, @p3, @p4, @p5, " &
             "@p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p12, @p13, @p15, @p16, @p17, @p18, @p19)",
             2, no, "MEDICARE", "12345", EligibilityCheckHelper.Cryptography.Encrypt("TEST CLINIC"), "123456789", EligibilityCheckHelper.Cryptography.Encrypt("SMITH"),
             EligibilityCheckHelper.Cryptography.Encrypt("ANNA"), EligibilityCheckHelper.Cryptography.Encrypt("1234567893"), New DateTime(1980, 3, 7), "F", rel,
             last, first, memberId, "T" & no, "P" & no, 150D, New DateTime(2024, 1, 5), New DateTime(2024, 1, 6))
        Dim x12 = "ISA*00*          *00*          *ZZ*SUBMITTERID    *ZZ*EMDEON         *240107*1200*^*00501*000000001*0*T*:~GS*HC*S*E*20240107*1200*1*X*005010X222A1~" &
            "ST*837*0001~HL*1**22*0~CLM*P" & no & "*150***11:B:1*Y*A*Y*Y~LX*1~SV1*HC:99213:25*100*UN*1***1~DTP*472*D8*20240105~LX*2~SV1*HC:85025*50*UN*1***1~" &
            "DTP*472*D8*20240106~SE*9*0001~GE*1*1~IEA*1*000000001~"
        Using w As New Net.WebClient()
            w.Headers("Content-Type") = "text/xml; charset=utf-8"
            Assert.Contains("<ErrorCode>0</ErrorCode>", w.UploadString(Configuration.ConfigurationManager.AppSettings("EmdeonITSUrl"),
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><PutFile xmlns=""https://ITSWebService.emdeon.com/""><sUserID>" & user &
                "</sUserID><sPassword>" & pwd & "</sPassword><sMessageType>MCT</sMessageType><sEncodedPutFile>" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(x12)) &
                "</sEncodedPutFile></PutFile></soap:Body></soap:Envelope>"))
        End Using
        Return no
    End Function

    Private Const Stored As String = "SELECT r.VC_276Request, r.VC_277Response, r.VC_CreatedBy, h.VC_PayerID, h.VC_SubscriberPolicyNumber, c.VC_ClaimStatusCategoryCode, " &
        "c.VC_ClaimStatusCode, c.VC_PatientControlNumber, p.VC_ProcedureCode, p.VC_Modifier1, p.SDT_DateForm, p.SDT_DateTo, p.VC_ClaimStatusCategoryCode AS LineCategory " &
        "FROM tbl_276_Request r JOIN tbl_277Response_Header h ON h.N_276RequestID = r.N_276RequestID JOIN tbl_277Response_Claim c ON c.N_277HeaderIDF = h.N_277HeaderID " &
        "JOIN tbl_277Response_CPT p ON p.N_277ClaimIDF = c.N_277ClaimID WHERE r.N_ClaimNumber = @p0 ORDER BY p.N_277CptID"

    <Fact>
    Public Sub PendingClaimsGetTheir277StoredWithClaimAndServiceLines()
        Dim active = PendingClaim("MBR100001", "DOE", "JOHN", "S"), inactive = PendingClaim("MBR100003", "POE", "MARY", "C")
        Call New EligibilityCheckHelper.EDI276Request(cs, user, pwd, "X12").Get276RequestData()
        For Each c In {(No:=active, Policy:="MBR100001", Category:="A2", Status:="20"), (No:=inactive, Policy:="MBR100003", Category:="F2", Status:="109")}
            Dim dt = WaitFor(60, 2, Stored, c.No)
            Assert.Equal(2, dt.Rows.Count)
            Dim r = dt.Rows(0)
            Assert.Contains("ST*276*", r("VC_276Request").ToString())
            Assert.Contains("REF*EJ*P" & c.No & "~", r("VC_276Request").ToString())
            Assert.Contains("ST*277*", r("VC_277Response").ToString())
            Assert.Equal(user, r("VC_CreatedBy"))
            Assert.Equal({"12345", c.Policy, c.Category, c.Status, "P" & c.No}, {r("VC_PayerID"), r("VC_SubscriberPolicyNumber"), r("VC_ClaimStatusCategoryCode"), r("VC_ClaimStatusCode"), r("VC_PatientControlNumber")})
            Assert.Equal({"99213", "25", c.Category}, {r("VC_ProcedureCode"), r("VC_Modifier1"), r("LineCategory")})
            Assert.Equal(New DateTime(2024, 1, 5), r("SDT_DateForm"))
            Assert.Equal(DBNull.Value, r("SDT_DateTo"))
            Assert.Equal("85025", dt.Rows(1)("VC_ProcedureCode"))
        Next
    End Sub

    ' insert277Response on a 277 of two claims: claim-level STC/REF/DTP come before the first SVC,
    ' line STC and DTP after it; an RD8 line date gives both dates, a D8 one only the first; STC06,
    ' STC08 and STC09 are the adjudication and remittance dates and the EFT number.
    <Fact>
    Public Sub Parse277SplitsClaimAndLineStatusAndDates()
        Dim no = Threading.Interlocked.Increment(seq)
        Dim req As New EligibilityCheckHelper.Emdeon276Response With {._ClaimNumber = no.ToString(), ._ClientId = 2, ._PatientID = no, ._Request276ID = no,
            ._VC277Response = "ISA*00*          *00*          *ZZ*E*ZZ*S*240201*1200*^*00501*000000001*0*T*:~GS*HN*E*S*20240201*1200*1*X*005010X212~ST*277*0001*005010X212~" &
                "BHT*0010*08*1*20240201*1200*DG~HL*1**20*1~NM1*PR*2*ACME*****PI*777~PER*IC**TE*8005551212~HL*2*1*21*1~NM1*41*2*CLINIC*****46*99~HL*3*2*19*1~" &
                "NM1*1P*2*SMITH*****XX*1234567893~HL*4*3*22*0~NM1*IL*1*DOE*JOHN****MI*M1~TRN*2*T1~STC*F1:65*20240201**150*120*20240210**20240215*EFT9~REF*1K*CCN1~" &
                "REF*EJ*PCN1~DTP*472*RD8*20240105-20240106~SVC*HC:99213:25:59*100*80****1~STC*F2:96*20240201~DTP*472*RD8*20240105-20240106~" &
                "SVC*HC:85025*50*40****2~STC*F1:65*20240201~DTP*472*D8*20240106~TRN*2*T2~STC*A1:19*20240201~SE*24*0001~GE*1*1~IEA*1*000000001~"}
        Call New EligibilityCheckHelper.Check276(cs, user, pwd, "X12").insert277Response(req)
        Dim dt = Rows("SELECT h.VC_PayerCommunicationQualifier, h.VC_PayerCommunicationNumber, c.VC_ClaimStatusTrackingNumber, c.VC_ClaimStatusCategoryCode, " &
            "c.VC_ClaimStatusCode, c.N_TotalPaymentAmount, c.SDT_AdjudicationFinalizedDate, c.SDT_RemittanceDate, c.VC_EftCheckNumber, c.VC_PayerClaimControlNumber, " &
            "p.VC_ProcedureCode, p.VC_Modifier2, p.N_LineItemunits, p.SDT_DateTo, p.VC_ClaimStatusCategoryCode AS LineCategory, p.VC_ClaimStatusCode AS LineStatus " &
            "FROM tbl_277Response_Header h JOIN tbl_277Response_Claim c ON c.N_277HeaderIDF = h.N_277HeaderID LEFT JOIN tbl_277Response_CPT p ON p.N_277ClaimIDF = c.N_277ClaimID " &
            "WHERE h.N_ClaimNumber = @p0 ORDER BY c.N_277ClaimID, p.N_277CptID", no)
        Assert.Equal(3, dt.Rows.Count)
        Dim r = dt.Rows(0)
        Assert.Equal({"TE", "8005551212", "T1", "F1", "65", "EFT9", "CCN1"}, {r(0), r(1), r(2), r(3), r(4), r("VC_EftCheckNumber"), r("VC_PayerClaimControlNumber")})
        Assert.Equal(120D, CDec(r("N_TotalPaymentAmount")))
        Assert.Equal({New DateTime(2024, 2, 10), New DateTime(2024, 2, 15)}, {r("SDT_AdjudicationFinalizedDate"), r("SDT_RemittanceDate")})
        Assert.Equal({"99213", "59", "F2", "96", New DateTime(2024, 1, 6)}, {r("VC_ProcedureCode"), r("VC_Modifier2"), r("LineCategory"), r("LineStatus"), r("SDT_DateTo")})
        Assert.Equal({"85025", "F1", DBNull.Value}, {dt.Rows(1)("VC_ProcedureCode"), dt.Rows(1)("LineCategory"), dt.Rows(1)("SDT_DateTo")})
        Assert.Equal(2D, CDec(dt.Rows(1)("N_LineItemunits")))
        Assert.Equal({"T2", "A1", "19", DBNull.Value}, {dt.Rows(2)(2), dt.Rows(2)(3), dt.Rows(2)(4), dt.Rows(2)("VC_ProcedureCode")})
    End Sub

    ' An ITS answer other than ErrorCode 0 (here a wrong password) stores nothing and flags the request.
    <Fact>
    Public Sub RefusedInquiryStoresNothing()
        Dim no = Threading.Interlocked.Increment(seq)
        Dim req As New EligibilityCheckHelper.Emdeon276Response With {._ClaimNumber = no.ToString(), ._ClientId = 2, ._InsuranceName = "MEDICARE", ._PayerID = "12345",
            ._ClientName = "TEST CLINIC", ._ProviderName = "SMITH", ._ProviderNPI = "1234567893", ._RelationShip = "S", ._SubScriberLastName = "DOE",
            ._SubScriberFirstName = "JOHN", ._SubscriberPolicyNumber = "MBR100001", ._ClaimStatusTrackingNumber = "T" & no, ._PatientControlNumber = "P" & no,
            ._ChargeAmount = "150", ._MinDos = "01/05/2024", ._MaxDos = "01/06/2024", ._DOB = "", ._Gender = ""}
        Call New EligibilityCheckHelper.Check276(cs, user, "wrong", "X12").Create276RequestResponse(req)
        For i = 1 To 60
            If req._IsError Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Assert.True(req._IsError)
        Assert.Equal(0, Rows("SELECT N_276RequestID FROM tbl_276_Request WHERE N_ClaimNumber = @p0", no).Rows.Count)
    End Sub
End Class

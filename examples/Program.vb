''' <summary>
''' The README's example: each library job called once through its public call, against the
''' started stand-ins (scripts/start.sh services), printing what came back. Only the rows no call of
''' the project makes are inserted: a client with its provider, a payer and the visits' Medisoft lines;
''' the patients come from the patient services' SavePatient and Demographic's InsertPatient.
''' </summary>
Module Program
    Sub Main()
        ' The "constring" connection string serves both the direct SQL of Rows and the helper
        ' classes that are built with cs below.
        Dim cfg = Configuration.ConfigurationManager.AppSettings, cs = cfg("constring")
        ' One login serves the PutFile of the 837, the 276 run and the eligibility bucket.
        Dim user = cfg("EmdeonEligibilityId"), pwd = cfg("EmdeonEligibilityPassword")
        ' n is the current time in milliseconds (Ticks \ 10000) kept to its last eight digits; for
        ' example, 638400000012345 ms gives 12345. It suffixes codes, so runs made at least a
        ' millisecond apart do not collide, and values repeat after 10^8 ms, about 27.8 hours. enc
        ' encrypts the fields that the client and provider rows keep encrypted.
        Dim n = DateTime.Now.Ticks \ 10000 Mod 100000000L, enc = Function(s As String) ERAReader.DAL.Cryptography.Encrypt(s)
        Dim client As New ERAReader.DAL.DataAccess.tbl_In_Client With {.VC_AX_Client_ID = "AXEX" & n, .VC_Client_Name = enc("SAMPLE CLINIC"),
            .VC_NPI = enc("1234567893"), .VC_Tax_ID = enc("363456789"), .VC_Address_1 = "1 Main St", .VC_City = "Springfield", .VC_State = "IL",
            .VC_Zip_Code = "62701", .B_Is_Deleted = False}
        Dim payer As New ERAReader.DAL.DataAccess.tbl_Insurance With {.VC_Insurance_Company_Name = "MEDICARE", .Emdeon837ID = "12345",
            .VC_Insurance_Company_Code = "MC" & n, .B_Insurance_Is_Deleted = False}
        Using db As New ERAReader.DAL.DataAccess.DBDataContext(ERAReader.DAL.DataAccess.DBDataContext.ConnectionString)
            db.tbl_In_Clients.InsertOnSubmit(client)
            db.tbl_Insurances.InsertOnSubmit(payer)
            ' The first SubmitChanges fills client.N_Client_ID from the identity column; the
            ' provider row needs that id, so it goes in with a second submit.
            db.SubmitChanges()
            ' Medisoft_Code is n, the same value the visits give as Attending_Provider, which ties
            ' both visits to this provider.
            db.tbl_In_Client_Providers.InsertOnSubmit(New ERAReader.DAL.DataAccess.tbl_In_Client_Provider With {.N_Client_IDF = client.N_Client_ID,
                .VC_First_Name = enc("ANNA"), .VC_Last_Name = enc("SMITH"), .VC_Credentials = "MD", .VC_NPI = enc("1987654321"),
                .VC_Tax_ID = enc("364567890"), .VC_Speciality_Taxonomy = "Behavioral Health/Counselor/101Y00000X", .Medisoft_Code = n.ToString()})
            db.SubmitChanges()
        End Using

        Console.WriteLine("== claim status service")
        ' The patients: DOE JOHN, insured as himself (an active member of the clearinghouse stand-in),
        ' and his child TIM; one visit each, submitted as the claim page's Generate Claim does.
        Dim john, tim As Decimal
        Using pat As ERAReader.DAL.Interfaces.IPatient = New ERAReader.DAL.Patient()
            ' SavePatient returns the new patient's id; TIM's SubscriberID points at JOHN, so TIM
            ' is covered as a child under the same policy number.
            john = pat.SavePatient(New ERAReader.BO.Patient With {.ClientID = client.N_Client_ID, .FirstName = "JOHN", .LastName = "DOE", .Gender = "Male",
                .PatientDOB = New DateTime(1950, 2, 3), .Address1 = "12 Oak Ave", .City = "Springfield", .State = "IL", .ZipCode = "62701",
                .InsuranceID = payer.N_Insurance_ID, .InsuranceType = "Primary", .PolicyNum = "MBR100001", .DependantRelationship = "SELF"}, "PAT")
            tim = pat.SavePatient(New ERAReader.BO.Patient With {.ClientID = client.N_Client_ID, .FirstName = "TIM", .LastName = "DOE", .Gender = "Male",
                .PatientDOB = New DateTime(2010, 4, 5), .Address1 = "12 Oak Ave", .City = "Springfield", .State = "IL", .ZipCode = "62701",
                .SubscriberID = john, .SubscriberRelationship = "Child", .InsuranceID = payer.N_Insurance_ID, .InsuranceType = "Primary", .PolicyNum = "MBR100001"}, "PAT")
        End Using
        Using db As New ERAReader.DAL.DataAccess.DBDataContext(ERAReader.DAL.DataAccess.DBDataContext.ConnectionString)
            ' Each tuple is one visit: the patient, the procedure code and the charge.
            For Each visit In {(Patient:=john, Code:="99213", Amount:=100D), (Patient:=tim, Code:="85025", Amount:=50D)}
                db.GetTable(Of ERAReader.DAL.DataAccess.tbl_Transaction)().InsertOnSubmit(New ERAReader.DAL.DataAccess.tbl_Transaction With {
                    .ClientID = client.N_Client_ID, .PatientID = visit.Patient, .Entry_Number = 1, .Date_From = New DateTime(2026, 12, 1),
                    .Date_To = New DateTime(2026, 12, 1), .Procedure_Code = visit.Code, .Units = 1, .Amount = visit.Amount, .Attending_Provider = n, .Diagnosis_Code_1 = "F32.9"})
            Next
            db.SubmitChanges()
        End Using
        Dim info As New ERAReader.BO.ClaimInfo(), claims As New List(Of ERAReader.BO.ClaimInfo), errors As New List(Of ERAReader.BO.ErrorLog)
        ' GetClaimCollection gathers this client's claims and Get837RequestStringTest builds the
        ' 837 text from them, filling info, claims and errors as it goes.
        Dim edi = ERAReader.BL.Claim837Request.Get837RequestStringTest(ERAReader.BL.Claim.GetClaimCollection(DateTime.Now, "", True, client.N_Client_ID), info, claims, errors)
        Dim its As New ERAReader.com.changehealthcare.its.ITSWS With {.Url = cfg("EmdeonITSUrl")}
        Dim sent = its.PutFile(user, pwd, "MCT", Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(edi))).Response
        ' The second comma-separated piece of the PutFile answer is kept as the tracking number.
        info.Emdeon_Tracking_Num = sent.Split(","c)(1) : info.SubmittedBy = "example"
        Dim batch As Decimal
        ' Stores the batch and its claims and hands the new batch id back through batch.
        ERAReader.BL.Claim837Request.Save837RequestDetails(info, claims, errors, batch)
        Console.WriteLine("837 batch {0} of {1} claim(s) sent: {2}", batch, claims.Count, sent)

        ' The service asks about every pending claim: this batch's, and any other submitted claim not asked today.
        Dim pending = New EligibilityCheckHelper.DBHelper(cs).Get276RequestData().Tables(0).Rows.Count, since = DateTime.Now
        ' Call is needed to invoke a method on a New expression written as a statement.
        Call New EligibilityCheckHelper.EDI276Request(cs, user, pwd, "X12").Get276RequestData()
        ' LineCount counts the 277 service lines stored for each answered claim; the inner joins
        ' leave out requests whose 277 is not stored yet.
        Dim stored = "SELECT r.N_ClaimNumber, r.VC_276Request, c.VC_PatientControlNumber, c.VC_ClaimStatusCategoryCode, c.VC_ClaimStatusCode, " &
            "(SELECT COUNT(*) FROM tbl_277Response_CPT p WHERE p.N_277ClaimIDF = c.N_277ClaimID) AS LineCount FROM tbl_276_Request r JOIN tbl_277Response_Header h ON h.N_276RequestID = r.N_276RequestID JOIN tbl_277Response_Claim c ON c.N_277HeaderIDF = h.N_277HeaderID " &
            "WHERE r.SDT_CreatedDateTime >= @p0 ORDER BY r.N_ClaimNumber"
        Dim answered As DataTable = Nothing
        ' Polls at most 60 times, 500 ms apart (about 30 seconds), and stops as soon as as many
        ' answers as pending claims are stored; on timeout it prints whatever has arrived.
        For i = 1 To 60
            answered = Rows(cs, stored, since)
            If answered.Rows.Count >= pending Then Exit For
            Threading.Thread.Sleep(500)
        Next
        For Each r As DataRow In answered.Rows
            Console.WriteLine("claim {0}: 276 {1}{5}  277: {2} {3}:{4}, {6} service line(s)", r(0), r(1), r(2), r(3), r(4), Environment.NewLine, r(5))
        Next

        Console.WriteLine("== TriZetto bucket")
        ' The claim row reuses n as Claim_Number so the query below finds its response; @p4 gives
        ' yesterday for both DOS and Date_Created, and User_Code 'EXAMPLE' equals the user code
        ' passed to the bucket call next.
        Rows(cs, "INSERT INTO tbl_Claims (PatientID, ClientID, Claim_Number, Insurance_Code_1, Policy_Number, DOS, Date_Created, User_Code, EMC_Receiver_1) " &
            "VALUES (@p0, @p1, @p2, @p3, 'MBR100001', @p4, @p4, 'EXAMPLE', 'Trizetto')", john, client.N_Client_ID, n, payer.N_Insurance_ID, DateTime.Today.AddDays(-1))
        Call New EligibilityCheckHelper.EligiblityClaimBucket(cs, user, pwd, pwd, "EXAMPLE").SetEligibilityClaimsBucketTriZetto()
        For Each r As DataRow In Rows(cs, "SELECT VC_Source, VC_Status, B_Is_Error FROM tbl_271_Response WHERE N_ClaimNumber = @p0", n).Rows
            ' The nested Rows call reads the 270 stored for JOHN, the patient of the inserted
            ' claim.
            Console.WriteLine("claim {0}: source {1}, status '{2}', error {3}; 270 stored: {4}", n, r(0), r(1), r(2),
                Rows(cs, "SELECT VC_270 FROM tbl_271 WHERE N_Patient_IDF = @p0", john).Rows(0)(0))
        Next

        Console.WriteLine("== patient demographics")
        Dim d As New ERAReader.Demographic(cs)
        ' The chart number carries n, so each run adds a new chart.
        d.p_N_Client_IDF = client.N_Client_ID : d.p_VC_Chart_Number = "EX" & n : d.p_VC_Type = "Patient" : d.p_VC_First_Name = "ADA"
        d.p_VC_Last_Name = "LOVELACE" : d.p_VC_Gender = "Female" : d.p_SDT_DOB = New DateTime(1980, 1, 15) : d.p_VC_CreatedBy_IDF = "example"
        ' InsertPatient works from the p_ properties set above; the new patient's id is then read
        ' from PAID.
        d.InsertPatient()
        Dim ada = d.PAID, p = d.GetPatientChild("P", "P", ada).Tables(0).Rows(0)
        ' GetException is printed alongside, to show any error text the object holds after the
        ' insert.
        Console.WriteLine("InsertPatient: {0}, read back {1}, {2} chart {3} {4}", ada, p("VC_Last_Name"), p("VC_First_Name"), p("VC_Chart_Number"), d.GetException())

        Console.WriteLine("== insurance data")
        Dim ins As New ERAReader.Insurance(cs)
        ' p_VC_270 is given a complete 271 interchange: one subscriber loop for LOVELACE ADA with
        ' policy "POL" & n, two EB benefit segments and one MSG.
        ins.p_VC_270 = "ISA*00*          *00*          *ZZ*SENDER         *ZZ*RECEIVER       *261215*1200*^*00501*000000001*0*T*:~" &
            "GS*HB*SENDER*RECEIVER*20261215*1200*1*X*005010X279A1~ST*271*0001*005010X279A1~HL*3**22*0~NM1*IL*1*LOVELACE*ADA****MI*POL" & n & "~" &
            "EB*1**30**GOLD PLAN~EB*B**98*HM**27*25~MSG*Office visit copay~SE*7*0001~GE*1*1~IEA*1*000000001~"
        ' Stores that text for the patient ada under the per-run user name "example" & n; the
        ' third argument is the 270 text.
        ins.Insert271(client.N_Client_ID, "example" & n, "ISA*...*270 request~", ada)
        ' INSID, set by Insert271, must be copied to p_N_insurance_ID before Insert271Temp, and
        ' the same per-run user name lets Get271EB find this run's rows.
        ins.p_N_insurance_ID = ins.INSID : ins.p_VC_User_Name = "example" & n
        ins.Insert271Temp()
        For Each r As DataRow In ins.Get271EB("EB", "example" & n, "ALL").Tables(0).Rows
            Console.WriteLine("Get271EB: EB01 {0} ({1}), service {2} ({3}), amount {4}, MSG {5}", r("EB_01"), r("VC_EB_Type"), r("EB_03"), r("VC_Service_Type"), r("EB_07"), r("MSG_01"))
        Next

        Console.WriteLine("== login tokens")
        Dim um As New ERAReader.BL.UserMaster()
        ' SetToken registers "tok" & n for user "example" of this client; IsLogin is then asked
        ' with that token and with another one, and IsTokenActive with that token.
        um.SetToken(client.VC_AX_Client_ID, "example", "tok" & n)
        Console.WriteLine("SetToken, then IsLogin(own token)={0} IsLogin(other token)={1} IsTokenActive={2}", um.IsLogin(client.VC_AX_Client_ID, "example", "tok" & n, True),
            um.IsLogin(client.VC_AX_Client_ID, "example", "other", True), um.IsTokenActive(client.VC_AX_Client_ID, "example", "tok" & n))

        Console.WriteLine("== client lookups")
        ' GetClientById takes the client id as text.
        Dim bl As New ERAReader.BL.Client(), c = bl.GetClientById(client.N_Client_ID.ToString(), 0)
        ' The tax id and NPI lookups are given encrypted text, the form in which the client row
        ' stores them.
        Console.WriteLine("GetClientAXID={0} IsClientCodeExist={1} GetClientById: {2}, NPI {3}, {4}; by tax id: {5}; by NPI: {6}", bl.GetClientAXID(client.N_Client_ID),
            bl.IsClientCodeExist(client.VC_AX_Client_ID), c.ClientName, c.NPI, c.City, bl.GetClientIdFromTaxid(enc("363456789")), bl.GetClientIdNPI(enc("1234567893")))

        Console.WriteLine("== patient services")
        Using pat As ERAReader.DAL.Interfaces.IPatient = New ERAReader.DAL.Patient()
            ' Sets a copay of 15 for ada, the patient Demographic inserted, dated today;
            ' GetCopayBalance reads it back below.
            pat.UpdateCopayBalance(ada, 15, 0, DateTime.Today)
            Dim pa = pat.GetPatient(client.N_Client_ID.ToString(), ada)
            Console.WriteLine("Demographic's patient {0}: {1}, {2} born {3:MM/dd/yyyy}; copay balance {4:0.00}; insurance of TIM: policy {5}", ada, pa.LastName, pa.FirstName,
                pa.PatientDOB, pat.GetCopayBalance(ada).CoPayBalance, pat.GetPatientInsuranceInfo(tim.ToString()).PolicyNum)
        End Using

        Console.WriteLine("== provider, insurance and client-type services")
        Using pr As ERAReader.DAL.Interfaces.IProvider = New ERAReader.DAL.Provider(), i As ERAReader.DAL.Interfaces.IInsurance = New ERAReader.DAL.Insurance(),
                t As ERAReader.DAL.Interfaces.IClientType = New ERAReader.DAL.ClientType()
            ' The provider inserted at the top belongs to this client.
            For Each x In pr.GetAssignedProvider(client.N_Client_ID.ToString())
                Console.WriteLine("provider {0}: {1} {2}", x.ID, x.Name, x.Credentials)
            Next
            ' IsInsuranceCodeExist is asked for the per-run code "MC" & n inserted above.
            Console.WriteLine("insurance code {0} exists: {1}; client is Ixtavio: {2}", payer.VC_Insurance_Company_Code,
                i.IsInsuranceCodeExist(payer.VC_Insurance_Company_Code), t.IsIxtavio(client.N_Client_ID))
        End Using
    End Sub

    Function Rows(ByVal cs As String, ByVal text As String, ParamArray ByVal values() As Object) As DataTable
        Dim dt As New DataTable()
        ' Each value is bound as @p0, @p1 and so on, in order, so callers write their SQL with
        ' those names.
        Using cmd As New Data.SqlClient.SqlCommand(text, New Data.SqlClient.SqlConnection(cs))
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            ' Fill opens and closes the connection itself; for an INSERT it just runs the
            ' statement and leaves the table empty.
            Call New Data.SqlClient.SqlDataAdapter(cmd).Fill(dt)
        End Using
        Return dt
    End Function
End Module

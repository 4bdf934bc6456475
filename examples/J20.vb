''' <summary>
''' J20: the claim status service (001 EDI276Request). Makes two pending claims - a subscriber with
''' active coverage and the dependent of an inactive member (stubs/Clearinghouse/data/members.txt) -
''' and submits the 837 that carried them to the payer (whose 277 reports their service lines), then
''' runs the service. The 276s go out asynchronously, so the example waits for the stored 277s.
''' </summary>
Partial Module Program
    Sub J20()
        Dim cfg = Configuration.ConfigurationManager.AppSettings
        Dim cs = cfg("constring"), user = cfg("EmdeonEligibilityId"), pwd = cfg("EmdeonEligibilityPassword")
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 100000000L * 10, lines = ""
        Dim enc = Function(s As String) EligibilityCheckHelper.Cryptography.Encrypt(s)
        Using cn As New Data.SqlClient.SqlConnection(cs)
            cn.Open()
            Dim sql = Function(text As String)
                          Dim cmd As New Data.SqlClient.SqlCommand(text, cn)
                          cmd.Parameters.AddWithValue("@a", n + 1)
                          cmd.Parameters.AddWithValue("@b", n + 2)
                          Return cmd
                      End Function
            For Each c In {(No:=n + 1, Rel:="S", Last:="DOE", First:="JOHN", Id:="MBR100001", Dep:=""), (No:=n + 2, Rel:="C", Last:="POE", First:="MARY", Id:="MBR100003", Dep:="TIM")}
                Dim v As New Dictionary(Of String, Object) From {{"ClientID", 1}, {"ClaimNumber", c.No}, {"PatientID", c.No},
                    {"InsuranceName", "MEDICARE PART B"}, {"PayerID", "12345"}, {"ClientName", enc("SAMPLE CLINIC")}, {"ClientTaxId", "123456789"},
                    {"ProviderLastName", enc("SMITH")}, {"ProviderFirstName", enc("ANNA")}, {"ProviderCredentilas", "MD"}, {"ProviderNPI", enc("1234567893")},
                    {"DOB", New DateTime(1980, 3, 7)}, {"Gender", "M"}, {"RelationShip", c.Rel}, {"SubScriberLastName", c.Last}, {"SubScriberFirstName", c.First},
                    {"SubscriberPolicyNumber", c.Id}, {"DependentLastName", c.Last}, {"DependentFirstName", c.Dep}, {"ClaimStatusTrackingNumber", "TRN" & c.No},
                    {"PatientControlNumber", "PCN" & c.No}, {"ChargeAmount", 150D}, {"DOS", New DateTime(2024, 1, 5)}, {"MinDos", New DateTime(2024, 1, 5)}, {"MaxDos", New DateTime(2024, 1, 6)}}
                Dim ins = sql("INSERT INTO tbl_Check276_Claims (" & String.Join(", ", v.Keys) & ") VALUES (@" & String.Join(", @", v.Keys) & ")")
                For Each p In v
                    ins.Parameters.AddWithValue("@" & p.Key, p.Value)
                Next
                ins.ExecuteNonQuery()
                lines &= "HL*" & c.No - n & "**22*0~NM1*IL*1*" & c.Last & "*" & c.First & "****MI*" & c.Id & "~CLM*PCN" & c.No & "*150***11:B:1*Y*A*Y*Y~" &
                    "LX*1~SV1*HC:99213:25*100*UN*1***1~DTP*472*D8*20240105~LX*2~SV1*HC:85025*50*UN*1***1~DTP*472*D8*20240106~"
            Next
            Dim x12 = "ISA*00*          *00*          *ZZ*SUBMITTERID    *ZZ*EMDEON         *" & DateTime.Now.ToString("yyMMdd*HHmm") & "*^*00501*000000001*0*T*:~" &
                "GS*HC*SUBMITTERID*EMDEON*" & DateTime.Now.ToString("yyyyMMdd*HHmm") & "*1*X*005010X222A1~ST*837*0001*005010X222A1~" & lines &
                "SE*" & lines.Split("~"c).Length + 1 & "*0001~GE*1*1~IEA*1*000000001~"
            Dim its As New ERAReader.com.changehealthcare.its.ITSWS With {.Url = cfg("EmdeonITSUrl")}
            Console.WriteLine("837 with claims {0} and {1}: {2}", n + 1, n + 2, its.PutFile(user, pwd, "MCT", Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(x12))).Response)

            Dim job As New EligibilityCheckHelper.EDI276Request(cs, user, pwd, "X12")
            job.Get276RequestData()

            Dim stored = sql("SELECT COUNT(*) FROM tbl_276_Request r JOIN tbl_277Response_Header h ON h.N_276RequestID = r.N_276RequestID WHERE r.N_ClaimNumber IN (@a, @b)")
            For i = 1 To 60
                If CInt(stored.ExecuteScalar()) = 2 Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Dim last As Object = Nothing
            Using r = sql("SELECT r.N_ClaimNumber, r.VC_CreatedBy, r.VC_276Request, r.VC_277Response, h.VC_InsuranceName, h.VC_PayerID, h.VC_SubScriberLastName, " &
                    "h.VC_SubscriberPolicyNumber, h.VC_DependentLastName, c.VC_ClaimStatusTrackingNumber, c.VC_PatientControlNumber, c.VC_ClaimStatusCategoryCode, " &
                    "c.VC_ClaimStatusCode, c.N_TotalChargeAmount, p.VC_ProcedureCode, p.VC_Modifier1, p.N_LineItemChargeAmount, p.N_LineItemunits, p.SDT_DateForm, " &
                    "p.SDT_DateTo, p.VC_ClaimStatusCategoryCode, p.VC_ClaimStatusCode FROM tbl_276_Request r " &
                    "LEFT JOIN tbl_277Response_Header h ON h.N_276RequestID = r.N_276RequestID LEFT JOIN tbl_277Response_Claim c ON c.N_277HeaderIDF = h.N_277HeaderID " &
                    "LEFT JOIN tbl_277Response_CPT p ON p.N_277ClaimIDF = c.N_277ClaimID WHERE r.N_ClaimNumber IN (@a, @b) ORDER BY r.N_ClaimNumber, p.N_277CptID").ExecuteReader()
                While r.Read()
                    If Not r(0).Equals(last) Then
                        last = r(0)
                        Console.WriteLine("claim {0}, stored by {1}:{4}  276: {2}{4}  277: {3}", r(0), r(1), r(2), r(3), Environment.NewLine)
                        Console.WriteLine("  header: {0} ({1}), subscriber {2} {3}, dependent {4}; claim {5} ({6}): {7}:{8}, charge {9}", r(4), r(5), r(6), r(7), r(8), r(9), r(10), r(11), r(12), r(13))
                    End If
                    Console.WriteLine("    line {0} {1}: {2} x {3}, {4:MM/dd/yyyy} to {5}, {6}:{7}", r(14), r(15), r(16), r(17), r(18), If(IsDBNull(r(19)), "-", r(19)), r(20), r(21))
                End While
            End Using
        End Using
    End Sub
End Module

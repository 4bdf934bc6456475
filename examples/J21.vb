''' <summary>
''' J21: the TriZetto bucket (001 EligiblityClaimBucket.SetEligibilityClaimsBucketTriZetto). Makes a
''' claim created yesterday whose receiver is Trizetto, runs the bucket and shows the stored 271 and
''' parsed response (the TriZetto path sends nothing, so the 271 is empty and no status is found).
''' </summary>
Partial Module Program
    Sub J21()
        Dim cfg = Configuration.ConfigurationManager.AppSettings
        Dim cs = cfg("constring"), no = DateTime.Now.Ticks \ 10000 Mod 10000000000L + 210000000000L
        Using cn As New Data.SqlClient.SqlConnection(cs)
            cn.Open()
            Dim sql = Function(text As String, values() As Object)
                          Dim cmd As New Data.SqlClient.SqlCommand(text, cn)
                          For i = 0 To values.Length - 1
                              cmd.Parameters.AddWithValue("@p" & i, values(i))
                          Next
                          Return cmd
                      End Function
            Dim id = Function(text As String, values() As Object) sql(text & " SELECT CONVERT(Int, SCOPE_IDENTITY())", values).ExecuteScalar()
            Dim client = id("INSERT INTO tbl_In_Client (VC_Client_Name, VC_NPI, VC_AX_Client_ID) VALUES (@p0, @p1, 'AXJ21')",
                {EligibilityCheckHelper.Cryptography.Encrypt("TRIZETTO CLINIC"), EligibilityCheckHelper.Cryptography.Encrypt("1234567893")})
            Dim ins = id("INSERT INTO tbl_Insurance (VC_Insurance_Company_Name, VC_HF_Payer_ID) VALUES ('UHC', '87726')", {})
            Dim patient = id("INSERT INTO tbl_Patient (VC_First_Name, VC_Last_Name, VC_Gender, SDT_DOB, N_Client_IDF, VC_Chart_Number, " &
                "VC_Subscriber_Relationship, B_Is_InActive) VALUES ('JOHN', 'DOE', 'M', '1950-02-03', @p0, 'J21', 'S', 0)", {client})
            sql("INSERT INTO tbl_Claims (PatientID, ClientID, Claim_Number, Insurance_Code_1, Policy_Number, DOS, Date_Created, User_Code, EMC_Receiver_1) " &
                "VALUES (@p0, @p1, @p2, @p3, 'MBR100001', CURRENT_DATE - INTERVAL 1 DAY, CURRENT_DATE - INTERVAL 1 DAY, 'J21', 'Trizetto')", {patient, client, no, ins}).ExecuteNonQuery()

            Dim bucket As New EligibilityCheckHelper.EligiblityClaimBucket(cs, cfg("EmdeonEligibilityId"), cfg("EmdeonEligibilityPassword"), cfg("EmdeonEligibilityPassword"), "J21")
            bucket.SetEligibilityClaimsBucketTriZetto()

            Using r = sql("SELECT N_ID, VC_UID, VC_270, VC_Name FROM tbl_271 WHERE N_Patient_IDF = @p0", {patient}).ExecuteReader()
                While r.Read()
                    Console.WriteLine("271 #{0} by {1}{4}  270: {2}{4}  271: '{3}'", r(0), r(1), r(2), r(3), Environment.NewLine)
                End While
            End Using
            Using r = sql("SELECT N_ClaimNumber, VC_PatientName, VC_InsuranceName, VC_Source, VC_Status, B_Is_Error, VC_Request_Source FROM tbl_271_Response WHERE N_ClaimNumber = @p0", {no}).ExecuteReader()
                While r.Read()
                    Console.WriteLine("response: claim {0}, {1}, {2}, source {3}, status '{4}', error {5}, stored by {6}", r(0), r(1), r(2), r(3), r(4), r(5), r(6))
                End While
            End Using
        End Using
    End Sub
End Module

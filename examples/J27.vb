''' <summary>
''' J27: provider, insurance and client-type services (DAL Provider, Insurance, ClientType through
''' IProvider, IInsurance, IClientType). Makes an Ixtavio client with a provider, looks the
''' provider up, saves a 271 insurance row and reads it back, and reads the client's type.
''' </summary>
Partial Module Program
    Sub J27()
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 1000000000L, npi = "1" & n.ToString("000000000"), elig = DateTime.Today
        Dim client As New ERAReader.DAL.DataAccess.tbl_In_Client With {.VC_AX_Client_ID = "AXJ27" & n, .VC_Speciality_Taxonomy = "207Q00000X", .VC_Zip_Code = "62701"}
        Dim prov As New ERAReader.DAL.DataAccess.tbl_In_Client_Provider With {.VC_First_Name = "ANNA", .VC_Last_Name = "SMITH" & n, .VC_Code = "AS", .VC_NPI = npi, .VC_Credentials = "MD"}
        Using db As New ERAReader.DAL.DataAccess.DBDataContext(ERAReader.DAL.DataAccess.DBDataContext.ConnectionString)
            db.tbl_In_Clients.InsertOnSubmit(client)
            db.SubmitChanges()
            prov.N_Client_IDF = client.N_Client_ID
            db.tbl_In_Client_Providers.InsertOnSubmit(prov)
            db.tbl_Insurances.InsertOnSubmit(New ERAReader.DAL.DataAccess.tbl_Insurance With {.VC_Insurance_Company_Name = "ACME HEALTH " & n, .VC_Insurance_Company_Code = "AH" & n, .B_Insurance_Is_Deleted = False})
            db.SubmitChanges()
        End Using
        Using cn As New Data.SqlClient.SqlConnection(ERAReader.DAL.DataAccess.DBDataContext.ConnectionString)
            Dim cmd As New Data.SqlClient.SqlCommand("INSERT INTO tbl_Client_Type (N_Client_IDF, VC_Client_Type) VALUES (@c, @t)", cn)
            cmd.Parameters.AddWithValue("@c", client.N_Client_ID)
            cmd.Parameters.AddWithValue("@t", "Ixtavio")
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using

        Using p As ERAReader.DAL.Interfaces.IProvider = New ERAReader.DAL.Provider()
            For Each x In p.GetAssignedProvider(client.N_Client_ID.ToString())
                Console.WriteLine("provider {0}: {1} {2} of {3}", x.ID, x.Name, x.Credentials, x.AX_ClientID)
            Next
            Console.WriteLine("by id: {0}; by NPI {1}: {2}", p.GetProviderById(prov.N_PRO_ID.ToString()).Name, npi, p.GetProviderIdFromNPI(client.N_Client_ID, npi))
        End Using
        Using i As ERAReader.DAL.Interfaces.IInsurance = New ERAReader.DAL.Insurance()
            Dim ins As New ERAReader.BO.Insurance With {.PatientID = n, .EligibleDate = elig, .Text270 = "ISA*00*...~ST*270*0001~", .Message = "Active Coverage", .InsuranceName = "ACME HEALTH " & n}
            i.Save271Insurance(client.N_Client_ID, "example", ins)
            Dim back = i.Get271Insurance(n, elig)
            Console.WriteLine("271 row {0} for patient {1} on {2:MM/dd/yyyy}: {3} / {4}", back.ID271, back.PatientID, back.EligibleDate, back.Message, back.Text270)
            Console.WriteLine("insurance code AH{0} exists: {1}; code XX{0}: {2}", n, i.IsInsuranceCodeExist("AH" & n), i.IsInsuranceCodeExist("XX" & n))
        End Using
        Using t As ERAReader.DAL.Interfaces.IClientType = New ERAReader.DAL.ClientType()
            Dim info = t.GetClientProviderInfo(client.N_Client_ID).Single()
            Console.WriteLine("client {0} is Ixtavio: {1}; client 0: {2}; taxonomy {3}, zip {4}", client.N_Client_ID, t.IsIxtavio(client.N_Client_ID), t.IsIxtavio(0), info.Taxonomy, info.zip)
        End Using
    End Sub
End Module

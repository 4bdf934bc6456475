Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' J22: patient demographics (003 Demographic) for a client of its own: a patient with one
''' insurance row is added, read back, changed, searched for, locked and freed, given an
''' appointment that the healing-hour lookups show, and deleted.
''' </summary>
Partial Module Program
    Sub J22()
        Dim cs = ConfigurationManager.AppSettings("constring")
        Dim client = 700000000 + CInt(DateTime.Now.Ticks Mod 100000000)
        Dim d As New ERAReader.Demographic(cs)
        d.p_N_Client_IDF = client : d.p_VC_Chart_Number = "J22-" & client : d.p_VC_Type = "Patient"
        d.p_VC_First_Name = "Ada" : d.p_VC_Last_Name = "Lovelace" : d.p_VC_Gender = "Female"
        d.p_SDT_DOB = New DateTime(1980, 1, 15) : d.p_VC_City = "Austin" : d.p_VC_CreatedBy_IDF = "j22"
        d.p_XMLSchemaForInsurance = "/Insurance/Row" : d.p_XMLMappingForInsurance = 1
        d.p_XMLDocumentForInsurance = "<Insurance><Row VC_Insurance_Type=""Primary"" VC_Policy_Num=""POL-" & client & """/></Insurance>"
        d.InsertPatient()
        Dim pid = d.PAID
        Dim p = d.GetPatientChild("P", "P", pid).Tables(0).Rows(0)
        Console.WriteLine("InsertPatient: N_Patient_ID={0} read back: {1}, {2} chart {3} city {4}; insurance policy {5}", pid,
            p("VC_Last_Name"), p("VC_First_Name"), p("VC_Chart_Number"), p("VC_City"),
            d.GetPatientChild("I", "IN", pid).Tables(0).Rows(0)("VC_Policy_Num"))

        d.p_N_Patient_ID = pid : d.p_VC_City = "Dallas" : d.p_XMLDocumentForInsurance = ""
        d.UpdatePatient(False)
        Console.WriteLine("UpdatePatient: city now {0}", d.GetPatientChild("P", "P", pid).Tables(0).Rows(0)("VC_City"))

        Dim found = d.GetSearchPatientInfo("S", client, "VC_Last_Name LIKE 'Love%'", "Patient").Tables(0)
        Console.WriteLine("GetSearchPatientInfo: {0} row(s): {1} age {2}", found.Rows.Count, found.Rows(0)("PNAME"), found.Rows(0)("Age"))

        d.UpdateBeforeEditPatient("j22user", pid)
        Dim lk = d.GetEditRecord("E", pid).Tables(0).Rows(0)
        Console.WriteLine("UpdateBeforeEditPatient: locked by '{0}' (B_Is_Edit '{1}')", lk("VC_Session_User"), lk("B_Is_Edit"))
        d.UpdatePatientBeforeASessionStart("j22user")
        lk = d.GetEditRecord("E", pid).Tables(0).Rows(0)
        Console.WriteLine("UpdatePatientBeforeASessionStart: locked by '{0}' (B_Is_Edit '{1}')", lk("VC_Session_User"), lk("B_Is_Edit"))

        Dim day = DateTime.Today.AddDays(1)
        Using con As New SqlConnection(cs)
            con.Open()
            Dim cmd As New SqlCommand("INSERT INTO tbl_Patient_Appointment (N_Patient_IDF, SDT_Patient_App_Date, VC_Patient_App_S_Time, " &
                "VC_Patient_App_E_Time, VC_Patient_App_Reason, VC_Provider_Name, B_App_Is_Deleted) VALUES (@p, @d, '09:30 AM', '10:00 AM', 'Follow-up', 'Dr. Grace', 0)", con)
            cmd.Parameters.AddWithValue("@p", pid)
            cmd.Parameters.AddWithValue("@d", day)
            cmd.ExecuteNonQuery()
        End Using
        Dim hh = d.GetHealingHourInfo("H", client, day).Tables(0)
        Console.WriteLine("GetHealingHourInfo {0:MM/dd/yyyy}: {1} appointment(s), {2} {3} with {4} (count {5})", day, hh.Rows.Count,
            hh.Rows(0)("PNAME"), hh.Rows(0)("APP_TIME_GROUP"), hh.Rows(0)("VC_Provider_Name"),
            d.GetHealingHourInfoCount("C", client, day).Tables(0).Rows(0)("ROW_COUNT"))

        d.DeletePatient()
        Console.WriteLine("DeletePatient: the client's patient list now has {0} row(s) {1}",
            d.GetPatientInfo("L", client).Tables(0).Rows.Count, d.GetException())
    End Sub
End Module

Imports ERAReader

''' <summary>
''' 003's Demographic and Insurance against the SQL Server stand-in (scripts/start.sh
''' services), each test on a client, user or name of its own.
''' </summary>
Public Class DemographicInsuranceTests
    Private ReadOnly cs As String = Configuration.ConfigurationManager.AppSettings("constring")
    ''' <summary>
    ''' The seed is the current millisecond count modulo 100,000,000 added to 600,000,000, because
    ''' Mod binds looser than *. For example, a count ending in 12345678 seeds 612345678. Keys
    ''' therefore stay well inside Integer range.
    ''' </summary>
    Private Shared seq As Long = 600000000L + (DateTime.Now.Ticks \ 10000) Mod 10000000L * 10

    Private Shared Function Key() As Integer
        ' Increment is atomic and returns the new value, so each Key call in this process yields a
        ' distinct number even when tests run in parallel. That number serves as a client id,
        ' chart number, user suffix or name suffix.
        Return CInt(Threading.Interlocked.Increment(seq))
    End Function

    ''' <summary>
    ''' Inserts a patient with only a client, a unique chart number, a last name, a type, a
    ''' relationship and a date of birth, then returns the new PAID. A default rel of Nothing leaves
    ''' the relationship unset.
    ''' </summary>
    Private Function NewPatient(ByVal client As Integer, ByVal last As String, Optional ByVal type As String = "Patient",
                                Optional ByVal rel As String = Nothing) As Integer
        Dim d As New Demographic(cs)
        d.p_N_Client_IDF = client : d.p_VC_Chart_Number = "C" & Key() : d.p_VC_Last_Name = last : d.p_VC_First_Name = "Ann"
        d.p_VC_Type = type : d.p_VC_Subscriber_Relationship = rel : d.p_SDT_DOB = New DateTime(1980, 1, 15)
        d.InsertPatient()
        ' Demographic reports failures through GetException instead of throwing, as the rollback
        ' test shows. The helper therefore checks it explicitly so that a bad insert fails the
        ' calling test here.
        Assert.Null(d.GetException())
        Return d.PAID
    End Function

    ''' <summary>
    ''' Indexing row 0 throws when a query returns no rows, so callers use this only where a row
    ''' must exist.
    ''' </summary>
    Private Function Row(ByVal ds As DataSet) As DataRow
        Return ds.Tables(0).Rows(0)
    End Function

    <Fact>
    Public Sub PatientIsInsertedReadUpdatedAndDeleted()
        Dim client = Key()
        Dim d As New Demographic(cs)
        d.p_N_Client_IDF = client : d.p_VC_Chart_Number = "C" & client : d.p_VC_Last_Name = "Lovelace" : d.p_VC_First_Name = "Ada"
        ' Mapping 1 goes with insurance rows written as attributes, as in the next line. The
        ' update below switches to 2 with rows written as child elements.
        d.p_XMLSchemaForInsurance = "/Ins/Row" : d.p_XMLMappingForInsurance = 1
        d.p_XMLDocumentForInsurance = "<Ins><Row VC_Insurance_Type=""Primary"" VC_Policy_Num=""P1""/></Ins>"
        d.InsertPatient()
        Dim pid = d.PAID
        Assert.Equal("Lovelace", Row(d.GetPatientChild("P", "P", pid))("VC_Last_Name"))
        ' The insurance id is read back so that the update document names the existing row, and
        ' the row is changed in place; the count check below shows that no second row was added.
        Dim insId = Row(d.GetPatientChild("I", "IN", pid))("N_INS_ID")

        ' Setting the patient id points UpdatePatient at the row just inserted.
        d.p_N_Patient_ID = pid : d.p_VC_Last_Name = "King" : d.p_XMLMappingForInsurance = 2
        d.p_XMLDocumentForInsurance = "<Ins><Row><N_INS_ID>" & insId & "</N_INS_ID><VC_Policy_Num>P2</VC_Policy_Num></Row></Ins>"
        d.UpdatePatient(False)
        Assert.Equal("King", Row(d.GetPatientChild("P", "P", pid))("VC_Last_Name"))
        Dim insRows = d.GetPatientChild("I", "IN", pid).Tables(0)
        Assert.Equal(1, insRows.Rows.Count)
        Assert.Equal("P2", insRows.Rows(0)("VC_Policy_Num"))

        d.DeletePatient()
        ' The client came from Key, so after the delete no patient should remain under it.
        Assert.Equal(0, d.GetPatientInfo("L", client).Tables(0).Rows.Count)
        Assert.Null(d.GetException())
    End Sub

    ' Demographic with DAL Patient on the rules of SQL Server's identity and smalldatetime columns: a patient deleted
    ' by the patient services leaves its id unused, so the next patient owns no policy of the old one;
    ' a patient registered by Demographic (created at the minute) is updated by the LINQ services.
    <Fact>
    Public Sub DeletedPatientsIdIsNotReusedAndANewPatientIsUpdatedThroughPatientServices()
        Dim client = Key()
        Dim d As New Demographic(cs)
        d.p_N_Client_IDF = client : d.p_VC_Last_Name = "Old" : d.p_XMLSchemaForInsurance = "/Ins/Row" : d.p_XMLMappingForInsurance = 1
        d.p_XMLDocumentForInsurance = "<Ins><Row VC_Insurance_Type=""Primary"" VC_Policy_Num=""P1""/></Ins>"
        d.InsertPatient()
        Dim old = d.PAID
        ' The delete goes through the DAL service rather than Demographic. The Using block
        ' disposes each IPatient after its calls.
        Using pat As ERAReader.DAL.Interfaces.IPatient = New ERAReader.DAL.Patient()
            Assert.True(pat.Delete(old))
        End Using
        Dim pid = NewPatient(client, "New")
        ' A higher id and an empty insurance list together show that the deleted patient's id and
        ' its policy were not carried over to the new patient.
        Assert.True(pid > old)
        Assert.Equal(0, d.GetPatientChild("I", "IN", pid).Tables(0).Rows.Count)
        Using pat As ERAReader.DAL.Interfaces.IPatient = New ERAReader.DAL.Patient()
            pat.UpdateCopayBalance(pid, 15, 0, DateTime.Today)
            Assert.Equal(15D, pat.GetCopayBalance(pid).CoPayBalance)
        End Using
    End Sub

    <Fact>
    Public Sub FailedInsertIsRolledBackAndReported()
        Dim client = Key()
        Dim d As New Demographic(cs)
        ' The non-numeric value in a numeric field makes the insurance part fail. The assertions
        ' then show that the whole insert was undone: PAID stays 0, the error text starts with
        ' "Error: ", and the client has no patient.
        d.p_N_Client_IDF = client : d.p_VC_Last_Name = "Bad" : d.p_XMLSchemaForInsurance = "/Insurance/Row" : d.p_XMLMappingForInsurance = 1
        d.p_XMLDocumentForInsurance = "<Insurance><Row N_Insurance_IDF=""not a number""/></Insurance>"
        d.InsertPatient()
        Assert.Equal(0, d.PAID)
        Assert.StartsWith("Error: ", d.GetException())
        Assert.Equal(0, d.GetPatientInfo("L", client).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub SubscriberInfoUpdatesTheSubscriberAndLinksTheDependant()
        Dim client = Key()
        ' The dependant carries its own "Spouse" relationship. The check at the end shows that
        ' this value is what GetSubscriberRelationship returns for the pair.
        Dim dep = NewPatient(client, "Dep", rel:="Spouse")
        Dim subId = NewPatient(client, "Sub", "Subscriber")
        Dim d As New Demographic(cs)
        d.UpdateSuscriberInfo(New ObjSubscriberInfo With {.SubID = subId, .SubType = "Subscriber", .SubFN = "Sam", .SubLN = "Sub",
            .SubDOB = New DateTime(1975, 5, 6), .SDT_Modified_ON = DateTime.Today, .ClientID = client, .DependantID = dep})
        Assert.Null(d.GetException())
        Dim s = Row(d.GetUpdatedSubscriber(dep))
        ' N_Patient_ID comes back as Decimal, so the Integer id is converted before comparing.
        Assert.Equal(CDec(subId), s("N_Patient_ID"))
        Assert.Equal("Sam", s("VC_First_Name"))
        Assert.Equal("Spouse", Row(d.GetSubscriberRelationship(dep, subId))("VC_Relationship"))
    End Sub

    <Fact>
    Public Sub SearchFindsByConditionAndMode()
        Dim client = Key()
        ' Two of the three patients share a last name and only one of those is a Subscriber. Mode
        ' "" therefore returns 2 and mode "Subscriber" returns 1 for the same condition.
        NewPatient(client, "Smith")
        NewPatient(client, "Smith", "Subscriber")
        NewPatient(client, "Jones")
        Dim d As New Demographic(cs)
        Assert.Equal(3, d.GetPatientInfo("L", client).Tables(0).Rows.Count)
        Assert.Equal(2, d.GetSearchPatientInfo("S", client, "VC_Last_Name = 'Smith'", "").Tables(0).Rows.Count)
        Assert.Equal(1, d.GetSearchPatientInfo("S", client, "VC_Last_Name = 'Smith'", "Subscriber").Tables(0).Rows.Count)
        Assert.Equal(3, d.GetDashBoardList("D", "P", client).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub EditLockIsHeldByOneUserUntilItsSessionStarts()
        Dim pid = NewPatient(Key(), "Lock")
        Dim a = "ua" & Key(), b = "ub" & Key()
        Dim d As New Demographic(cs)
        ' The first user takes the edit lock. The second call must not take it over until the
        ' first user's session start releases it and B_Is_Edit reads "".
        d.UpdateBeforeEditPatient(a, pid)
        d.UpdateBeforeEditPatient(b, pid)
        Assert.Equal(a, Row(d.GetEditRecord("E", pid))("VC_Session_User"))
        d.UpdatePatientBeforeASessionStart(a)
        Assert.Equal("", Row(d.GetEditRecord("E", pid))("B_Is_Edit"))
        d.UpdateBeforeEditPatient(b, pid)
        Assert.Equal(b, Row(d.GetEditRecord("E", pid))("VC_Session_User"))

        d.InsertSystemSessionIDs("sid-" & b, b)
        Assert.Equal("sid-" & b, Row(d.GetSystemSessionIDs("S", b))("VC_Session_ID"))
        d.DeleteSystemSessionIDs(b)
        Assert.Equal(0, d.GetSystemSessionIDs("S", b).Tables(0).Rows.Count)
        Assert.Null(d.GetException())
    End Sub

    <Fact>
    Public Sub HealingHourShowsTheDaysAppointments()
        Dim client = Key()
        Dim pid = NewPatient(client, "Heal")
        Dim day = New DateTime(2030, 3, 14)
        For Each at In {day, day.AddDays(-7)}
            ' Rows is the TestDb helper. It inserts one appointment on the day and one a week
            ' earlier, both starting at 09:30 AM.
            Rows("INSERT INTO tbl_Patient_Appointment (N_Patient_IDF, SDT_Patient_App_Date, VC_Patient_App_S_Time, VC_Patient_App_E_Time, " &
                 "VC_Provider_Name) VALUES (@p0, @p1, @p2, '10:00 AM', 'Dr. Grace')", pid, at, "09:30 AM")
        Next
        Dim d As New Demographic(cs)
        Dim hh = Row(d.GetHealingHourInfo("H", client, day))
        ' STIME joins the appointment date with its start time: 14 March plus 9.5 hours is 09:30
        ' that day.
        Assert.Equal(day.AddHours(9.5), hh("STIME"))
        Assert.Equal(1, Row(d.GetHealingHourInfoCount("C", client, day))("ROW_COUNT"))
        Assert.Equal(1, d.GetPatientAppointmentInfo("A", client, day, "VC_Provider_Name = 'Dr. Grace'").Tables(0).Rows.Count)
        Assert.Equal(0, d.GetPatientAppointmentInfo("A", client, day, "VC_Provider_Name = 'Dr. Who'").Tables(0).Rows.Count)
        Dim detail = Row(d.GetPatientAppointmentDetailInfo("D", pid))
        ' TOTALAPP counts both appointments and comes back as text. PREVAPPDATE is the earlier
        ' one, 7 March, formatted as MM/dd/yyyy.
        Assert.Equal("2", detail("TOTALAPP"))
        Assert.Equal("03/07/2030", detail("PREVAPPDATE"))
        ' One row per calendar day from 1 to 31 March, whatever the appointments.
        Assert.Equal(31, d.GetMonthlyAppDate("M", New DateTime(2030, 3, 1), New DateTime(2030, 3, 31)).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub A271IsStagedAndReadBack()
        Dim user = "u271-" & Key(), pid = Key()
        Dim ins As New Insurance(cs)
        ' The 271 holds a subscriber level (HL 22) and a dependant level (HL 23), each with its
        ' own REF*SY. It then has two EB segments, a MSG and an LS/LE loop, which the Get271
        ' queries below read back separately.
        ins.p_VC_270 = "ST*271*0001~HL*3**22*1~NM1*IL*1*DOE*JOHN****MI*M1~REF*SY*111~HL*4*3*23*0~NM1*03*1*DOE*JANE~REF*SY*222~" &
            "EB*1**30**Gold~EB*B**98*HM**27*25~MSG*Copay~LS*2120~NM1*P3*1*HOPPER~LE*2120~SE*13*0001~"
        ins.Insert271(1, user, "270", pid)
        Dim id = ins.INSID
        Assert.Equal(CDec(id), Row(ins.GetPatient271("P", pid))("N_ID"))
        ins.p_N_insurance_ID = id : ins.p_VC_User_Name = user
        ins.Insert271Temp()
        Dim eb = ins.Get271EB("EB", user, "ALL").Tables(0)
        ' The two EB segments become two rows. EB01 value 1 reads as "Active Coverage", and the
        ' service type 98 row carries the amount 25, the following MSG text and its service type
        ' description.
        Assert.Equal(2, eb.Rows.Count)
        Assert.Equal("Active Coverage", eb.Rows(0)("VC_EB_Type"))
        Dim copay = Row(ins.Get271EB("EB", user, "98"))
        Assert.Equal(25D, CDec(copay("EB_07")))
        Assert.Equal("Copay", copay("MSG_01"))
        Assert.Equal("Professional (Physician) Visit - Office", copay("VC_Service_Type"))
        Assert.Equal("HM", Row(ins.Get271EB01("EB", user, "B"))("EB_04"))
        Assert.Equal("REF*SY*111", Row(ins.Get271subREF("R", user))("VC_Value"))
        Assert.Equal("REF*SY*222", Row(ins.Get271DeptREF("R", user))("VC_Value"))
        Assert.Equal("NM1*P3*1*HOPPER", Row(ins.Get271LS("L", user))("VC_Value"))
        Assert.Equal("Subscriber/Insured Not Found", Row(ins.GetAAACode("A", "75"))("VC_AAA_DESC"))
        ' Staged rows are kept per user name. The user is unique from Key, so clearing them cannot
        ' touch other tests' rows.
        ins.Delete271Temp(user)
        Assert.Equal(0, ins.Get271LS("L", user).Tables(0).Rows.Count)
        Assert.Null(ins.GetException())
    End Sub

    <Fact>
    Public Sub HospitalIsAddedChangedListedAndDeleted()
        Dim name = "Hosp " & Key()
        Dim h As New Insurance(cs)
        h.p_VC_Company_Name = name : h.p_VC_Insurance_Service_Code = "1234567893"
        h.InsertHospital()
        Dim hid = h.INSID
        ' The lambda queries again on each call, so the same check counts the hospital before and
        ' after the delete.
        Dim listed = Function() h.GetHospitalList("H").Tables(0).Select("VC_Name = '" & name & "'").Length
        Assert.Equal(1, listed())
        h.p_N_insurance_ID = hid : h.p_VC_Insurance_City = "Austin"
        h.UpdateHospital()
        Dim r = Row(h.GetHospitalData("H", hid))
        Assert.Equal("Austin", r("VC_City"))
        ' The service code given at insert is stored as the NPI, and updating only the city leaves
        ' it unchanged.
        Assert.Equal("1234567893", r("VC_NPI"))
        h.DeleteHospital()
        Assert.Equal(0, listed())
        Assert.Null(h.GetException())
    End Sub

    <Fact>
    Public Sub InsuranceCompanyIsAddedListedChangedAndDeleted()
        Dim name = "Ins " & Key()
        Dim c As New Insurance(cs)
        c.p_VC_Company_Name = name : c.p_VC_insurance_Payer_Id = "P1" : c.p_XMLSchemaForLocation = "/L/R" : c.p_XMLMappingForLocation = 1
        c.p_XMLDocumentForLocation = "<L><R VC_Insurance_Address1=""1 Main St""/></L>"
        c.InsertInsurance()
        Dim iid = c.INSID
        ' The fragment begins with AND so that it extends the list query's own conditions. The
        ' prefix LIKE still matches after the rename to name & " New", so the final check sees the
        ' deletion and not the rename.
        Dim where = " AND i.VC_Insurance_Company_Name LIKE '" & name & "%'"
        Assert.Equal(1, c.GetInsuranceList(0, "I", "L", "A", 10, 1, where, "").Tables(0).Rows.Count)
        ' Mode "C" returns the matching count in TOTAL_REC instead of the rows.
        Assert.Equal(1, Row(c.GetInsuranceList(0, "I", "C", "A", 10, 1, where, ""))("TOTAL_REC"))
        Assert.Equal("1 Main St", Row(c.GetInsuranceLocationListInfo("L", iid))("VC_Insurance_Address1"))

        ' An empty location document on update leaves the existing location in place, as the child
        ' count of 1 below shows.
        c.p_N_insurance_ID = iid : c.p_VC_Company_Name = name & " New" : c.p_VC_insurance_Payer_Id = "P2" : c.p_XMLDocumentForLocation = ""
        c.UpdateInsurance()
        Dim r = Row(c.GetInsuranceChild("I", "I", iid))
        Assert.Equal(name & " New", r("VC_Insurance_Company_Name"))
        Assert.Equal("P2", r("VC_insurance_Payer_Id"))
        Assert.Equal(1, c.GetInsuranceChild("L", "L", iid).Tables(0).Rows.Count)

        c.DeleteInsurance()
        Assert.Equal(0, c.GetInsuranceList(0, "I", "L", "A", 10, 1, where, "").Tables(0).Rows.Count)
        Assert.Null(c.GetException())
    End Sub
End Class

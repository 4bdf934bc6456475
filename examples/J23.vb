Imports System.Configuration

''' <summary>
''' J23: insurance data (003 Insurance): a 271 is stored, staged and read back through the EB and
''' loop lookups; a hospital and an insurance company are added, listed, read, changed and deleted.
''' </summary>
Partial Module Program
    Sub J23()
        Dim cs = ConfigurationManager.AppSettings("constring")
        Dim tag = DateTime.Now.ToString("yyMMddHHmmssfff")
        Dim user = "j23-" & tag
        Dim ins As New ERAReader.Insurance(cs)
        ins.p_VC_270 = "ISA*00*          *00*          *ZZ*SENDER         *ZZ*RECEIVER       *261215*1200*^*00501*000000001*0*T*:~" &
            "GS*HB*SENDER*RECEIVER*20261215*1200*1*X*005010X279A1~ST*271*0001*005010X279A1~HL*3**22*0~" &
            "NM1*IL*1*LOVELACE*ADA****MI*POL" & tag & "~REF*SY*123456789~EB*1**30**Gold Plan~DTP*291*D8*20260101~" &
            "EB*B**98*HM**27*25~MSG*Office visit copay~LS*2120~NM1*P3*1*HOPPER*GRACE****XX*1111111111~LE*2120~SE*12*0001~GE*1*1~IEA*1*000000001~"
        ins.Insert271(1, user, "ISA*...*270 request~", 0)
        Dim id = ins.INSID
        ins.p_N_insurance_ID = id : ins.p_VC_User_Name = user
        ins.Insert271Temp()
        Console.WriteLine("Insert271: N_ID={0}, stored 271 starts '{1}' {2}", id,
            CStr(ins.Get271("R", id).Tables(0).Rows(0)("VC_Name")).Substring(0, 3), ins.GetException())
        For Each r As DataRow In ins.Get271EB("EB", user, "ALL").Tables(0).Rows
            Console.WriteLine("  Get271EB: EB01 {0} ({1}), service {2} ({3}), insurance type {4}, amount {5}, DTP {6}, MSG {7}",
                r("EB_01"), r("VC_EB_Type"), r("EB_03"), r("VC_Service_Type"), r("EB_04"), r("EB_07"), r("DTP_03"), r("MSG_01"))
        Next
        Console.WriteLine("  Get271subREF: {0}; Get271LS: {1}; GetInsuranceType(HM): {2}",
            ins.Get271subREF("R", user).Tables(0).Rows(0)("VC_Value"), ins.Get271LS("L", user).Tables(0).Rows(0)("VC_Value"),
            ins.GetInsuranceType("T", "HM").Tables(0).Rows(0)("VC_Ins_Type"))
        ins.Delete271Temp(user)

        Dim h As New ERAReader.Insurance(cs)
        h.p_VC_Company_Name = "J23 Hospital " & tag : h.p_VC_Insurance_City = "Austin" : h.p_VC_Insurance_Service_Code = "1234567893"
        h.InsertHospital()
        Dim hid = h.INSID
        Dim inList = Function() h.GetHospitalList("H").Tables(0).Select("N_HS_ID = " & hid).Length
        Console.WriteLine("InsertHospital: N_HS_ID={0}, in list {1}, NPI read back {2}", hid, inList(),
            h.GetHospitalData("H", hid).Tables(0).Rows(0)("VC_NPI"))
        h.p_N_insurance_ID = hid
        h.DeleteHospital()
        Console.WriteLine("DeleteHospital: in list {0}", inList())

        Dim c As New ERAReader.Insurance(cs)
        c.p_VC_Company_Name = "J23 Health " & tag : c.p_VC_insurance_Payer_Id = "P" & tag : c.p_VC_Insurance_City = "Dallas"
        c.p_XMLSchemaForLocation = "/Locations/Location" : c.p_XMLMappingForLocation = 1
        c.p_XMLDocumentForLocation = "<Locations><Location VC_Insurance_Address1=""1 Main St"" VC_Insurance_City=""Dallas""/></Locations>"
        c.InsertInsurance()
        Dim iid = c.INSID
        Dim listed = Function() c.GetInsuranceList(0, "I", "L", "A", 10, 1, " AND i.VC_Insurance_Company_Name = 'J23 Health " & tag & "'", "").Tables(0).Rows.Count
        Console.WriteLine("InsertInsurance: N_Insurance_ID={0}, listed {1}, payer id {2}, location {3}", iid, listed(),
            c.GetInsuranceChild("I", "I", iid).Tables(0).Rows(0)("VC_insurance_Payer_Id"),
            c.GetInsuranceLocationListInfo("L", iid).Tables(0).Rows(0)("VC_Insurance_Address1"))
        c.p_N_insurance_ID = iid
        c.DeleteInsurance()
        Console.WriteLine("DeleteInsurance: listed {0} {1}", listed(), c.GetException())
    End Sub
End Module

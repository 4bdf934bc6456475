''' <summary>
''' J26: patient services (DAL Patient through IPatient). Makes a client and an insurance, saves a
''' subscriber with that insurance, a check, a card, a copay and an emergency contact, reads each
''' back, searches by name and by address, and shows the account status of two claims.
''' </summary>
Partial Module Program
    Sub J26()
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 1000000000L, last = "DOE" & n, dob = New DateTime(1980, 3, 14)
        Dim client As ERAReader.DAL.DataAccess.tbl_In_Client, ins As ERAReader.DAL.DataAccess.tbl_Insurance
        Using db As New ERAReader.DAL.DataAccess.DBDataContext(ERAReader.DAL.DataAccess.DBDataContext.ConnectionString)
            client = New ERAReader.DAL.DataAccess.tbl_In_Client With {.VC_AX_Client_ID = "AXJ26" & n}
            ins = New ERAReader.DAL.DataAccess.tbl_Insurance With {.VC_Insurance_Company_Name = "ACME HEALTH " & n, .VC_Insurance_Company_Code = "AH" & n, .B_Insurance_Is_Deleted = False}
            db.tbl_In_Clients.InsertOnSubmit(client)
            db.tbl_Insurances.InsertOnSubmit(ins)
            db.SubmitChanges()
        End Using
        Dim id As Decimal
        Using pat As ERAReader.DAL.Interfaces.IPatient = New ERAReader.DAL.Patient()
            id = pat.SavePatient(New ERAReader.BO.Patient With {.ClientID = client.N_Client_ID, .ChartNumber = "C" & n, .FirstName = "JANE", .LastName = last,
                .PatientDOB = dob, .Gender = "F", .Address1 = "1 MAIN ST", .City = "SPRINGFIELD", .State = "IL", .Phone1 = "2175550100",
                .InsuranceID = ins.N_Insurance_ID, .InsuranceType = "Primary", .PolicyNum = "POL" & n}, "SUBINS")
            pat.SaveCheck(New ERAReader.BO.PatientCheckDetail With {.PatientID = id, .NameOnCheck = "JANE " & last, .CheckNumber = 1001, .IssueBank = "FIRST BANK", .CheckDate = DateTime.Today, .Amount = 40})
            pat.SaveCreditCard(New ERAReader.BO.PatientCreditCardDetail With {.PatientID = id, .NameOnCard = "JANE " & last, .CC_Number = 4111111111111111D, .CardCategory = "VISA", .ExpiryMonth = 12, .ExpiryYear = 2030})
            pat.UpdateCopayBalance(id, 15, 0, DateTime.Today)
            pat.UpdateVisitCoPay(id, 25)
            pat.SavePatientEmergencyContact(id, New ERAReader.BO.PatientEmergencyContact With {.FirstName = "JOHN", .LastName = last, .Phone = "2175550111"})
            pat.InsertUpdate_PatientAccount(New ERAReader.BO.Appointment With {.ClientID = client.N_Client_ID, .PatientID = id, .AppointmentID = n, .CoPayRequired = 20, .CoPayPaid = 20, .PatientPaid = 30, .StartDateTime = DateTime.Today, .CreatedBy = "example"})
        End Using
        Using db As New ERAReader.DAL.DataAccess.DBDataContext(ERAReader.DAL.DataAccess.DBDataContext.ConnectionString)
            db.tbl_Claims.InsertOnSubmit(New ERAReader.DAL.DataAccess.tbl_Claim With {.ClientID = client.N_Client_ID, .PatientID = id, .Claim_Number = n, .AppointmentID = n, .Amount = 120, .DOS = DateTime.Today, .N_Status_ID = 3})
            db.tbl_Claims.InsertOnSubmit(New ERAReader.DAL.DataAccess.tbl_Claim With {.ClientID = client.N_Client_ID, .PatientID = id, .Claim_Number = n + 1, .Amount = 80, .DOS = DateTime.Today.AddDays(-7), .N_Status_ID = 2})
            db.SubmitChanges()
        End Using
        Using pat As ERAReader.DAL.Interfaces.IPatient = New ERAReader.DAL.Patient()
            Dim p = pat.GetPatient(client.N_Client_ID.ToString(), id)
            Console.WriteLine("patient {0}: {1}, {2} born {3:MM/dd/yyyy} chart {4}, {5}", id, p.LastName, p.FirstName, p.PatientDOB, p.ChartNumber, p.Address1)
            Dim i = pat.GetPatientInsuranceInfo(id.ToString())
            Console.WriteLine("insurance: {0} {1} policy {2} ({3})", i.InsuranceID, i.InsuranceType, i.PolicyNum, i.SubscriberRelationship)
            Dim chk = pat.GetCheckDetail(id), card = pat.GetCreditCard(id)
            Console.WriteLine("check {0} of {1:0.00} from {2}; card {3} {4} expires {5}/{6}", chk.CheckNumber, chk.Amount, chk.IssueBank, card.CardCategory, card.CC_Number, card.ExpiryMonth, card.ExpiryYear)
            Dim visit = pat.GetVisitCoPay(id)
            Console.WriteLine("copay balance {0:0.00}; visit copay {1:0.00} on {2} policy {3}", pat.GetCopayBalance(id).CoPayBalance, visit.VisitCoPay, visit.InsuranceName, visit.PolicyNumber)
            For Each c In pat.GetPatientEmergencyContacts(id)
                Console.WriteLine("emergency contact {0} {1}: {2} ({3})", c.FirstName, c.LastName, c.Phone, c.PhoneType)
            Next
            Console.WriteLine("by name: {0}; by address: {1}; at another address: {2}",
                String.Join(",", pat.GetPatientInformationByName(client.N_Client_ID, last, "JANE", dob).Select(Function(x) x.ID)),
                String.Join(",", pat.GetPatientInformationByAddress(client.N_Client_ID, last, "JANE", dob, "1 MAIN ST").Select(Function(x) x.ID)),
                pat.GetPatientInformationByAddress(client.N_Client_ID, last, "JANE", dob, "2 OAK AVE").Count)
            Dim st = pat.GetPatientAccountStatus(client.N_Client_ID, id, 1, 10)
            Console.WriteLine("account balance {0:0.00}; {1} claims, charges {2:0.00}, payments {3:0.00}, balance {4:0.00}, completed {5}, billed {6}",
                pat.GetPatientAccountBalance(client.N_Client_ID, CInt(id), DateTime.Today), st.TotalRows, st.totalCharges, st.totalPayments, st.totalPateintBalance, st.claimsCompleteCount, st.billedInsuranceCount)
            For Each t In st
                Console.WriteLine("  claim {0} of {1:MM/dd/yyyy}: charge {2:0.00} paid {3:0.00} balance {4:0.00} status {5}", t.claimID, t.dos, t.charge, t.payments, t.patientBalance, t.status)
            Next
        End Using
    End Sub
End Module

/*
 * Turns the text of a segregated 835 into RemittanceAdvice objects and hands each one to the DAL
 * for saving. SaveRemittanceAdviceDetails calls ReadRemittanceAdvice, stamps each advice with the
 * clearing house and login, and then calls SaveinToDB through one DAL instance that is disposed
 * after the loop. ReadRemittanceAdvice walks the segments once. It keeps the current advice, claim
 * and service line, plus a loop marker that decides which object a shared segment such as REF, DTM
 * or N3 writes to. The helpers El, Part, Amount and Date convert raw elements into null, strings,
 * decimals and dates. SaveRemittanceAdviceDetails reports failures only through Errormsg and never
 * throws.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using ERAReader.BO;
using ERAReader.DAL.Interfaces;

namespace ERAReader.BL
{
    /// <summary>
    /// Reads a segregated 835 (X12 5010 claim payment/advice) into the remittance advice model and
    /// saves it through the DAL. A failure is left in Errormsg; the caller clears it before each call.
    /// </summary>
    public class ERAReader
    {
        /// <summary>
        /// Only failure paths assign this; a successful call leaves any earlier message in place.
        /// </summary>
        public string Errormsg { get; set; }

        public ERAReader()
        {
            Errormsg = "";
        }

        #region SaveRemittanceAdviceDetails
        /// <summary>
        /// Parses every ST*835..SE in the text and saves each advice for the segregated response id.
        /// </summary>
        public void SaveRemittanceAdviceDetails(string strERA, decimal dSegId, string strCHouse, string strLoginId)
        {
            // The DAL construction and every save sit inside this try, so a parse exception such
            // as a bad amount, or a database error, becomes Errormsg instead of propagating.
            try
            {
                // The whole text is parsed before any save, so a FormatException raised while
                // reading means nothing from this text is saved.
                List<RemittanceAdvice> lstERA = ReadRemittanceAdvice(strERA);
                if (lstERA.Count == 0)
                {
                    // An empty result, meaning no ST*835 or only other transaction sets, is
                    // reported as an error instead of silently succeeding.
                    Errormsg = "ERROR READING ERA(n_seg_id=" + dSegId.ToString() + ") : no 835 transaction found";
                    return;
                }
                using (IERAReader objERADAL = new DAL.ERAReader())
                {
                    foreach (RemittanceAdvice objERA in lstERA)
                    {
                        objERA.CHouse = strCHouse;
                        objERA.UserID = strLoginId;
                        // Saves run one after another; if one throws, the earlier SaveinToDB calls
                        // have already run, the later ones are skipped, and the message names only
                        // dSegId.
                        objERADAL.SaveinToDB(objERA, dSegId);
                    }
                }
            }
            catch (Exception ex)
            {
                Errormsg = "ERROR READING ERA(n_seg_id=" + dSegId.ToString() + ") : " + ex.Message;
            }
        }
        #endregion

        #region ReadRemittanceAdvice
        /// <summary>
        /// Splits the 835 text into remittance advices. A segregated response holds ST..SE only,
        /// with '~', '*' and ':' as separators.
        /// </summary>
        public List<RemittanceAdvice> ReadRemittanceAdvice(string strERA)
        {
            List<RemittanceAdvice> lstERA = new List<RemittanceAdvice>();
            // A null strERA throws here, and SaveRemittanceAdviceDetails turns that into Errormsg.
            string text = strERA.TrimStart();
            // The separators are fixed; text that uses other delimiters produces no "ST" segment,
            // so the result is empty.
            char elementSep = '*', componentSep = ':', segmentTerm = '~';

            // claim and service are null outside a CLP or SVC loop; NM1 and SVC check claim for
            // null before using it.
            RemittanceAdvice era = null;
            ClaimPaymentInformation claim = null;
            ServicePaymentInformation service = null;
            // loop: "" header, "PR" payer, "PE" payee, "LX", "CLP" claim, "SVC" service line, "PLB"
            string loop = "";
            // Splitting on '~' leaves a trailing empty segment, and an empty e[0] matches no case,
            // so it falls through harmlessly.
            foreach (string segment in text.Split(segmentTerm))
            {
                // Trim removes line breaks written around segment terminators before the segment
                // is split into elements.
                string[] e = segment.Trim().Split(elementSep);
                // An ST01 other than 835 sets era to null, so every segment up to the next ST is
                // skipped, and each ST resets claim, service and loop so that nothing carries over
                // between sets.
                if (e[0] == "ST")
                {
                    era = El(e, 1) == "835" ? new RemittanceAdvice() : null;
                    if (era != null)
                    {
                        era.PayerInformation = new PayerInformation();
                        era.PayeeInformation = new PayeeInformation();
                        era.ClaimPayment = new List<ClaimPaymentInformation>();
                        era.ProviderAdjustments = new List<ProviderAdjustment>();
                        // The advice is added as soon as its ST is seen, so a set with no SE still
                        // appears, holding whatever was read.
                        lstERA.Add(era);
                    }
                    claim = null;
                    service = null;
                    loop = "";
                    continue;
                }
                // Segments before the first ST, after an SE, or inside a non-835 set are dropped
                // here.
                if (era == null)
                {
                    continue;
                }

                // Only N1, LX, CLP, SVC and PLB move the loop marker. REF, DTM, AMT, PER, N3 and
                // N4 read it to choose their target, so a claim-level REF*1L that comes after an
                // SVC matches nothing and is ignored.
                switch (e[0])
                {
                    // Elements are read by position, and missing ones become null through El;
                    // BPR10 is stored as Payers_Tin.
                    case "BPR":
                        era.Financial_Handling_Code = El(e, 1);
                        era.Payment_Amount = Amount(El(e, 2));
                        era.Credit_Debit_Flag = El(e, 3);
                        era.Payment_Method_Code = El(e, 4);
                        era.Payer_Bank_ABA_Routing_Number = El(e, 7);
                        era.Payer_Account_Number = El(e, 9);
                        era.Payers_Tin = El(e, 10);
                        era.Payee_Bank_ABA_Routing_Number = El(e, 13);
                        era.Payee_Account_Number = El(e, 15);
                        era.Payment_Effective_Date = Date(El(e, 16));
                        break;
                    case "TRN":
                        era.EFT_Check_Reference_Number = El(e, 2);
                        era.PayerId = El(e, 3);
                        break;
                    case "N1":
                        // N1 sets the loop to its own qualifier, so after N1*PR the following N3,
                        // N4, REF and PER fill the payer, and after N1*PE they fill the payee; any
                        // other qualifier makes those segments match nothing.
                        loop = El(e, 1);
                        if (loop == "PR")
                        {
                            era.PayerInformation.Name = El(e, 2);
                            // The plan id is kept only with qualifier XV; the payee keeps an NPI
                            // only with XX and a tax id only with FI.
                            if (El(e, 3) == "XV") era.PayerInformation.Medicaid_Service_PlanID = El(e, 4);
                        }
                        else if (loop == "PE")
                        {
                            era.PayeeInformation.Name = El(e, 2);
                            if (El(e, 3) == "XX") era.PayeeInformation.NPI = El(e, 4);
                            if (El(e, 3) == "FI") era.PayeeInformation.TaxId = El(e, 4);
                        }
                        break;
                    case "N3":
                        if (loop == "PR") { era.PayerInformation.Address1 = El(e, 1); era.PayerInformation.Address2 = El(e, 2); }
                        if (loop == "PE") { era.PayeeInformation.Address1 = El(e, 1); era.PayeeInformation.Address2 = El(e, 2); }
                        break;
                    case "N4":
                        if (loop == "PR") { era.PayerInformation.City = El(e, 1); era.PayerInformation.State = El(e, 2); era.PayerInformation.ZipCode = El(e, 3); }
                        if (loop == "PE") { era.PayeeInformation.City = El(e, 1); era.PayeeInformation.State = El(e, 2); era.PayeeInformation.ZipCode = El(e, 3); }
                        break;
                    case "REF":
                        // Header REFs count only while loop is still empty, that is, before the
                        // first N1.
                        if (loop == "" && El(e, 1) == "EV") era.Receiver_Identification = El(e, 2);
                        if (loop == "" && El(e, 1) == "F2") era.Version_Number = El(e, 2);
                        // Only the first payer REF is kept, whatever its qualifier, because later
                        // ones find Additional_Payer_Id already set.
                        if (loop == "PR" && era.PayerInformation.Additional_Payer_Id == null) era.PayerInformation.Additional_Payer_Id = El(e, 2);
                        // A REF*TJ in the payee loop overwrites a tax id taken from N1*PE with FI.
                        if (loop == "PE" && El(e, 1) == "TJ") era.PayeeInformation.TaxId = El(e, 2);
                        // claim cannot be null here, because loop becomes "CLP" only in the case
                        // that creates a claim; the same holds for service and "SVC".
                        if (loop == "CLP" && El(e, 1) == "1L") claim.Patient_Group_Number = El(e, 2);
                        if (loop == "CLP" && El(e, 1) == "CE") claim.Coverage_Contract_Code = El(e, 2);
                        if (loop == "SVC" && El(e, 1) == "6R") service.Line_Item_Control_Number = El(e, 2);
                        break;
                    case "DTM":
                        // The date is parsed before its qualifier is checked, so a malformed DTM02
                        // throws even for a qualifier that nothing stores.
                        DateTime? date = Date(El(e, 2));
                        if (loop == "" && El(e, 1) == "405") era.Production_Date = date;
                        if (loop == "CLP" && El(e, 1) == "050") claim.Received_Date = date;
                        if (loop == "CLP" && El(e, 1) == "232") claim.Statement_FromDate = date;
                        if (loop == "CLP" && El(e, 1) == "233") claim.Statement_ToDate = date;
                        if (loop == "CLP" && El(e, 1) == "036") claim.Coverage_Expiring_Date = date;
                        // Qualifier 472 is a single service date and fills both start and end; 150
                        // fills only the start and 151 only the end.
                        if (loop == "SVC" && (El(e, 1) == "472" || El(e, 1) == "150")) service.Service_StartDate = date;
                        if (loop == "SVC" && (El(e, 1) == "472" || El(e, 1) == "151")) service.Service_EndDate = date;
                        break;
                    case "PER":
                        PayerInformation payer = era.PayerInformation;
                        if (loop == "PR" && El(e, 1) == "CX")
                        {
                            payer.Business_Contact_Name = El(e, 2); payer.Business_Contact_Type = El(e, 3); payer.Business_Contact_Number = El(e, 4);
                        }
                        // A later PER*CX overwrites an earlier one, while for PER*BL only the
                        // first is kept, because both fields are checked for null first.
                        if (loop == "PR" && El(e, 1) == "BL" && payer.Technical_Contact_Name == null && payer.Technical_Contact_Number == null)
                        {
                            payer.Technical_Contact_Name = El(e, 2); payer.Technical_Contact_Type = El(e, 3); payer.Technical_Contact_Number = El(e, 4);
                        }
                        if (loop == "PR" && El(e, 1) == "IC") payer.WebSite = El(e, 4);
                        // Any PER inside a claim, whatever its qualifier, replaces the claim's
                        // communication type and number with PER03 and PER04.
                        if (loop == "CLP") { claim.Communication_Type = El(e, 3); claim.Communication_Number = El(e, 4); }
                        break;
                    case "RDM":
                        // RDM goes to the payee whatever the current loop.
                        era.PayeeInformation.Payment_Delivery_Mode = El(e, 1);
                        era.PayeeInformation.Delivery_Name = El(e, 2);
                        era.PayeeInformation.Delivery_Number = El(e, 3);
                        break;
                    case "LX":
                        // LX only moves the marker off "PE", so payee segments after it stop
                        // applying; the LX number itself is not kept.
                        loop = "LX";
                        break;
                    case "CLP":
                        loop = "CLP";
                        // Clearing service keeps the new claim's segments from reaching the
                        // previous claim's last service line.
                        service = null;
                        claim = new ClaimPaymentInformation();
                        claim.ServiceInformation = new List<ServicePaymentInformation>();
                        claim.Patient_Control_Number = El(e, 1);
                        // CLM01 of the 837 is the chart number, "Z-", then the claim detail id.
                        int iZ = (claim.Patient_Control_Number ?? "").IndexOf("Z-");
                        // For example, "CH1001Z-4567" gives an index of 6 and Claim837_Det_Id
                        // "4567"; without "Z-" the id stays null.
                        claim.Claim837_Det_Id = iZ >= 0 ? claim.Patient_Control_Number.Substring(iZ + 2) : null;
                        claim.Status_Code = El(e, 2);
                        claim.Charge_Amount = Amount(El(e, 3));
                        claim.Payment_Amount = Amount(El(e, 4));
                        // CLP05 is skipped; CLP06 to CLP09 fill the next four fields in order.
                        claim.Filing_Code = El(e, 6);
                        claim.Payer_Control_Number = El(e, 7);
                        claim.Place_Of_Service = El(e, 8);
                        claim.Frequence_Code = El(e, 9);
                        era.ClaimPayment.Add(claim);
                        break;
                    case "NM1":
                        // An NM1 before any CLP, or after a PLB, is ignored; inside a claim it is
                        // matched by entity code whatever the loop, so an NM1 after an SVC still
                        // updates the current claim.
                        if (claim == null) break;
                        // Layout used for every entity: 03 last name, 04 first name, 08 id
                        // qualifier, 09 id.
                        string entity = El(e, 1), idType = El(e, 8);
                        if (entity == "QC")
                        {
                            claim.Patient_Last_Name = El(e, 3); claim.Patient_First_Name = El(e, 4);
                            claim.Patient_Identification_Type = idType; claim.Patient_Id = El(e, 9);
                        }
                        if (entity == "IL")
                        {
                            claim.Insured_Last_Name = El(e, 3); claim.Insured_First_Name = El(e, 4);
                            claim.Insured_Identification_Type = idType; claim.Insured_Id = El(e, 9);
                        }
                        if (entity == "74")
                        {
                            claim.Changed_Last_Name = El(e, 3); claim.Changed_First_Name = El(e, 4); claim.Changed_Id = El(e, 9);
                        }
                        if (entity == "82")
                        {
                            claim.Service_Provier_Last_Name = El(e, 3); claim.Service_Provier_First_Name = El(e, 4);
                            // The rendering provider's id goes to NPI for XX or to TaxId for FI;
                            // other qualifiers are dropped.
                            if (idType == "XX") claim.Service_Provider_NPI = El(e, 9);
                            if (idType == "FI") claim.Service_Provier_TaxId = El(e, 9);
                        }
                        if (entity == "TT")
                        {
                            claim.CrossOver_Carrier_Name = El(e, 3); claim.CrossOver_Carrier_Id = El(e, 9);
                        }
                        break;
                    case "AMT":
                        if (loop == "CLP" && El(e, 1) == "AU") claim.Coverage_Amount = Amount(El(e, 2));
                        if (loop == "CLP" && El(e, 1) == "D8") claim.Discount_Amount = Amount(El(e, 2));
                        if (loop == "CLP" && El(e, 1) == "I") claim.Intrest_Amount = Amount(El(e, 2));
                        if (loop == "SVC" && El(e, 1) == "B6") service.Allowed_Amount = Amount(El(e, 2));
                        break;
                    case "SVC":
                        // An SVC outside a claim is ignored and the loop marker stays as it was.
                        if (claim == null) break;
                        loop = "SVC";
                        // SVC01: qualifier, procedure code, up to four modifiers, description.
                        string[] procedure = (El(e, 1) ?? "").Split(componentSep);
                        service = new ServicePaymentInformation();
                        service.Adjustment = new List<ServiceAdjustment>();
                        service.CareRemarkCodes = new List<HealthCareRemarks>();
                        // For example "HC:99213:25:59" gives Procedure_Code "99213" and Modifiers
                        // "25,59"; a bare "99213" or a blank SVC01 gives a null code and an empty
                        // modifier string.
                        service.Procedure_Code = procedure.Length > 1 ? procedure[1] : null;
                        // Skip(2).Take(4) stops before the description component, and empty
                        // modifier slots are dropped before the join.
                        service.Modifiers = string.Join(",", procedure.Skip(2).Take(4).Where(m => m != "").ToArray());
                        service.Charge_Amount = Amount(El(e, 2));
                        service.Payment_Amount = Amount(El(e, 3));
                        // Units paid default to one when SVC05 is absent.
                        service.Units = Amount(El(e, 5)) ?? 1;
                        claim.ServiceInformation.Add(service);
                        break;
                    case "CAS":
                        // Claim-level CAS, read while the loop is still "CLP", is skipped; only
                        // service-line adjustments are stored.
                        if (loop != "SVC") break;
                        // Group code, then up to six reason code / amount / quantity triples.
                        for (int i = 0; i < 6 && El(e, 2 + 3 * i) != null; i++)
                        {
                            // "CAS*CO*45*12.50**253*3.00" yields CO/45/12.50 and CO/253/3.00, and
                            // then stops at the missing element 8; the quantities are not kept,
                            // and each entry repeats the group code.
                            ServiceAdjustment adjustment = new ServiceAdjustment();
                            adjustment.Group_Code = El(e, 1);
                            adjustment.Reason_Code = El(e, 2 + 3 * i);
                            adjustment.Amount = Amount(El(e, 3 + 3 * i));
                            service.Adjustment.Add(adjustment);
                        }
                        break;
                    case "LQ":
                        // LQ02 is stored as the remark code; LQ01's qualifier is not kept.
                        if (loop != "SVC") break;
                        HealthCareRemarks remark = new HealthCareRemarks();
                        remark.Remark_Code = El(e, 2);
                        service.CareRemarkCodes.Add(remark);
                        break;
                    case "PLB":
                        // PLB ends claim processing: with claim and service null, a later NM1 or
                        // SVC is ignored and REF, DTM and AMT no longer match their loops.
                        loop = "PLB";
                        claim = null;
                        service = null;
                        // Provider id, fiscal period date, then up to six reason:identifier / amount pairs.
                        ProviderAdjustment plb = new ProviderAdjustment();
                        plb.ProviderNPI = El(e, 1);
                        plb.FiscalPeriodDate = Date(El(e, 2));
                        // A pair whose composite is absent leaves its reason, identifier and
                        // amount null, because Part and Amount return null for a null element.
                        plb.AdjustmentReasonCode1 = Part(El(e, 3), componentSep, 0); plb.ProviderAdjustmenIdentifier1 = Part(El(e, 3), componentSep, 1); plb.Monetary_Amount1 = Amount(El(e, 4));
                        plb.AdjustmentReasonCode2 = Part(El(e, 5), componentSep, 0); plb.ProviderAdjustmenIdentifier2 = Part(El(e, 5), componentSep, 1); plb.Monetary_Amount2 = Amount(El(e, 6));
                        plb.AdjustmentReasonCode3 = Part(El(e, 7), componentSep, 0); plb.ProviderAdjustmenIdentifier3 = Part(El(e, 7), componentSep, 1); plb.Monetary_Amount3 = Amount(El(e, 8));
                        plb.AdjustmentReasonCode4 = Part(El(e, 9), componentSep, 0); plb.ProviderAdjustmenIdentifier4 = Part(El(e, 9), componentSep, 1); plb.Monetary_Amount4 = Amount(El(e, 10));
                        plb.AdjustmentReasonCode5 = Part(El(e, 11), componentSep, 0); plb.ProviderAdjustmenIdentifier5 = Part(El(e, 11), componentSep, 1); plb.Monetary_Amount5 = Amount(El(e, 12));
                        plb.AdjustmentReasonCode6 = Part(El(e, 13), componentSep, 0); plb.ProviderAdjustmenIdentifier6 = Part(El(e, 13), componentSep, 1); plb.Monetary_Amount6 = Amount(El(e, 14));
                        era.ProviderAdjustments.Add(plb);
                        break;
                    case "SE":
                        // SE only drops the current advice, which stays in the list; segments up
                        // to the next ST are skipped.
                        era = null;
                        break;
                }
            }
            return lstERA;
        }

        /// <summary>
        /// Element i of a segment, trimmed; null when absent or empty.
        /// </summary>
        private static string El(string[] e, int i)
        {
            // An index past the end and an element of only whitespace both become null, which is
            // what lets callers test optional elements with == null.
            return i < e.Length && e[i].Trim() != "" ? e[i].Trim() : null;
        }

        private static string Part(string element, char componentSep, int i)
        {
            // Part("WO:ABC", ':', 1) gives "ABC"; asking for a missing component returns null
            // through El.
            return element == null ? null : El(element.Split(componentSep), i);
        }

        private static decimal? Amount(string value)
        {
            // NumberStyles.Number with the invariant culture accepts a sign, thousands separators
            // and '.' as the decimal point, so "-25.00" gives -25.00; any other text throws
            // FormatException, which aborts the whole read.
            return value == null ? (decimal?)null : decimal.Parse(value, NumberStyles.Number, CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// X12 dates are CCYYMMDD.
        /// </summary>
        private static DateTime? Date(string value)
        {
            // Anything that is not in that exact eight-digit form throws FormatException and
            // aborts the read, just as a bad amount does.
            return value == null ? (DateTime?)null : DateTime.ParseExact(value, "yyyyMMdd", CultureInfo.InvariantCulture);
        }
        #endregion
    }
}

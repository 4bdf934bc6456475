/*
 * Represents one patient transaction row with patient, visit, procedure, payment, provider,
 * diagnosis and claim submission data. Most members are plain settable values. Four read-only
 * properties, Note, PatientName, Modifier and Diagnosis, rebuild display text on each read. Note
 * takes the first line of Documentation, PatientName formats the name parts, and Modifier and
 * Diagnosis join the non-empty slots of their four-slot groups.
 */
using System;

namespace ERAReader.BO
{
    public class PatientTransactionReport
    {
        public int RowNum { get; set; }
        public decimal PatientID { get; set; }
        public string Chart_Number { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string ZipCode { get; set; }
        public string Patient { get; set; }

        /// <summary>
        /// DOB, DOS and TransactionDate are non-nullable DateTime values, so an unset one reads as
        /// DateTime.MinValue.
        /// </summary>
        public DateTime DOB { get; set; }

        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string MiddleName { get; set; }
        public DateTime DOS { get; set; }
        public DateTime TransactionDate { get; set; }

        public string CPTCode { get; set; }
        public string CPTDescription { get; set; }
        public decimal Amount { get; set; }
        public decimal TotalBalance { get; set; }
        public decimal TotalCharge { get; set; }
        public decimal TotalPayment { get; set; }

        public string Document_Number { get; set; }
        public string Documentation_Type { get; set; }
        public string Documentation { get; set; }
        public string Note
        {
            get
            {
                if (!string.IsNullOrEmpty(Documentation))
                {
                    // The split uses Environment.NewLine, the platform's line-ending string; no
                    // other line ending is searched for.
                    if (Documentation.IndexOf(Environment.NewLine) > -1)
                    {
                        // Example: "Called" + NewLine + "Left message" yields "Called". Text that
                        // begins with NewLine yields an empty string.
                        return Documentation.Substring(0, Documentation.IndexOf(Environment.NewLine));
                    }
                    else
                        return Documentation;
                }
                else
                    return "";

            }
        }
        public string Transaction_Type { get; set; }
        public decimal Adjustment_Amount { get; set; }
        public decimal TotalPaid { get; set; }
        public decimal Balance { get; set; }

        public string PatientName
        {
            get {
                // Example: LastName "Last", FirstName "First", MiddleName "M" gives "Last, First
                // M"; with no middle name it gives "Last, First". A null first or last name joins
                // as empty, so the comma and space remain.
                if (string.IsNullOrEmpty(MiddleName))
                {
                    return LastName + ", " + FirstName;
                }
                else
                {
                    return LastName + ", " + FirstName + " " + MiddleName;
                }
            }

        }

        public decimal AllowedAmount { get; set; }
        public decimal GuarantorPaid { get; set; }
        public decimal PrimaryInsurance { get; set; }
        public decimal SecondaryInsurance { get; set; }
        public decimal TertiaryInsurance { get; set; }

        public string Modifier1 { get; set; }
        public string Modifier2 { get; set; }
        public string Modifier3 { get; set; }
        public string Modifier4 { get; set; }

        public string Diagnosis1 { get; set; }
        public string Diagnosis2 { get; set; }
        public string Diagnosis3 { get; set; }
        public string Diagnosis4 { get; set; }

        public int Units { get; set; }

        public decimal AttendingProvider { get; set; }

        public string ProviderCode { get; set; }
        public string ProviderFirstName { get; set; }
        public string ProviderLastName { get; set; }
        public string ClientName { get; set; }

        public string DiagnosisCode1 { get; set; }
        public string DiagnosisCode2 { get; set; }
        public string DiagnosisCode3 { get; set; }
        public string DiagnosisCode4 { get; set; }

        /// <summary>
        /// The IsDiagnosis flags are plain settable values; the Diagnosis property does not read
        /// them.
        /// </summary>
        public bool IsDiagnosis1 { get; set; }
        public bool IsDiagnosis2 { get; set; }
        public bool IsDiagnosis3 { get; set; }
        public bool IsDiagnosis4 { get; set; }

        public string Modifier
        {
            get
            {
                // Each non-empty modifier is added with a "; " prefix, and the leading semicolon
                // is cut at the end.
                string mod = "";
                if (!string.IsNullOrEmpty(Modifier1))
                {
                    mod += "; " + Modifier1;
                }
                if (!string.IsNullOrEmpty(Modifier2))
                {
                    mod += "; " + Modifier2;
                }
                if (!string.IsNullOrEmpty(Modifier3))
                {
                    mod += "; " + Modifier3;
                }
                if (!string.IsNullOrEmpty(Modifier4))
                {
                    mod += "; " + Modifier4;
                }

                // Substring(1) drops only the first character, so the leading space stays.
                // Example: Modifier1 "25" and Modifier3 "59" build "; 25; 59", which is returned
                // as " 25; 59". With no modifiers, mod stays empty and "" is returned.
                if(mod.Length>1)
                return  mod.Substring(1);
                else
                    return "";
            }

        }


        /// <summary>
        /// Builds "Name(Code)" entries, one for each diagnosis slot whose name and code are both
        /// non-empty. After the first entry, later ones are joined with ";&lt;/br&gt; ", which
        /// puts an HTML line break between them. The output is meant for HTML display.
        /// </summary>
        public string Diagnosis
        {
            get
            {
                // Example: slots 1 and 3 hold names A and C with codes a and c. This builds ";
                // A(a)", then "; A(a);</br> C(c)", and the result after Substring(1) is "
                // A(a);</br> C(c)".
                string diagcode = "";
                if (!string.IsNullOrEmpty(Diagnosis1) && !string.IsNullOrEmpty(DiagnosisCode1))
                {
                    diagcode = diagcode + "; " + Diagnosis1 + "(" + DiagnosisCode1 + ")";
                }
                if (!string.IsNullOrEmpty(Diagnosis2) && !string.IsNullOrEmpty(DiagnosisCode2))
                {
                    // If slot 1 was skipped, diagcode is still empty here, so the prefix is ";"
                    // without a space. Slot 2 alone then gives ";B(b)", which is returned as
                    // "B(b)" with no leading space.
                    diagcode = diagcode + (diagcode.Length > 0 ? ";</br> " : ";") + Diagnosis2 + "(" + DiagnosisCode2 + ")";
                }
                if (!string.IsNullOrEmpty(Diagnosis3) && !string.IsNullOrEmpty(DiagnosisCode3))
                {
                    diagcode = diagcode + (diagcode.Length > 0 ? ";</br> " : ";") + Diagnosis3 + "(" + DiagnosisCode3 + ")";
                }
                if (!string.IsNullOrEmpty(Diagnosis4) && !string.IsNullOrEmpty(DiagnosisCode4))
                {
                    diagcode = diagcode + (diagcode.Length > 0 ? ";</br> " : ";") + Diagnosis4 + "(" + DiagnosisCode4 + ")";
                }

                // Any entry adds at least a separator plus "()", so the empty string is the only
                // input that returns "".
                if(diagcode.Length> 1)
                    return diagcode.Substring(1);
                else
                    return "";


                
            }

        }




        public string InsuranceName { get; set; }
        public string InsuranceType { get; set; }
        public string Claim_Number { get; set; }
        /// <summary>
        /// Claim_Status, InitialSubmissionDate and LastSubmissionDate are non-nullable, so they
        /// read as 0 and DateTime.MinValue when unset.
        /// </summary>
        public int Claim_Status { get; set; }
        public DateTime InitialSubmissionDate { get; set; }
        public DateTime LastSubmissionDate { get; set; }
        public string SubmissionMode { get; set; }
        public int SubmissionCount { get; set; }
        public decimal Paid { get; set; }
        public decimal PaidByPatient { get; set; }

        public string APPID { get; set; }

    }
}

/*
 * Gathers one claim's data: patient and subscribers, claim and referring providers, primary and
 * secondary insurance objects, client and service facility, and the procedure list. It also holds
 * flat IDs, group numbers and policy numbers for up to three payers. TotalAmount is recomputed on
 * every read from Procedures. TotalChargeAmount and the other totals are stored values set by
 * callers and are not kept in step with it.
 */
using System;
using System.Collections.Generic;

namespace ERAReader.BO
{
    public class Claim
    {
        /// <summary>
        /// Adds up each CPTCode.Amount in Procedures: lines of 100.00 and 25.50 give 125.50, and an
        /// empty list gives 0. Procedures has no default, so if it is still null the foreach throws
        /// NullReferenceException.
        /// </summary>
        public decimal TotalAmount
        {
            get
            {
                decimal amount = 0;
                foreach (CPTCode cptCode in Procedures)
                {
                    amount += cptCode.Amount;
                }
                return amount;
            }
        }

        public decimal TotalChargeAmount { get; set; }
        public Patient ClaimPatient { get; set; }
        public Patient PrimarySubscriber { get; set; }
        public Patient SecondarySubscriber { get; set; }
        public Provider ClaimProvider { get; set; }
        public Provider ReferringProvider { get; set; }
        public PatientInsuranceInfo PrimaryInsurance { get; set; }
        public PatientInsuranceInfo SecondaryInsurance { get; set; }
        public Client ProviderClient { get; set; }
        public Client ServiceFacility { get; set; }
        public Int64 ClaimId { get; set; }
        public Boolean IsReIssue { get; set; }
        public decimal PatientId { get; set; }
        public decimal ClientId { get; set; }
        public String Comment { get; set; }
        public String facilityId { get; set; }
        public decimal providerId { get; set; }
        public decimal? Referring_Provide_ID { get; set; }
        public int POS { get; set; }
        public Int64 primaryInsuranceId { get; set; }
        public String primaryGroupNum { get; set; }
        public String primaryPolicyNum { get; set; }
        public Int64 primarySubscriberId { get; set; }
        public Int64 secondaryInsuranceId { get; set; }
        public String secondaryGroupNum { get; set; }
        public String secondaryPolicyNum { get; set; }
        public Int64 secondarySubscriberId { get; set; }
        public Int64 tertiaryInsuranceId { get; set; }
        public String tertiaryGroupNum { get; set; }
        public String tertiaryPolicyNum { get; set; }
        public Int64 tertiarySubscriberId { get; set; }
        public Decimal TotalAdjustmentAmount { get; set; }
        public Decimal TotalPayerPaid { get; set; }
        public Decimal TotalCopay { get; set; }
        public decimal TotalAllowedAmount { get; set; }
        public String InsuranceType { get; set; }
        public List<CPTCode> Procedures { get; set; }
        public Appointment ClaimAppointment { get; set; }
        public String ChartNumber { get; set; }
        public int HospitalId { get; set; }
        public String Taxonomy { get; set; }
        public decimal ClaimDetailsId { get; set; }
        public string Incno { get; set; }
        public string Frequency { get; set; }
    }
}

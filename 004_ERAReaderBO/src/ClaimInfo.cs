/*
 * Flat record of one claim's electronic submission and response trail. It covers the 837 request
 * and its control numbers, the received response file and its segregated parts, and the 999 and
 * 277CA report statuses as both text and booleans. It also holds payer and insurance identity and
 * error details. EmdeonClaimStatus holds a ConstantsEnums.Emdeon_ClaimStatus number whose members
 * alias ClaimStatus values, such as Accepted_999 as 11 and RPT53_Accepted as 9. transactionDate is
 * the only nullable date.
 */
using System;

namespace ERAReader.BO
{
    public class ClaimInfo
    {
        public decimal N_837RequestId { get; set; }
        public String VC_837 { get; set; }
        public DateTime Submission_Date { get; set; }
        public String SubmittedBy { get; set; }
        /// <summary>
        /// Interchange (ISA), functional group (GS) and transaction set (ST) control numbers from
        /// the X12 envelope of the submitted 837.
        /// </summary>
        public decimal ISA_Ctrl_Num { get; set; }
        public decimal GS_Ctrl_Num { get; set; }
        public String Emdeon_Tracking_Num { get; set; }
        public Boolean Claim_Status { get; set; }
        public decimal N_837_Claim_Id { get; set; }
        public decimal ST_Ctrl_Num { get; set; }
        public String Claim_Ixtavio_Id { get; set; }
        public decimal Total_Amount { get; set; }
        public decimal N_GetFile_Response_Id { get; set; }
        public String Emdeon_Response { get; set; }
        public string File_Name { get; set; }
        public DateTime Received_On { get; set; }
        public String ReceivedBy { get; set; }
        public Boolean Response_Read_Status { get; set; }
        public decimal N_Request_Response_Mapping_Id { get; set; }
        public string Response_File_Type { get; set; }
        public string Response_Text { get; set; }
        public string UserId { get; set; }
        public Boolean IsError { get; set; }
        public string sErrorTest { get; set; }
        public decimal N_Seg_Id { get; set; }
        public string Segregated_Response { get; set; }
        public string Segregated_Response_Type { get; set; }
        public string Segregated_Response_Type_Name { get; set; }
        public decimal PatientId { get; set; }
        public DateTime DateOfService { get; set; }
        public String sErrorLoggedBy { get; set; }
        public string s999_Claim_Status { get; set; }
        public decimal Total_Qty { get; set; }
        public string s277CA_RPT52_Claim_Status { get; set; }
        public string s277CA_RPT53_Claim_Status { get; set; }
        public decimal N_277CA_RPT52_Total_Accepted_Quantity { get; set; }
        public decimal N_277CA_RPT52_Total_Accepted_Amount { get; set; }
        /// <summary>
        /// Boolean forms of the three report-step statuses: 999, 277CA RPT52 and 277CA RPT53.
        /// </summary>
        public Boolean B_999_Claim_Status { get; set; }
        public Boolean B_277RPT52_ClaimStatus { get; set; }
        public Boolean B_277RPT53_ClaimStatus { get; set; }
        public string S_Emdeon_Trace { get; set; }
        public string sErrorFrom { get; set; }
        public string sPayerName { get; set; }
        public string sInsurancePlanId { get; set; }
        public string sInsuranceType { get; set; }
        public decimal ClientId { get; set; }
        public string sPayerId { get; set; }
        public decimal N_277CA_RPT53_Total_Accepted_Quantity { get; set; }
        public decimal N_277CA_RPT53_Total_Accepted_Amount { get; set; }
        public string Emdeon_Status_Category_Code { get; set; }
        public string Payer_Status_Category_Code { get; set; }
        public string Payer_Trace_No { get; set; }
        /// <summary>
        /// Every Emdeon_ClaimStatus member equals a ClaimStatus value, so this number can be stored
        /// wherever ClaimStatus numbers are kept. For example, RPT52_Accepted stores as 8
        /// (CHCleared). The three rejected steps all store as 5 and cannot be told apart
        /// afterwards.
        /// </summary>
        public int EmdeonClaimStatus { get; set; }
        /// <summary>
        /// Emdeon 277CA has multiple claims attached too it,
        /// this parameter gives the max claim detail id to map with Emdeon 277CA
        /// any claims between the previous max claim id and current max claim id is validated against Emdeon 277CA
        /// </summary>
        public decimal MaxN_837Det_Id { get; set; }
        public string sClaimNo { get; set; }
        public decimal ClaimDetailsId { get; set; }
        public DateTime? transactionDate { get; set; }
        public string CHouse { get; set; }
    }
}

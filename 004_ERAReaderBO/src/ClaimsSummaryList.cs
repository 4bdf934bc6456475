/*
 * Holds one page of claim summary rows as a list of ClaimsSummaryReport. It also carries paging
 * counts and a set of claim-level fields that match each row's fields.
 */
using System.Collections.Generic;

namespace ERAReader.BO
{
   public class ClaimsSummaryList:List<ClaimsSummaryReport>
    {
        /// <summary>
        /// TotalRows and TotalPages are plain settable values, and nothing here derives them from
        /// the list's Count.
        /// </summary>
        public int TotalRows { get; set; }
        public int TotalPages { get; set; }
        public string ClaimNo { get; set; }
        public decimal Copay { get; set; }
        public decimal PrimaryPayment { get; set; }
        public decimal PrimaryAdjustment { get; set; }
        public decimal SecondaryPayment { get; set; }
        public decimal SecondaryAdjustment { get; set; }
        public decimal TertitaryPayment { get; set; }
        public decimal TertitaryAdjustment { get; set; }
        public decimal OtherPayment { get; set; }
        public decimal TakeBack { get; set; }
        public decimal Adjustments { get; set; }
        public decimal Charge { get; set; }
        public decimal Balance { get; set; }
        public string PaymentStatus { get; set; }
    }
}

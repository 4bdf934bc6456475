/*
 * Reads 837 claim batch data through the shared LINQ `_dataContext` and, for pending batches,
 * through the `prc_GetPending837` stored procedure. New ISA and GS control numbers are taken from
 * the most recently inserted header row (highest `N_837Cl_Id`) plus one. When that read fails,
 * fixed starting values are used instead. The list methods map header rows, or header rows joined
 * to their detail rows, into `ClaimInfo` objects. When their query throws, they return an empty
 * list rather than passing the exception on.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.BO;
using System.Data.SqlClient;
using System.Data;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;


namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, IDisposable

    {

        #region Public Methods

        /// <summary>
        /// Get New ISA Control Number
        /// </summary>
        public decimal GetNewISACtrlNum()
        {
            // Rows are ordered by header id, not by control number, so the next number follows the
            // newest batch even if an older row holds a larger value.
            var s = _dataContext.tbl_Emdeon_837_Claims.OrderByDescending(a => a.N_837Cl_Id);
            var a = from c in s
                    select new ClaimInfo
                                 {
                                     ISA_Ctrl_Num = c.N_ISA_Ctrl_Num.Value
                                 };
            try
            {
                // `ToList` loads every row, although only the first is used. On an empty table
                // `FirstOrDefault` returns null, so the member access throws and the catch
                // supplies the start value. Example: a newest row holding 100000005 gives
                // 100000006.
                var k = a.ToList();
                return k.FirstOrDefault().ISA_Ctrl_Num + 1;
            }
            catch (Exception e)
            {
                // Start value when no previous ISA number can be read.
                return (decimal)100000001;
            }
        }

        /// <summary>
        /// Get New GS Control Number
        /// </summary>
        public decimal GetNewGSCtrlNum()
        {            
            var s = _dataContext.tbl_Emdeon_837_Claims.OrderByDescending(a => a.N_837Cl_Id);
            var a = from c in s
                    select new ClaimInfo
                    {
                        GS_Ctrl_Num = c.N_GS_Ctrl_Num.Value
                    };
            try
            {
                var k = a.ToList();                
                // Same rule as the ISA number. A newest row holding 41 gives 42, and an empty
                // table gives 1 from the catch.
                return k.FirstOrDefault().GS_Ctrl_Num + 1;
            }
            catch (Exception e)
            {
                return (decimal)1;
            }
        }


        /// <summary>
        /// Get Max Claim Id No
        /// </summary>
        public decimal GetMaxClaimIdNo()
        {
            // An empty table gives 0.
            var s = (from c in _dataContext.tbl_Emdeon_837_Claims_details
                     select (decimal?)c.N_837Det_Id).Max() ?? 0;
            return s;
        }

        /// <summary>
        /// Get 837 Claims
        /// </summary>
        public IList<ClaimInfo> Get837ClaimsDetail(decimal Claim837Id)
        {
            IList<ClaimInfo> ViewClaims = new List<ClaimInfo>();
            // Inner join of headers to details on `N_837_Idf`, limited to one header. A header
            // with no detail rows, or an unknown id, yields an empty result.
            var s = _dataContext.tbl_Emdeon_837_Claims.Join(_dataContext.tbl_Emdeon_837_Claims_details, r => r.N_837Cl_Id, g => g.N_837_Idf, (a, b) => new {a, b}).Where(h => h.a.N_837Cl_Id.Equals(Claim837Id));

            var a = from c in s
                    select new ClaimInfo
                                 {
                                     // `N_837_Claim_Id` carries the detail row id, not the header
                                     // id. A null `ClientId` on the header maps to 0.
                                     N_837_Claim_Id = c.b.N_837Det_Id,
                                     ST_Ctrl_Num = c.b.N_ST_Ctrl_Num.Value,
                                     Claim_Ixtavio_Id = c.b.VC_Claim_Ixtavio_Id,
                                     ClientId = c.a.ClientId.HasValue ? Convert.ToDecimal(c.a.ClientId) : 0
                                 };

            try
            {
                // The query runs only here, so database and mapping errors from the join are
                // caught below. Rows are sorted by ST control number.
                return a.OrderBy(p => p.ST_Ctrl_Num).ToList();
            }
            catch (Exception e)
            {

                return ViewClaims;
            }
        }

        /// <summary>
        /// Function to Get 837 Claims Pending
        /// </summary>
        public IList<ClaimInfo> GetPending837()
        {
            IList<ClaimInfo> ViewClaims = new List<ClaimInfo>();

            // The connection is not opened here. `SqlDataAdapter.Fill` opens a closed connection
            // for the call and closes it again.
            SqlConnection con = new SqlConnection(DataAccess.DBDataContext.ConnectionString);

            DataTable dtNew = new DataTable();
            try
            {
                SqlDataAdapter DataAdap = new SqlDataAdapter("prc_GetPending837", con);
                DataAdap.Fill(dtNew);
                var s = dtNew.AsEnumerable();
                ViewClaims = (from r in s
                              select new ClaimInfo
                              {
                                  // Direct casts require non-null values. A `DBNull` in any column
                                  // throws `InvalidCastException` before `ViewClaims` is
                                  // reassigned, so the catch returns the empty list.
                                  N_837RequestId = (decimal)r["N_837Cl_Id"],
                                  ISA_Ctrl_Num = (decimal)r["N_ISA_Ctrl_Num"],
                                  GS_Ctrl_Num = (decimal)r["N_GS_Ctrl_Num"],
                                  VC_837 = (string)r["VC_837"],
                                  Submission_Date = (DateTime)r["SDT_Submission_Date"],
                                  SubmittedBy = (string)r["VC_SubmittedBy"],
                                  Emdeon_Tracking_Num = (string)r["VC_Emdeon_Tracking_Num"],
                                  Claim_Status = (bool)r["B_Status"]
                              }).ToList();

                return ViewClaims;
            }
            catch (Exception e)
            {

                return ViewClaims;
            }
        }        

        /// <summary>
        /// Function to Get 837 Claims with Error
        /// </summary>
        public IList<ClaimInfo> GetError837()
        {
            IList<ClaimInfo> ViewClaims = new List<ClaimInfo>();
            // Selects failed batches (status false and error flag set), oldest submission first.
            var a = from c in _dataContext.tbl_Emdeon_837_Claims
                    where c.B_Status == false && c.b_Is_Error == true
                    orderby c.SDT_Submission_Date
                    select new ClaimInfo
                                 {
                                     // A null in any column read through `.Value` fails when
                                     // `ToList` materializes the rows, and the catch then returns
                                     // the empty list.
                                     N_837RequestId = c.N_837Cl_Id,
                                     ISA_Ctrl_Num = c.N_ISA_Ctrl_Num.Value,
                                     GS_Ctrl_Num = c.N_GS_Ctrl_Num.Value,
                                     VC_837 = c.VC_837,
                                     Submission_Date = c.SDT_Submission_Date.Value,
                                     SubmittedBy = c.VC_SubmittedBy,
                                     Emdeon_Tracking_Num = c.VC_Emdeon_Tracking_Num,
                                     Claim_Status = c.B_Status,
                                     sErrorTest = c.VC_Error
                                 };
            try
            {
                return a.ToList();
            }
            catch (Exception e)
            {
                return ViewClaims;
            }
        }

        #endregion
    }
}

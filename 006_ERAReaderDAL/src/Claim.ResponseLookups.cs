/*
 * Looks up 837 claim detail ids and stored EDI response segments through the shared data context.
 * The claim-id lookups return 0 when nothing matches or the query fails. The response lookups
 * return null when no row matches but an empty ClaimInfo when the query throws, so callers must
 * handle both. Each query is only built before its try block and runs at ToList inside it, so
 * database errors surface there and are caught. Most response lookups keep only rows whose
 * B_Read_Status is false, and none of these methods change that flag.
 */
using System;
using System.Linq;
using ERAReader.DAL.Interfaces;
using ERAReader.DAL.DataAccess;
using ERAReader.BO;

namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, IDisposable
    {
        public decimal GetSubClaimIdbyST(decimal Claim837RequestId, decimal STCtrlId)
        {
            // The query is deferred, so it runs at ToList inside the try below rather than here.
            var result = _dataContext.tbl_Emdeon_837_Claims_details.Where(a => a.N_837_Idf.Equals(Claim837RequestId) && a.N_ST_Ctrl_Num.Equals(STCtrlId))
                                                                    .Select(a => new ClaimInfo
                                                                    {
                                                                        N_837_Claim_Id = a.N_837Det_Id
                                                                    }
                                                                    );
            try
            {
                // With no matching row, FirstOrDefault gives null and reading N_837_Claim_Id
                // throws, which the catch turns into 0, the same result as a failed query. With
                // several matches there is no ordering, so the row the database returns first
                // wins.
                return result.ToList().FirstOrDefault().N_837_Claim_Id;
            }
            catch
            { return 0; }
            finally
            { }
        }

        public decimal GetSubClaimIdbyClaimNo(decimal Claim837RequestId, string sClaimNo)
        {
            // Same lookup as GetSubClaimIdbyST, but keyed on the claim number string, which must
            // match VC_Claim_Ixtavio_Id exactly.
            var result = _dataContext.tbl_Emdeon_837_Claims_details.Where(a => a.N_837_Idf.Equals(Claim837RequestId) && a.VC_Claim_Ixtavio_Id.Equals(sClaimNo))
                                                                    .Select(a => new ClaimInfo
                                                                    {
                                                                        N_837_Claim_Id = a.N_837Det_Id
                                                                    }
                                                                    );
            try
            {
                return result.ToList().FirstOrDefault().N_837_Claim_Id;
            }
            catch
            { return 0; }
            finally
            { }
        }

        public ClaimInfo GetClaimBatchIdbyClaimNo(string sClaimNo)
        {

            // Starts as an empty ClaimInfo so that this method never returns null, whether the
            // query matches nothing or fails.
            ClaimInfo result = new ClaimInfo();
            try
            {
                var query = from a in _dataContext.tbl_Emdeon_837_Claims_details.Where(a => a.N_837Det_Id.Equals(sClaimNo))
                            select new ClaimInfo
                            {
                                N_837_Claim_Id = a.N_837Det_Id,
                                N_837RequestId = a.N_837_Idf,
                                sClaimNo = a.VC_Claim_Ixtavio_Id
                            };

                // Sorting happens in memory after ToList, so every matching row is loaded first.
                // No match, like a failed query, gives the empty ClaimInfo.
                result = query.ToList().OrderByDescending(P => P.N_837_Claim_Id).FirstOrDefault() ?? result;

                return result;
            }
            catch
            { return result; }
            finally
            { }
        }

        public ClaimInfo GetEDI999Acknowledgement(decimal d837RequestId)
        {
            ClaimInfo objInput = new ClaimInfo();
            ClaimInfo result;
            try
            {
                // Only unread 999 rows for the request are taken. With no OrderBy, the row chosen
                // when several are unread depends on the order the database returns them in.
                var query = from a in _dataContext.tbl_Emdeon_Segregated_Responses.Where(a => a.N_837Cl_Idf.Equals(d837RequestId)
                                                                && a.VC_Response_Type.Equals("999")
                                                                && a.B_Read_Status == false)
                            select new ClaimInfo
                            {
                                Response_Text = a.VC_Response,
                                N_Seg_Id = a.N_Seg_Id
                            };
                // Null when no unread 999 exists, unlike the catch below.
                result = query.ToList().FirstOrDefault();
                return result;
            }
            catch
            {
                // A failed query gives an empty ClaimInfo rather than null, so callers cannot tell
                // a failure from a row whose fields are unset.
                result = objInput;
                return result;
            }
        }

        public ClaimInfo GetEDI999(decimal d837RequestId)
        {
            ClaimInfo objInput = new ClaimInfo();
            ClaimInfo result;
            try
            {
                // Unlike GetEDI999Acknowledgement, the read flag is not checked, so 999 rows
                // already marked read can be returned too.
                var query = from a in _dataContext.tbl_Emdeon_Segregated_Responses.Where(a => a.N_837Cl_Idf.Equals(d837RequestId)
                                                                && a.VC_Response_Type.Equals("999"))
                            select new ClaimInfo
                            {
                                Response_Text = a.VC_Response,
                                N_Seg_Id = a.N_Seg_Id
                            };
                result = query.ToList().FirstOrDefault();
                return result;
            }
            catch
            {
                result = objInput;
                return result;
            }
        }

        public ClaimInfo GetMachReadableFiles(decimal d837RequestId, decimal d837_ClaimId, string strRPT)
        {
            ClaimInfo objInput = new ClaimInfo();
            ClaimInfo result;
            try
            {
                // strRPT is split on commas and each piece must equal VC_Response_Type exactly.
                // For example, "RPT-52,RPT-53" matches either type, while "RPT-52, RPT-53" looks
                // for " RPT-53" with its leading space.
                var query = from seg in _dataContext.tbl_Emdeon_Segregated_Responses
                            .Where(a => a.N_837Cl_Idf.Equals(d837RequestId) &&
                                strRPT.Split(',').Contains(a.VC_Response_Type) &&
                                a.N_837Det_Idf.Equals(d837_ClaimId) &&
                                a.B_Read_Status == false).OrderByDescending(a => a.N_Seg_Id)
                            select new ClaimInfo
                            {
                                Response_Text = seg.VC_Response,
                                N_Seg_Id = seg.N_Seg_Id
                            };
                // Because of the descending sort, this is the unread match with the highest
                // N_Seg_Id, or null if none matched.
                result = query.ToList().FirstOrDefault();

                return result;
            }
            catch
            {
                result = objInput;
                return result;
            }
        }



        public ClaimInfo GetEDIRPT52277CAResponse(decimal d837RequestId, decimal d837ClaimdetId)
        {
            ClaimInfo objInput = new ClaimInfo();
            ClaimInfo result;
            try
            {
                // A row must be type RPT-52 with type name 277CA, belong to this claim detail and
                // still be unread. Unlike GetMachReadableFiles there is no ordering, so which of
                // several matches comes first is up to the database.
                var query = from seg in _dataContext.tbl_Emdeon_Segregated_Responses
                            .Where(a => a.N_837Cl_Idf.Equals(d837RequestId) &&
                                a.VC_Response_Type.Equals("RPT-52") &&
                                a.VC_Type_Name.Equals("277CA") &&
                                a.N_837Det_Idf.Equals(d837ClaimdetId) &&
                                a.B_Read_Status == false)
                            select new ClaimInfo
                            {
                                Response_Text = seg.VC_Response,
                                N_Seg_Id = seg.N_Seg_Id
                            };
                result = query.ToList().FirstOrDefault();

                return result;
            }
            catch
            {
                result = objInput;
                return result;
            }
        }
    }
}

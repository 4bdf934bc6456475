/*
 * Looks up a client's patients that are not marked deleted, using a search term read according to
 * a numeric filter type, and turns the matching rows into business objects through
 * PatientConverter. The type picks one branch. Name searches split the term on spaces and
 * prefix-match last and first names. DOB searches split on slashes to match month, day and year.
 * Phone and email searches prefix-match the whole term. Name, phone and email results are capped
 * at ten rows, while DOB results are not capped. Every query runs against the class's
 * _dataContext.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.DAL.Converters;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    public partial class Patient : IPatient, IDisposable
    {
        #region IPatient Members

        public IList<BO.Patient> GetFilteredPatients(string ClientID, string term,string type)
        {
            // Returned unchanged when no branch assigns it, so an unknown type or a swallowed DOB
            // error gives an empty list.
            IList<BO.Patient> _model = new List<BO.Patient>();
            string[] temp=null;

            // A null type converts to 0, and non-numeric text throws a FormatException before any
            // query runs.
            int search_type = Convert.ToInt32(type);
            switch (search_type)
            {
                case (int)BO.Common.ConstantsEnums.FilterCriteria.LAST_FIRST_NAME:   /// by Name
                    // "Smith Jo" gives ["Smith","Jo"], so the last name starts with Smith and the
                    // first name with Jo. Words past the second are ignored, and a double space
                    // leaves an empty second part that matches any first name.
                    temp = term.Split(' ');
                    if (temp.Length > 1)
                    {
                        _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                p =>
                                p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                p.VC_Last_Name.StartsWith(temp[0]) &&
                                p.VC_First_Name.StartsWith(temp[1])).OrderBy(p => p.VC_Last_Name).Take(10));
                    }
                    else if (temp.Length == 1)
                    {
                        _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                p =>
                                p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                p.VC_Last_Name.StartsWith(temp[0])
                                ).OrderBy(p => p.VC_Last_Name).Take(10));
                    }
                    
                    break;
                case (int)BO.Common.ConstantsEnums.FilterCriteria.FIRST_LAST_NAME:   /// by First Name
                    // Same split as the last-name case with the word order reversed: the first
                    // part matches the first name and the second part matches the last name, and
                    // results are ordered by first name.
                    temp = term.Split(' ');
                    if (temp.Length > 1)
                    {
                        _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                p =>
                                p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                p.VC_First_Name.StartsWith(temp[0]) &&
                                p.VC_Last_Name.StartsWith(temp[1])).OrderBy(p => p.VC_First_Name).Take(10));
                    }
                    else if (temp.Length == 1)
                    {
                        _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                p =>
                                p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                p.VC_First_Name.StartsWith(temp[0])).OrderBy(p => p.VC_First_Name).Take(10));
                    }
                    break;

                case (int)BO.Common.ConstantsEnums.FilterCriteria.DOB:   /// by DOB
                    try
                    {
                        temp = term.Split('/');
                        // The value is the number of date parts used. "3" or "3/" gives 1 (month
                        // only), "3/14" or "3/14/" gives 2 (month and day), and "3/14/1980" gives
                        // 3. A term with more than three parts, or an empty middle part, falls
                        // back to month only.
                        int searchtype = 1;
                        if (temp.Length == 1) { searchtype = 1; }
                        if (temp.Length == 2 && temp[1] == "") { searchtype = 1; }
                        if (temp.Length == 2 && temp[1] != "") { searchtype = 2; }

                        if (temp.Length == 3 && temp[1] != "" && temp[2] == "") { searchtype = 2; }
                        if (temp.Length == 3 && temp[1] != "" && temp[2] != "") { searchtype = 3; }

                        if (searchtype == 1)
                        {
                            // No Take or OrderBy is applied here, so every patient born in that
                            // month is returned.
                            _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                p =>
                                p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                p.SDT_DOB.HasValue && p.SDT_DOB.Value.Month.Equals(Convert.ToInt32(temp[0]))
                                ));
                        }
                        if (searchtype == 2)
                        {
                            _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                p =>
                                p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                p.SDT_DOB.HasValue && p.SDT_DOB.Value.Month.Equals(Convert.ToInt32(temp[0])) &&
                                p.SDT_DOB.Value.Day.Equals(Convert.ToInt32(temp[1]))
                                ));
                        }
                        if (searchtype == 3)
                        {
                            _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                p =>
                                p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                p.SDT_DOB.HasValue && p.SDT_DOB.Value.Month.Equals(Convert.ToInt32(temp[0])) &&
                                p.SDT_DOB.Value.Day.Equals(Convert.ToInt32(temp[1])) &&
                                p.SDT_DOB.Value.Year.Equals(Convert.ToInt32(temp[2]))
                                ));
                        }

                    }
                    catch (Exception)
                    { }
        

                    break;
                case (int)BO.Common.ConstantsEnums.FilterCriteria.PHONE:   /// by Telephone

                  // Prefix match on the whole term with no ordering, so which ten rows come back
                  // is up to the database.
                  _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                 p =>
                                 p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                 p.VC_Phone1.ToString().StartsWith(term)).Take(10));
                
    
                    break;
                case (int)BO.Common.ConstantsEnums.FilterCriteria.EMAIL:  /// by email

                    // Same prefix match and ten-row limit as the phone search, applied to the
                    // email column.
                    _model = PatientConverter.ToModel(_dataContext.tbl_Patients.Where(
                                 p =>
                                 p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true &&
                                 p.VC_Email.ToString().StartsWith(term)).Take(10));


                    break;

            }

            return _model;
        }

        

        #endregion
    }
}

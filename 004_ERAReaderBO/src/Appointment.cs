/*
 * Carries one appointment's data: patient, provider, insurance, copay, recurrence and billing
 * fields, most of them plain settable properties. A set of read-only string properties turns the
 * stored DateTimes into display text. Schedule times and length come from StartDateTime and
 * EndDateTime, and visit times and actual length from CheckInDateTime and CheckOutDateTime. Report
 * and usher times treat 1900-01-01 as not recorded. ShowAppointment builds on Duration and
 * ActualDuration and compares them with search values the caller sets first. AppointmentStatus,
 * isPatientApptCompleted and the four search properties must therefore be filled before it is
 * read.
 */
using Elegance.Common.Utilities;
using System;
using System.Collections.Generic;

namespace ERAReader.BO
{
    public class Appointment
    {
        /// <summary>
        /// Backing field for RecurrenceSchedule; it stays null until the getter first runs, and the
        /// getter then creates an empty schedule.
        /// </summary>
        private RecurrenceSchedule _RecurrenceSchedule;
        public RecurrenceFrequency Frequency { get; set; }

        public int MaxOccurences { get; set; }
        public int Interval { get; set; }
        public int DaysOfWeek { get; set; }
        public int DayOfMonth { get; set; }
        public int MonthOfYear { get; set; }
        public bool HasRecurrence { get; set; }

        public decimal? PatientID { get; set; }
        public Guid? AvailabilityID { get; set; }
        public String ReasonForCancellation { get; set; }
        public bool SelfPaid { get; set; }
        public String PCPName { get; set; }
        public String Notes { get; set; }
        public String AppointmentText { get; set; }
        public decimal AppointmentID { get; set; }
        public decimal? ProviderID { get; set; }
        public decimal? Location { get; set; }
        public int? WLNO { get; set; }
        /// <summary>
        /// Drives StartTime, Duration and AppDate; together with EndDateTime it gives the scheduled
        /// length.
        /// </summary>
        public DateTime StartDateTime { get; set; }
        public decimal? CheckedOutBy { get; set; }
        public String CheckedOutByUserName { get; set; }
        public DateTime EndDateTime { get; set; }
        public int? ProviderStatus { get; set; }
        public int? EligibilityStatus { get; set; }
        /// <summary>
        /// Holds a ConstantsEnums.AppointmentStatus number. CheckIn, CheckOut and ActualDuration
        /// test it for X (3) and N (4) and need it to be non-null.
        /// </summary>
        public int? AppointmentStatus { get; set; }
        public String Description { get; set; }
        public decimal? HealingClassificationID { get; set; }
        public String ProviderName { get; set; }
        public String ProviderFName { get; set; }
        public String ProviderLName { get; set; }
        public String ClientName { get; set; }
        public String InsuranceName { get; set; }
        public decimal InsuranceID { get; set; }
        public String InsuranceType { get; set; }
        public String PolicyNum { get; set; }
        public String GroupNum { get; set; }
        public String LocColor { get; set; }
        public string PatientName { get; set; }
        public string HealingClassifications { get; set; }
        public string PatientStatus { get; set; }
        public DateTime? PatientDOB { get; set; }
        public string PatientPhone { get; set; }
        public string PatientAddress { get; set; }
        /// <summary>
        /// Empty string when PatientDOB is null; otherwise month/day/year with a four-digit year.
        /// The '/' in the format is replaced by the current culture's date separator.
        /// </summary>
        public String DOB
        {
            get
            {
                return PatientDOB != null ? PatientDOB.Value.ToString("MM/dd/yyyy") : "";
            }
        }
        /// <summary>
        /// 'hh' is the 12-hour clock and the format has no AM/PM part, so 14:30 and 02:30 both give
        /// "02:30".
        /// </summary>
        public String StartTime
        {
            get
            {
                return StartDateTime.ToString("hh:mm");
            }
        }

        /// <summary>
        /// Same 12-hour format without AM/PM as StartTime, applied to EndDateTime.
        /// </summary>
        public String EndTime
        {
            get
            {
                return EndDateTime.ToString("hh:mm");
            }
        }
        /// <summary>
        /// Scheduled length as TotalMinutes followed by " M", so 09:00 to 09:45 gives "45 M".
        /// TotalMinutes is a double, so leftover seconds print as a fraction, and an EndDateTime
        /// before StartDateTime gives a negative number.
        /// </summary>
        public String Duration
        {
            get
            {
                return (EndDateTime - StartDateTime).TotalMinutes + " M";
            }
        }
        public DateTime? HealingInitialDate { get; set; }
        public int? ReferenceID { get; set; }
        public decimal? ReferringProviderID { get; set; }
        public IDictionary<decimal, string> AppointmentResources { get; set; }
        public IDictionary<decimal, string> Staffs { get; set; }
        public DateTime? BookingDateTime { get; set; }
        public String UserCode { get; set; }
        public Boolean NewPatient { get; set; }
        public PatientPaymentDetail PaymentDetail { get; set; }
        public Boolean StatusUpdate { get; set; }

        public decimal? OpenCopayBalance { get; set; }
        public decimal? CoPayRequired { get; set; }
        public decimal? CoPayPaid { get; set; }
        public int? CoPayStatus { get; set; }
        public decimal? CoPayWaived { get; set; }
        public string ServiceCode { get; set; }
        public string LoginID { get; set; }
        public string SelectedCopay { get; set; }
        /// <summary>
        /// Never returns null. A missing schedule, including one cleared by assigning null, is
        /// replaced by a new RecurrenceSchedule on the next get, so callers can set its members
        /// without a null check.
        /// </summary>
        public RecurrenceSchedule RecurrenceSchedule
        {
            get
            {
                if (_RecurrenceSchedule == null)
                {
                    _RecurrenceSchedule = new RecurrenceSchedule();
                }
                return _RecurrenceSchedule;
            }
            set
            {
                _RecurrenceSchedule = value;
            }
        }
        public decimal? ClientID { get; set; }
        public string EmailID { get; set; }
        public string HPID { get; set; }
        public string ChartNo { get; set; }
        public string PatientLname { get; set; }
        public string PatientFname { get; set; }
        public string PatientGender { get; set; }
        public string Payer { get; set; }
        public string PayerId { get; set; }
        public string Hospital { get; set; }
        public string NPI { get; set; }

        public string FTID { get; set; }
        public string Stype { get; set; }
        public DateTime SDate1 { get; set; }
        public DateTime SDate2 { get; set; }
        public string Relation { get; set; }
        public bool WalkIn { get; set; }
        public int? IllnessType { get; set; }
        public decimal? EnthincityID { get; set; }
        public decimal? RaceID { get; set; }
        public decimal? LanguageID { get; set; }
        public bool IsHF { get; set; }
        public string CreatedBy { get; set; }
        public bool IsCPT { get; set; }

        public DateTime? EncounteredDate { get; set; }

        public int? VisitType { get; set; }
        public string AppointmentLocation { get; set; }
        public string Other { get; set; }
        public decimal? AppID { get; set; }

        public DateTime? NoWorkStartDate { get; set; }
        public DateTime? NoWorkEndDate { get; set; }

        public string PaymentComments { get; set; }
        public decimal? ClassificationSetupID { get; set; }

        public string Color { get; set; }

        public string provider { get; set; }
        
        /// <summary>
        /// Source of CheckIn, CheckOut and ActualDuration; those getters print them only when
        /// AppointmentStatus is neither X nor N.
        /// </summary>
        public DateTime CheckInDateTime { get; set; }
        public DateTime CheckOutDateTime { get; set; }

        /// <summary>
        /// These are not nullable, so ReportIn and UsherIn treat a value equal to 1900-01-01 00:00
        /// as not recorded.
        /// </summary>
        public DateTime ReportDateTime { get; set; }
        public DateTime UsherDateTime { get; set; }

        /// <summary>
        /// Nullable counterparts of ReportDateTime and UsherDateTime; none of the getters in this
        /// class read them.
        /// </summary>
        public DateTime? ReportNDateTime { get; set; }
        public DateTime? UsherNDateTime { get; set; }

        /// <summary>
        /// Three cases based on the 1900-01-01 value. Both unset gives "NA", and report set with
        /// usher unset gives "PR". Any other combination prints ReportDateTime with AM/PM, e.g.
        /// 08:15 as "08:15 AM". When only usher is set, that last case prints the 1900 value itself
        /// as "12:00 AM".
        /// </summary>
        public String ReportIn
        {
            get
            {
                // Convert.ToDateTime parses with the current culture; since day and month are both
                // 01, the result is 1900-01-01 midnight whether the culture reads day or month
                // first.
                if ((ReportDateTime == Convert.ToDateTime("01/01/1900"))
                    && (UsherDateTime == Convert.ToDateTime("01/01/1900")))
                {
                    return "NA";
                }
                else if ((ReportDateTime != Convert.ToDateTime("01/01/1900"))
                    && (UsherDateTime == Convert.ToDateTime("01/01/1900")))
                {
                    return "PR";
                }
                else
                {
                    return ReportDateTime.ToString("hh:mm tt");
                }
            }
        }
        
        /// <summary>
        /// Follows ReportIn's cases but returns an empty string where ReportIn gives "NA" or "PR",
        /// and otherwise prints UsherDateTime. When only ReportDateTime is set, UsherIn is blank.
        /// </summary>
        public String UsherIn
        {
            get
            {
                if ((ReportDateTime == Convert.ToDateTime("01/01/1900"))
                    && (UsherDateTime == Convert.ToDateTime("01/01/1900")))
                {
                    return "";
                }
                else if ((ReportDateTime != Convert.ToDateTime("01/01/1900"))
                    && (UsherDateTime == Convert.ToDateTime("01/01/1900")))
                {
                    return "";
                }
                else
                {
                    return UsherDateTime.ToString("hh:mm tt");
                }
            }
        }

        /// <summary>
        /// Blank for statuses X (3) and N (4); otherwise CheckInDateTime with AM/PM.
        /// AppointmentStatus.Value throws InvalidOperationException when AppointmentStatus is null.
        /// </summary>
        public String CheckIn
        {
            get
            {
                if ((AppointmentStatus.Value == (int)ERAReader.BO.Common.ConstantsEnums.AppointmentStatus.X)
                        || (AppointmentStatus.Value == (int)ERAReader.BO.Common.ConstantsEnums.AppointmentStatus.N))
                {
                    return "";
                }
                else
                {
                    return CheckInDateTime.ToString("hh:mm tt");
                }
            }
        }        

        /// <summary>
        /// Same status rule as CheckIn, applied to CheckOutDateTime.
        /// </summary>
        public String CheckOut
        {
            get
            {
                if ((AppointmentStatus.Value == (int)ERAReader.BO.Common.ConstantsEnums.AppointmentStatus.X)
                        || (AppointmentStatus.Value == (int)ERAReader.BO.Common.ConstantsEnums.AppointmentStatus.N))
                {
                    return "";
                }
                else
                {
                    return CheckOutDateTime.ToString("hh:mm tt");
                }
            }
        }

        /// <summary>
        /// Blank for statuses X and N; otherwise check-in to check-out in whole minutes, with the
        /// int cast truncating. For example, 10:05:00 to 10:47:40 is 42.67 minutes and gives "42
        /// M".
        /// </summary>
        public String ActualDuration
        {
            get
            {
                if ((AppointmentStatus.Value == (int)ERAReader.BO.Common.ConstantsEnums.AppointmentStatus.X)
                        || (AppointmentStatus.Value == (int)ERAReader.BO.Common.ConstantsEnums.AppointmentStatus.N))
                {
                    return "";
                }
                else
                {
                    return (int)(CheckOutDateTime - CheckInDateTime).TotalMinutes + " M";
                }
            }
        }
        public Boolean updateCheckInOut { get; set; }

        public Boolean updateReportInUsherIn { get; set; }

        /// <summary>
        /// Date part of StartDateTime in the same month/day/year form as DOB.
        /// </summary>
        public String AppDate
        {
            get
            {
                return StartDateTime.ToString("MM/dd/yyyy");
            }
        }
        /// <summary>
        /// When false, ShowAppointment treats the actual duration as 0 whatever the check-in and
        /// check-out times are.
        /// </summary>
        public bool isPatientApptCompleted { get; set; }
        public decimal? LocationId { get; set; }
        public String RowColor { get; set; }
        public decimal?[] ArrLocationId { get; set; }
        public String[] ArrRowColor { get; set; }

        /// <summary>
        /// Returns "Y" or "N" by matching this appointment against the duration search. A filter is
        /// active when its txt property is not the empty string, so a null txt value also turns it
        /// on. With both filters active, a match on either gives "Y"; with one active, only that
        /// comparison decides; with none, the result is "Y". ActualDuration is always read, so
        /// AppointmentStatus must be set even with no filter.
        /// </summary>
        public string ShowAppointment
        {
            get
            {
                int apmtDuaration;

                if (Duration == "")
                {
                    apmtDuaration = 0;
                }
                else
                {
                    // Replace turns "45 M" into "45  ", and Convert.ToInt32 accepts the
                    // surrounding whitespace, giving 45.
                    apmtDuaration = Convert.ToInt32(Duration.Replace("M", " "));
                }

                int apmtActuaDuaration;
                if (ActualDuration == "")
                {
                    apmtActuaDuaration = 0;
                }
                else
                {
                    apmtActuaDuaration = Convert.ToInt32(ActualDuration.Replace("M", " "));
                }


                // Actual duration counts only for completed appointments, so an open appointment
                // matches a duration search only when SrchApptDuration is 0.
                if (!isPatientApptCompleted)
                {
                    apmtActuaDuaration = 0;
                }


                // Both filters set means OR, not AND. For example, SrchApptLength 30 and
                // SrchApptDuration 40 on a 09:00–09:30 slot give "Y" from the length alone.
                if (txtApptLength != "" && txtApptDuration != "")
                {
                    if (apmtDuaration == SrchApptLength || apmtActuaDuaration == SrchApptDuration)
                        return "Y";
                    else
                        return "N";
                }

                if (txtApptLength != "" && txtApptDuration == "")
                {
                    if (apmtDuaration == SrchApptLength)
                        return "Y";
                    else
                        return "N";
                }

                if (txtApptLength == "" && txtApptDuration != "")
                {
                    if (apmtActuaDuaration == SrchApptDuration)
                        return "Y";
                    else
                        return "N";
                }

                // No filter text is set, so the appointment is shown.
                return "Y";
            }
        }


        /// <summary>
        /// Minute values that ShowAppointment compares against the scheduled and actual lengths;
        /// each counts only when its txt property is not empty.
        /// </summary>
        public int SrchApptLength { get; set; }
        public int SrchApptDuration { get; set; }
        /// <summary>
        /// Tested only against the empty string in ShowAppointment to switch the matching Srch
        /// filter on; its text is never parsed there.
        /// </summary>
        public string txtApptLength { get; set; }
        public string txtApptDuration { get; set; }

        public decimal BillId { get; set; }
        public decimal BillClientId { get; set; }
        public string BillingNotes { get; set; }
        public string CPTCodes { get; set; }
        public string ICDCodes { get; set; }
        public string BillCreatedBy { get; set; }
        public string BillModifiedBy { get; set; }


        public DateTime BillCreatedOn { get; set; }
        public DateTime BillModifiedOn { get; set; }
        public DateTime? AdmissionDate { get; set; }
        public DateTime? DischargeDate { get; set; }
        public decimal? AccountBalance { get; set; }

        public decimal? PatientPaid { get; set; }
        public decimal? PatientWaived { get; set; }
    }    
}

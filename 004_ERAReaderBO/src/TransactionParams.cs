/*
 * Filter and paging inputs for a transaction query: the client, optional date-of-service and
 * balance ranges, location, insurance name, chart number and patient names, plus page number and
 * size.
 */
using System;

namespace ERAReader.BO
{
    public class TransactionParams
    {

        public decimal ClientID { get; set; }
        public DateTime? MinDateOfService { get; set; }
        public DateTime? MaxDateOfService { get; set; }

        public string City { get; set; }
        public string State { get; set; }
        public string InsuranceName { get; set; }
        public string Zipcode { get; set; }
        /// <summary>
        /// PageNumber and PageSize are non-nullable and read as 0 when unset.
        /// </summary>
        public int PageNumber { get; set; }
        public int PageSize { get; set; }

        public decimal? MinBalance { get; set; }
        public decimal? MaxBalance { get; set; }

        public string ChartNo { get; set; }
        public string LastName { get; set; }
        public string FirstName { get; set; }

    }
}

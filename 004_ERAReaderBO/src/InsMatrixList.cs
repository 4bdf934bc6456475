/*
 * Holds a page of insurance matrix rows as a list of InsMatrixReport, with settable row and page
 * totals and the same text fields as a single row.
 */
using System.Collections.Generic;

namespace ERAReader.BO
{
    public class InsMatrixList:List<InsMatrixReport>
    {

      public int TotalRows { get; set; }
      public int TotalPages { get; set; }

        public string ClientName { get; set; }

     public string InsName { get; set; }

     public string Participation { get; set; }

     public string Termination { get; set; }

     public string Pin { get; set; }
    }
}

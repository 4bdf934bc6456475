/*
 * A List of Claim with an extra settable TotalCount, kept separate from the list's own Count.
 */
using System.Collections.Generic;

namespace ERAReader.BO
{
    public class ClaimCollection : List<Claim>
    {
        public int TotalCount { get; set; }
    }
}

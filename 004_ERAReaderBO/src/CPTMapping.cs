/*
 * Settings record linking a client, a provider and an optional insurance to a type, with active
 * and delete flags; it holds no logic.
 */
using System;

namespace ERAReader.BO
{
    public class CPTMapping
    {
        public int ClientID { get; set; }             
        public string Type { get; set; }
        public bool Avtice { get; set; }
        public bool Delete { get; set; }
        public int ProviderID { get; set; }
        public int? InsuranceID { get; set; }      
    }
}

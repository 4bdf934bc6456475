/*
 * Extension method that returns the index of the first array element containing a given substring,
 * using a case-sensitive match, or -1 when none does.
 */
using System;
using System.Linq;

namespace StringExtras
{
    public static class XString
    {
        public static int FirstIndexOf(this string[] Source, string SubString)
        {
            try
            {
                return Array.FindIndex(Source, s => s.Contains(SubString));
            }
            catch (ArgumentNullException ex)
            {
                throw ex;
            }
        }
    }
}

/*
 * Holds a taxonomy string and a zip code; it has no logic.
 */
namespace ERAReader.BO
{
    public class ClientType
    {
        public string Taxonomy { get; set; }
        public string zip{ get; set; }

    }
}

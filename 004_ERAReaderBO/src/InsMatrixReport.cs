/*
 * Represents one insurance matrix row; client, insurance, participation, termination and pin are
 * all kept as strings.
 */
namespace ERAReader.BO
{
    public class InsMatrixReport
    {

        public string ClientName { get; set; }

        public string InsName { get; set; }

        public string Participation { get; set; }

        public string Termination { get; set; }

        public string Pin { get; set; }
    }
}

using ERAReader.DAL;
using Xunit;

namespace ERAReader.Tests
{
    public class CryptographyTests
    {
        // What Encrypt stores (tax ids, NPIs, names), Decrypt gives back.
        [Fact]
        public void DalDecryptReturnsWhatEncryptGave()
        {
            string plain = "Dr. Zoë O'Brien, 123-45-6789, NPI 1234567893";
            string cipher = Cryptography.Encrypt(plain);

            Assert.NotEqual(plain, cipher);
            Assert.Equal(plain, Cryptography.Decrypt(cipher));
        }

    }
}

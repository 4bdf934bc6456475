using ERAReader.DAL;
using Xunit;

namespace ERAReader.Tests
{
    public class CryptographyTests
    {
        // J28: what Encrypt stores (tax ids, NPIs, names), Decrypt gives back.
        [Fact]
        public void DalDecryptReturnsWhatEncryptGave()
        {
            string plain = "Dr. Zoë O'Brien, 123-45-6789, NPI 1234567893";
            string cipher = Cryptography.Encrypt(plain);

            Assert.NotEqual(plain, cipher);
            Assert.Equal(plain, Cryptography.Decrypt(cipher));
        }

        // ERAReader.SaveinToDB finds the client by comparing Encrypt(payee tax id) with the stored
        // encrypted value, so the same text must always encrypt the same way.
        [Fact]
        public void DalEncryptIsTheSameForTheSameText()
        {
            Assert.Equal(Cryptography.Encrypt("123456789"), Cryptography.Encrypt("123456789"));
        }
    }
}

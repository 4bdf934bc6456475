''' <summary>
''' 001's Cryptography must give back what it encrypted (client names, tax ids and NPIs are
''' stored encrypted and decrypted before a 270 is built).
''' </summary>
Public Class CryptographyTests
    <Fact>
    Public Sub DecryptReturnsWhatEncryptWrote()
        Dim plain As String = "SAMPLE CLINIC, PC & Søn 1234567893"
        Dim cipher As String = EligibilityCheckHelper.Cryptography.Encrypt(plain)
        Assert.NotEqual(plain, cipher)
        Assert.Equal(plain, EligibilityCheckHelper.Cryptography.Decrypt(cipher))
    End Sub
End Class

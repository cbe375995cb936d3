Imports System
Imports System.Security.Cryptography

Public NotInheritable Class TripleDesCipher

#Region " // Declarations "

    Private m_Cryptography As SymmetricAlgorithm

#End Region

    ''' <summary>
    ''' Initializes a new instance of the <see cref="TripleDesCipher" /> class.
    ''' </summary>
    Public Sub New()

        m_Cryptography = New TripleDESCryptoServiceProvider
        m_Cryptography.Key = Convert.FromBase64String("7+lR0WDnhsck34Dr9NQJZhKr4eMAXBaY")
        m_Cryptography.IV = Convert.FromBase64String("MDIwNDA2MDgwMTAzMDUwNw==")

    End Sub

    ''' <summary>
    ''' Decrypts Base64 text with the class's key and IV and returns it as text.
    ''' </summary>
    Public Function DecryptString(ByVal value As String) As String

        Dim buffer As Byte() = Convert.FromBase64String(value)
        Return System.Text.Encoding.UTF8.GetString(m_Cryptography.CreateDecryptor().TransformFinalBlock(buffer, 0, buffer.Length))

    End Function

End Class

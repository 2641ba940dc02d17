''' <summary>
''' Decrypts Base64 text with a symmetric algorithm picked through one of the SetServiceProvider
''' overloads, which must run before Decrypting because m_Service starts as Nothing. Decrypting
''' turns the text key into bytes with GetLegalKey, sets them as key and IV, and reads plaintext
''' through a CryptoStream.
''' </summary>
Public Class ClassCrypto
    Private m_Service As Security.Cryptography.SymmetricAlgorithm
    Enum ServiceProviderEnum
        [int]
        DES
        RC2
        Rijndael
    End Enum
    Sub New()
    End Sub
    Public Sub SetServiceProvider(ByVal NetSelected As ClassCrypto.ServiceProviderEnum)
        ' Selecting [int] matches no Case, so the provider already set, or Nothing, stays in
        ' place.
        Select Case NetSelected
            Case ClassCrypto.ServiceProviderEnum.DES
                Me.m_Service = New Security.Cryptography.DESCryptoServiceProvider
            Case ClassCrypto.ServiceProviderEnum.RC2
                Me.m_Service = New Security.Cryptography.RC2CryptoServiceProvider
            Case ClassCrypto.ServiceProviderEnum.Rijndael
                Me.m_Service = New Security.Cryptography.RijndaelManaged
        End Select
    End Sub
    Public Sub SetServiceProvider(ByVal ServiceProvider As Security.Cryptography.SymmetricAlgorithm)
        Me.m_Service = ServiceProvider
    End Sub
    Private Function GetLegalKey(ByVal Key As String) As Byte()
        Dim sTemp As String
        ' The size starts at MinSize and grows by SkipSize until it covers the key's bit count,
        ' then the key is padded with spaces to that size; with MinSize 128 and SkipSize 64, a
        ' 20-character key (160 bits) moves to 192 bits, so 24 characters.
        If Me.m_Service.LegalKeySizes.Length > 0 Then
            Dim lessSize As Integer = 0, moreSize As Integer = _
                Me.m_Service.LegalKeySizes(0).MinSize
            Do While (Key.Length * 8 > moreSize)
                lessSize = moreSize
                moreSize = moreSize + _
                    Me.m_Service.LegalKeySizes(0).SkipSize
            Loop
            sTemp = Key.PadRight(CInt(moreSize / 8), " "c)
        Else
            sTemp = Key
        End If
        Return System.Text.Encoding.Default.GetBytes(sTemp)
    End Function
    Public Function Decrypting(ByVal Source As String, ByVal Key As String) As String
        Dim sTarget As String = ""
        Dim bytesSource As Byte() = Convert.FromBase64String(Source)
        Dim streamInput As New System.IO.MemoryStream(bytesSource, _
            0, bytesSource.Length)
        Dim streamReader As System.IO.StreamReader
        Dim streamCrypto As Security.Cryptography.CryptoStream
        Dim transform As Security.Cryptography.ICryptoTransform
        Dim rgbKey As Byte()
        rgbKey = Me.GetLegalKey(Key)
        Me.m_Service.Key = rgbKey
        ' The same bytes serve as key and IV, so the encrypting side must use the identical pair.
        Me.m_Service.IV = rgbKey
        transform = Me.m_Service.CreateDecryptor()
        streamCrypto = New Security.Cryptography.CryptoStream( _
            streamInput, transform, _
            Security.Cryptography.CryptoStreamMode.Read)
        ' Exceptions while reading the stream return an empty string; invalid Base64 throws
        ' earlier and reaches the caller.
        Try
            streamReader = New System.IO.StreamReader(streamCrypto)
            Dim sResult As String = streamReader.ReadToEnd
            sTarget = sResult
        Catch ex As Exception
        End Try
        Return sTarget
    End Function
End Class

' Stand-in for the Windows CryptoAPI functions of advapi32.dll that clsCryptFile declares, with the
' same names and signatures (handles are Integers, as in those declarations). It acts as the
' "Microsoft Base Cryptographic Provider v1.0" (PROV_RSA_FULL) does for what the class asks of it:
' an MD5 hash of the password's ANSI (Shift_JIS) bytes; CryptDeriveKey(CALG_RC4) takes the
' provider's default key length of 40 bits, that is the first 5 bytes of the hash, followed by the
' default salt of 11 zero bytes, as the RC4 key; CryptEncrypt / CryptDecrypt run RC4 in place, the
' stream going on from call to call until a call marked Final. A key container here holds no
' key-exchange key pair, so the calls that need one (CryptGetUserKey, and CryptExportKey /
' CryptImportKey of a SIMPLEBLOB) fail as they do on a container without one.
Public Module CryptoApi

    Private Const PROV_RSA_FULL As Integer = 1
    Private Const CALG_MD5 As Integer = &H8003
    Private Const CALG_RC4 As Integer = &H6801
    Private Const BaseProvider As String = "Microsoft Base Cryptographic Provider v1.0"
    ' Base provider: 40-bit RC4 keys with 88 bits (11 bytes) of salt, zero unless asked otherwise.
    Private Const KeyBytes As Integer = 5
    Private Const SaltBytes As Integer = 11

    Private ReadOnly HandleTable As New Dictionary(Of Integer, Object)
    Private LastHandle As Integer

    Private Class Context
    End Class

    Private Class HashObject
        Public ReadOnly Data As New IO.MemoryStream
    End Class

    Private Class RC4Key
        Private ReadOnly mKey() As Byte
        Private ReadOnly S(255) As Byte
        Private i, j As Integer

        Public Sub New(ByVal key() As Byte)
            mKey = key
            Reset()
        End Sub

        Public Sub Reset()
            For n As Integer = 0 To 255
                S(n) = CByte(n)
            Next
            j = 0
            For n As Integer = 0 To 255
                j = (j + S(n) + mKey(n Mod mKey.Length)) And 255
                Swap(n, j)
            Next
            i = 0 : j = 0
        End Sub

        Public Sub Crypt(ByVal data() As Byte, ByVal count As Integer)
            For n As Integer = 0 To count - 1
                i = (i + 1) And 255
                j = (j + S(i)) And 255
                Swap(i, j)
                data(n) = data(n) Xor S((CInt(S(i)) + S(j)) And 255)
            Next
        End Sub

        Private Sub Swap(ByVal a As Integer, ByVal b As Integer)
            Dim t As Byte = S(a) : S(a) = S(b) : S(b) = t
        End Sub
    End Class

    Private Function NewHandle(ByVal obj As Object) As Integer
        SyncLock HandleTable
            LastHandle += 1
            HandleTable(LastHandle) = obj
            Return LastHandle
        End SyncLock
    End Function

    Private Function Lookup(Of T As Class)(ByVal h As Integer) As T
        Dim obj As Object = Nothing
        SyncLock HandleTable
            HandleTable.TryGetValue(h, obj)
        End SyncLock
        Return TryCast(obj, T)
    End Function

    Private Function Release(Of T As Class)(ByVal h As Integer) As Integer
        If Lookup(Of T)(h) Is Nothing Then Return 0
        SyncLock HandleTable
            HandleTable.Remove(h)
        End SyncLock
        Return 1
    End Function

    ' The base-provider RC4 key: the key bytes followed by 11 bytes of zero salt.
    Private Function NewRC4Key(ByVal keyPart() As Byte) As RC4Key
        Dim key(KeyBytes + SaltBytes - 1) As Byte
        Array.Copy(keyPart, key, KeyBytes)
        Return New RC4Key(key)
    End Function

    Public Function CryptAcquireContext(ByRef phProv As Integer, ByVal pszContainer As String, ByVal pszProvider As String, ByVal dwProvType As Integer, ByVal dwFlags As Integer) As Integer
        Dim name As String = If(pszProvider, "").TrimEnd(ChrW(0))
        If dwProvType <> PROV_RSA_FULL OrElse (name <> "" AndAlso name <> BaseProvider) Then Return 0
        phProv = NewHandle(New Context)
        Return 1
    End Function

    Public Function CryptReleaseContext(ByVal hProv As Integer, ByVal dwFlags As Integer) As Integer
        Return Release(Of Context)(hProv)
    End Function

    Public Function CryptCreateHash(ByVal hProv As Integer, ByVal Algid As Integer, ByVal hKey As Integer, ByVal dwFlags As Integer, ByRef phHash As Integer) As Integer
        If Lookup(Of Context)(hProv) Is Nothing OrElse Algid <> CALG_MD5 OrElse hKey <> 0 Then Return 0
        phHash = NewHandle(New HashObject)
        Return 1
    End Function

    ' The string goes over as ANSI bytes, of which the first cbData are hashed.
    Public Function CryptHashData(ByVal hHash As Integer, ByVal pbData As String, ByVal cbData As Integer, ByVal dwFlags As Integer) As Integer
        Dim hash As HashObject = Lookup(Of HashObject)(hHash)
        If hash Is Nothing Then Return 0
        Dim bytes() As Byte = Text.Encoding.GetEncoding("Shift_JIS").GetBytes(If(pbData, ""))
        hash.Data.Write(bytes, 0, Math.Min(cbData, bytes.Length))
        Return 1
    End Function

    Public Function CryptDestroyHash(ByVal hHash As Integer) As Integer
        Return Release(Of HashObject)(hHash)
    End Function

    ' Flags 0 only: the default key length and the zero salt.
    Public Function CryptDeriveKey(ByVal hProv As Integer, ByVal Algid As Integer, ByVal hBaseData As Integer, ByVal dwFlags As Integer, ByRef phKey As Integer) As Integer
        Dim hash As HashObject = Lookup(Of HashObject)(hBaseData)
        If Lookup(Of Context)(hProv) Is Nothing OrElse hash Is Nothing OrElse Algid <> CALG_RC4 OrElse dwFlags <> 0 Then Return 0
        Dim digest() As Byte
        Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            digest = md5.ComputeHash(hash.Data.ToArray())
        End Using
        phKey = NewHandle(NewRC4Key(digest))
        Return 1
    End Function

    ' An RC4 session key from random bytes. Key pairs (AT_KEYEXCHANGE, AT_SIGNATURE) are not made.
    Public Function CryptGenKey(ByVal hProv As Integer, ByVal Algid As Integer, ByVal dwFlags As Integer, ByRef phKey As Integer) As Integer
        If Lookup(Of Context)(hProv) Is Nothing OrElse Algid <> CALG_RC4 Then Return 0
        Dim keyPart(KeyBytes - 1) As Byte
        Using rng As New Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(keyPart)
        End Using
        phKey = NewHandle(NewRC4Key(keyPart))
        Return 1
    End Function

    ' The container holds no key pair.
    Public Function CryptGetUserKey(ByVal hProv As Integer, ByVal dwKeySpec As Integer, ByRef phUserKey As Integer) As Integer
        Return 0
    End Function

    ' A SIMPLEBLOB is encrypted with a key-exchange public key, which no container here holds.
    Public Function CryptExportKey(ByVal hKey As Integer, ByVal hExpKey As Integer, ByVal dwBlobType As Integer, ByVal dwFlags As Integer, ByVal pbData() As Byte, ByRef pdwDataLen As Integer) As Integer
        Return 0
    End Function

    ' A SIMPLEBLOB is decrypted with the container's key-exchange private key, which it does not hold.
    Public Function CryptImportKey(ByVal hProv As Integer, ByRef pbData() As Byte, ByVal dwDataLen As Integer, ByVal hPubKey As Integer, ByVal dwFlags As Integer, ByRef phKey As Integer) As Integer
        Return 0
    End Function

    Public Function CryptDestroyKey(ByVal hKey As Integer) As Integer
        Return Release(Of RC4Key)(hKey)
    End Function

    ' RC4 in place over the first pcbData bytes (the length is unchanged). After the Final call the
    ' key starts its stream again.
    Public Function CryptEncrypt(ByVal hKey As Integer, ByVal hHash As Integer, ByVal Final As Integer, ByVal dwFlags As Integer, ByVal pbData() As Byte, ByRef pcbData As Integer, ByVal cbBuffer As Integer) As Integer
        Dim key As RC4Key = Lookup(Of RC4Key)(hKey)
        If key Is Nothing OrElse hHash <> 0 OrElse pcbData > cbBuffer OrElse pcbData > pbData.Length Then Return 0
        key.Crypt(pbData, pcbData)
        If Final <> 0 Then key.Reset()
        Return 1
    End Function

    Public Function CryptDecrypt(ByVal hKey As Integer, ByVal hHash As Integer, ByVal Final As Integer, ByVal dwFlags As Integer, ByVal pbData() As Byte, ByRef pdwDataLen As Integer) As Integer
        Dim key As RC4Key = Lookup(Of RC4Key)(hKey)
        If key Is Nothing OrElse hHash <> 0 OrElse pdwDataLen > pbData.Length Then Return 0
        key.Crypt(pbData, pdwDataLen)
        If Final <> 0 Then key.Reset()
        Return 1
    End Function

End Module

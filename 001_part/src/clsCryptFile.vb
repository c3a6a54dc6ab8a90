Imports System.IO

''' <summary>
''' Encrypts or decrypts one file into another with the Windows CryptoAPI RC4 cipher. Callers set
''' InFile, OutFile and Password, then call Encrypt or Decrypt. They can listen to Crypting for
''' per-chunk progress and to Crypted for the end of the run.
''' </summary>
Friend Class clsCryptFile

    '**************************************************************************
    '　関数宣言
    '**************************************************************************
    '


    '**************************************************************************
    '　定数宣言
    '**************************************************************************
    '
    ' アルゴリズムの種類
    Private Const ALG_CLASS_ANY As Integer = 0
    Private Const ALG_CLASS_SIGNATURE As Integer = 8192
    Private Const ALG_CLASS_MSG_ENCRYPT As Integer = 16384
    Private Const ALG_CLASS_DATA_ENCRYPT As Integer = 24576
    Private Const ALG_CLASS_HASH As Integer = 32768
    Private Const ALG_CLASS_KEY_EXCHANGE As Integer = 40960

    ' アルゴリズムの形式
    Private Const ALG_TYPE_ANY As Integer = 0
    Private Const ALG_TYPE_DSS As Integer = 512
    Private Const ALG_TYPE_RSA As Integer = 1024
    Private Const ALG_TYPE_BLOCK As Integer = 1536
    Private Const ALG_TYPE_STREAM As Integer = 2048

    ' アルゴリズムのID
    Private Const ALG_SID_ANY As Integer = 0

    ' RSA 公開鍵のアルゴリズムのいずれかを選択する
    Private Const ALG_SID_RSA_ANY As Integer = 0
    Private Const ALG_SID_RSA_PKCS As Integer = 1
    Private Const ALG_SID_RSA_MSATWORK As Integer = 2
    Private Const ALG_SID_RSA_ENTRUST As Integer = 3
    Private Const ALG_SID_RSA_PGP As Integer = 4

    ' DSS 公開鍵のアルゴリズムのいずれかを選択する
    Private Const ALG_SID_DSS_ANY As Integer = 0
    Private Const ALG_SID_DSS_PKCS As Integer = 1
    Private Const ALG_SID_DSS_DMS As Integer = 2

    ' ブロック暗号化アルゴリズム
    Private Const ALG_SID_DES As Integer = 1
    Private Const ALG_SID_3DES As Integer = 3
    Private Const ALG_SID_DESX As Integer = 4
    Private Const ALG_SID_IDEA As Integer = 5
    Private Const ALG_SID_CAST As Integer = 6
    Private Const ALG_SID_SAFERSK64 As Integer = 7
    Private Const ALD_SID_SAFERSK128 As Integer = 8

    ' ブロック暗号ののモード設定
    Private Const CRYPT_MODE_CBCI As Integer = 6
    Private Const CRYPT_MODE_CFBP As Integer = 7
    Private Const CRYPT_MODE_OFBP As Integer = 8
    Private Const CRYPT_MODE_CBCOFM As Integer = 9
    Private Const CRYPT_MODE_CBCOFMI As Integer = 10

    ' ストリーム暗号化アルゴリズム
    Private Const ALG_SID_RC2 As Integer = 2
    Private Const ALG_SID_RC4 As Integer = 1
    Private Const ALG_SID_SEAL As Integer = 2

    ' ハッシュアルゴリズム
    Private Const ALG_SID_MD2 As Integer = 1
    Private Const ALG_SID_MD4 As Integer = 2
    Private Const ALG_SID_MD5 As Integer = 3
    Private Const ALG_SID_SHA As Integer = 4
    Private Const ALG_SID_MAC As Integer = 5
    Private Const ALG_SID_RIPEMD As Integer = 6
    Private Const ALG_SID_RIPEMD160 As Integer = 7
    Private Const ALG_SID_SSL3SHAMD5 As Integer = 8

    ' 例
    Private Const ALG_SID_EXAMPLE As Integer = 80

    ' アルゴリズム・クラス (ALG_CLASS_*)
    ' アルゴリズムの形式 (ALG_TYPE_*)
    ' アルゴリズム・サブ ID (ALG_SID_*)
    Private Const CALG_MD2 As Integer = (ALG_CLASS_HASH Or ALG_TYPE_ANY Or ALG_SID_MD2)
    Private Const CALG_MD4 As Integer = (ALG_CLASS_HASH Or ALG_TYPE_ANY Or ALG_SID_MD4)
    ''' <summary>
    ''' Each CALG value ORs a class, a type and a sub-ID. For example, MD5 is 32768 Or 0 Or 3 =
    ''' 32771, the hash used to turn a password into a key.
    ''' </summary>
    Private Const CALG_MD5 As Integer = (ALG_CLASS_HASH Or ALG_TYPE_ANY Or ALG_SID_MD5)
    Private Const CALG_SHA As Integer = (ALG_CLASS_HASH Or ALG_TYPE_ANY Or ALG_SID_SHA)
    Private Const CALG_MAC As Integer = (ALG_CLASS_HASH Or ALG_TYPE_ANY Or ALG_SID_MAC)
    Private Const CALG_RSA_SIGN As Integer = (ALG_CLASS_SIGNATURE Or ALG_TYPE_RSA Or ALG_SID_RSA_ANY)
    Private Const CALG_DSS_SIGN As Integer = (ALG_CLASS_SIGNATURE Or ALG_TYPE_DSS Or ALG_SID_DSS_ANY)
    Private Const CALG_RSA_KEYX As Integer = (ALG_CLASS_KEY_EXCHANGE Or ALG_TYPE_RSA Or ALG_SID_RSA_ANY)
    Private Const CALG_DES As Integer = (ALG_CLASS_DATA_ENCRYPT Or ALG_TYPE_BLOCK Or ALG_SID_DES)
    Private Const CALG_RC2 As Integer = (ALG_CLASS_DATA_ENCRYPT Or ALG_TYPE_BLOCK Or ALG_SID_RC2)
    ''' <summary>
    ''' RC4 works out to 24576 Or 2048 Or 1 = 26625. It is the cipher for both the generated session
    ''' key and the password-derived key.
    ''' </summary>
    Private Const CALG_RC4 As Integer = (ALG_CLASS_DATA_ENCRYPT Or ALG_TYPE_STREAM Or ALG_SID_RC4)
    Private Const CALG_SEAL As Integer = (ALG_CLASS_DATA_ENCRYPT Or ALG_TYPE_STREAM Or ALG_SID_SEAL)

    Private Const CRYPT_VERIFYCONTEXT As Integer = &HF0000000
    Private Const CRYPT_NEWKEYSET As Integer = &H8
    Private Const CRYPT_DELETEKEYSET As Integer = &H10
    Private Const CRYPT_EXPORTABLE As Integer = &H1
    Private Const CRYPT_USER_PROTECTED As Integer = &H2
    Private Const CRYPT_CREATE_SALT As Integer = &H4
    Private Const CRYPT_UPDATE_KEY As Integer = &H8

    Private Const SIMPLEBLOB As Integer = &H1
    Private Const PUBLICKEYBLOB As Integer = &H6
    Private Const PRIVATEKEYBLOB As Integer = &H7

    Private Const AT_KEYEXCHANGE As Integer = 1
    Private Const AT_SIGNATURE As Integer = 2

    Private Const CRYPT_USERDATA As Integer = 1

    Private Const KP_IV As Integer = 1
    Private Const KP_SALT As Integer = 2
    Private Const KP_PADDING As Integer = 3
    Private Const KP_MODE As Integer = 4
    Private Const KP_MODE_BITS As Integer = 5
    Private Const KP_PERMISSIONS As Integer = 6
    Private Const KP_ALGID As Integer = 7
    Private Const KP_BLOCKLEN As Integer = 8

    Private Const PKCS5_PADDING As Integer = 1

    Private Const CRYPT_MODE_CBC As Integer = 1
    Private Const CRYPT_MODE_ECB As Integer = 2
    Private Const CRYPT_MODE_OFB As Integer = 3
    Private Const CRYPT_MODE_CFB As Integer = 4
    Private Const CRYPT_MODE_CTS As Integer = 5

    Private Const CRYPT_ENCRYPT As Integer = 1
    Private Const CRYPT_DECRYPT As Integer = 2
    Private Const CRYPT_EXPORT As Integer = 4
    Private Const CRYPT_READ As Integer = 8
    Private Const CRYPT_WRITE As Integer = 16
    Private Const CRYPT_MAC As Integer = 32

    Private Const HP_ALGID As Integer = 1
    Private Const HP_HASHVAL As Integer = 2
    Private Const HP_HASHSIZE As Integer = 4

    Private Const PP_ENUMALGS As Integer = 1
    Private Const PP_ENUMCONTAINERS As Integer = 2
    Private Const PP_IMPTYPE As Integer = 3
    Private Const PP_NAME As Integer = 4
    Private Const PP_VERSION As Integer = 5
    Private Const PP_CONTAINER As Integer = 6

    Private Const CRYPT_FIRST As Integer = 1
    Private Const CRYPT_NEXT As Integer = 2

    Private Const CRYPT_IMPL_HARDWARE As Integer = 1
    Private Const CRYPT_IMPL_SOFTWARE As Integer = 2
    Private Const CRYPT_IMPL_MIXED As Integer = 3
    Private Const CRYPT_IMPL_UNKNOWN As Integer = 4

    Private Const PP_CLIENT_HWND As Integer = 1

    Private Const PROV_RSA_FULL As Integer = 1
    Private Const PROV_RSA_SIG As Integer = 2
    Private Const PROV_DSS As Integer = 3
    Private Const PROV_FORTEZZA As Integer = 4
    Private Const PROV_MS_EXCHANGE As Integer = 5
    Private Const PROV_SSL As Integer = 6
    Private Const PROV_STT_MER As Integer = 7
    Private Const PROV_STT_ACQ As Integer = 8
    Private Const PROV_STT_BRND As Integer = 9
    Private Const PROV_STT_ROOT As Integer = 10
    Private Const PROV_STT_ISS As Integer = 11

    Private Const GENERIC_READ As Integer = &H80000000
    Private Const GENERIC_WRITE As Integer = &H40000000

    Private Const FILE_SHARE_READ As Integer = &H1
    Private Const FILE_ATTRIBUTE_NORMAL As Integer = &H80
    Private Const OPEN_EXISTING As Integer = 3
    Private Const CREATE_ALWAYS As Integer = 2


    '**************************************************************************
    '　イベント
    '**************************************************************************
    '
    Public Event Crypting(ByVal CryptBytes As Integer, ByVal FileBytes As Integer)
    ''' <summary>
    ''' Crypted is raised from the Finally blocks, so it fires once per Encrypt or Decrypt call
    ''' whether the call succeeded, returned False early or threw.
    ''' </summary>
    Public Event Crypted()

    '**************************************************************************
    '　Private変数
    '**************************************************************************
    '
    Private m_strInFile As String
    Private m_strOutFile As String
    ''' <summary>
    ''' An empty password selects the mode that uses a random session key; any other value selects
    ''' the mode that derives the key from the password.
    ''' </summary>
    Private m_strPassword As String


    '**************************************************************************
    '　プロパティ
    '**************************************************************************
    '
    Private Const ENCRYPT_BLOCK_SIZE As Integer = 2
    ''' <summary>
    ''' Passed to CryptDeriveKey in both directions, so one password gives the same RC4 key for
    ''' encrypting and decrypting.
    ''' </summary>
    Private Const ENCRYPT_ALGORITHM As Integer = CALG_RC4

    ''' <summary>
    ''' Read-only and hidden flags of the last file given to GetFileAttributes, kept on the instance
    ''' so SetFileAttributes can apply them later. GetFileAttributes must run first on the same
    ''' instance.
    ''' </summary>
    Private mblnReadOnly As Boolean
    Private mblnHidden As Boolean


    ''' <summary>
    ''' Records whether the file is read-only and whether it is hidden into the two flag fields. It
    ''' returns True or throws, never False, so a missing or unreadable path reaches the caller as
    ''' an exception.
    ''' </summary>
    Private Function GetFileAttributes(ByVal strFilePath As String) As Boolean

        Try
            Dim Attr As IO.FileAttributes
            Dim Info As IO.FileInfo

            ' Clearing both flags first stops a value from an earlier file from carrying over to
            ' this one.
            mblnReadOnly = False
            mblnHidden = False

            Attr = File.GetAttributes(strFilePath)
            Info = New IO.FileInfo(strFilePath)

            If (Attr And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                mblnReadOnly = True
            End If
            If (Info.Attributes And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden Then
                mblnHidden = True
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Applies the recorded flags by OR-ing them into the file's current attributes. It only adds
    ''' flags and never removes one, so a file that gained read-only after the recording keeps it.
    ''' </summary>
    Private Function SetFileAttributes(ByVal strFilePath As String) As Boolean

        Try
            Dim Attr As IO.FileAttributes
            Dim Info As IO.FileInfo

            Attr = File.GetAttributes(strFilePath)
            Info = New IO.FileInfo(strFilePath)

            If mblnReadOnly Then
                File.SetAttributes(strFilePath, Attr Or IO.FileAttributes.ReadOnly)
            End If
            If mblnHidden Then
                Info.Attributes = Info.Attributes Or System.IO.FileAttributes.Hidden
            End If

        Catch ex As Exception
            Throw ex
        End Try

        SetFileAttributes = True

    End Function


    '**************************************************************************
    '　名前　: EncryptFile
    '　内容　: ファイルを暗号化する
    '　引数　: ByVal strFileIn  As String  対象ファイルへのパス
    '　　　　  ByVal strFileOut As String  対象ファイルへのパス
    '　　　　  ByVal strPassword As String パスワード
    ' 　戻り値: Boolean 成功した場合、True が返る
    '　備考　:    RC4ストリーム暗号を利用してファイルの暗号化を行う。
    '　　　　　:    処理毎に暗号鍵を作成する必要があるため暗号対象のファイルサイズが大きいほど、処理時間を多く取る。
    '**************************************************************************
    '
    Private Function EncryptFile(ByVal strFileIn As String, ByVal strFileOut As String, ByVal strPassword As String) As Boolean

        ' Writes the encrypted form of strFileIn to strFileOut. With a password the output is the
        ' ciphertext alone, the same length as the input. Without one it is the exported session
        ' key blob followed by the ciphertext.
        Dim StrmIn As FileStream = Nothing
        Dim StrmOut As FileStream = Nothing
        Dim BlobBuffer() As Byte
        Dim hProv As Integer
        Dim hHash As Integer
        Dim hKey As Integer
        Dim hXKey As Integer

        Try
            Dim BlobLength As Integer
            Dim DataBytes As Integer
            Dim FileBytes As Integer
            Dim lngFlag As Integer
            Dim BlockSize As Integer
            Dim ReadLength As Integer
            Dim Final As Integer
            Dim CryptBytes As Integer

            Dim ProvName As String

            EncryptFile = False

            ' A missing input returns False before the output file is touched.
            If Not File.Exists(strFileIn) Then
                Exit Function
            End If
            StrmIn = New FileStream(strFileIn, FileMode.Open, FileAccess.Read)

            '
            ' 暗号ファイルの作成
            '
            If File.Exists(strFileOut) Then
                ' Any existing output is deleted and then created again, so no bytes of an older
                ' file remain.
                Kill(strFileOut)
            End If
            StrmOut = New FileStream(strFileOut, FileMode.Create)

            '
            ' CSP のコンテキストを取得する
            '
            ProvName = "Microsoft Base Cryptographic Provider v1.0" & vbNullChar

            ' CryptAcquireContext returns zero on failure. The retry with CRYPT_NEWKEYSET asks the
            ' provider to create the default key container for a user who has none yet.
            If CryptAcquireContext(hProv, vbNullString, ProvName, PROV_RSA_FULL, 0) = 0 Then
                If CryptAcquireContext(hProv, vbNullString, ProvName, PROV_RSA_FULL, CRYPT_NEWKEYSET) = 0 Then
                    MsgBox("CryptAcquireContext Error!")
                    Exit Function
                End If
            End If

            'パスワードがない場合
            If strPassword = "" Then
                '
                ' セッションキーを生成する
                '
                If CryptGenKey(hProv, CALG_RC4, CRYPT_EXPORTABLE, hKey) = 0 Then
                    MsgBox("CryptGenKey Error!")
                    Exit Function
                End If

                '
                ' ユーザー公開鍵の交換を取得する
                '
                If CryptGetUserKey(hProv, AT_KEYEXCHANGE, hXKey) = 0 Then
                    MsgBox("CryptGetUserKey Error!")
                    Exit Function
                End If

                '
                ' エクスポートするBLOBデータのサイズを取得する
                '
                ReDim BlobBuffer(0)
                ' In the mode with no password, a random exportable RC4 key encrypts the data and
                ' is stored wrapped by the user's key-exchange public key as a SIMPLEBLOB. This
                ' first export call fills BlobLength with the size needed, and a zero length
                ' counts as an error.
                If CryptExportKey(hKey, hXKey, SIMPLEBLOB, 0, BlobBuffer, BlobLength) = 0 Then
                    MsgBox("CryptExportKey Error!")
                    Exit Function
                End If

                If BlobLength = 0 Then
                    MsgBox("メモリー割り当て Error!")
                    Exit Function
                End If

                '
                ' セッションキーのBLOBデータを取得する
                '
                ReDim BlobBuffer(0 To BlobLength - 1)
                ' The buffer was resized to 0 To BlobLength - 1, exactly BlobLength bytes, for
                ' this second export to fill.
                If CryptExportKey(hKey, hXKey, SIMPLEBLOB, 0, BlobBuffer, BlobLength) = 0 Then
                    MsgBox("CryptExportKey Error!")
                    Exit Function
                End If

                '
                ' ユーザー公開鍵を破棄する
                '
                CryptDestroyKey(hXKey)
                ' Zeroing the handle after destroying it keeps the Finally block from destroying
                ' it a second time. The blob is then written at offset 0 of the output, ahead of
                ' all ciphertext.
                hXKey = 0

                '
                ' セッションキーのBLOBデータを暗号ファイルに書き込む
                '
                StrmOut.Write(BlobBuffer, 0, BlobBuffer.Length)

            Else
                '
                ' ハッシュオブジェクトを生成する
                '
                If CryptCreateHash(hProv, CALG_MD5, 0, 0, hHash) = 0 Then
                    ' Any CryptoAPI call in this method that returns zero shows a message and
                    ' exits with False. The Finally block still closes the streams and releases
                    ' the handles obtained so far.
                    MsgBox("CryptCreateHash Error!")
                    Exit Function
                End If
                '
                ' パスワードをハッシュオブジェクトに追加する
                '
                If CryptHashData(hHash, strPassword, Len(strPassword), 0) = 0 Then
                    ' In password mode the password text is hashed with MD5 and CryptDeriveKey
                    ' turns that hash into the RC4 key, so nothing about the key is written to the
                    ' output.
                    MsgBox("CryptHashData Error!")
                    Exit Function
                End If
                '
                ' ハッシュオブジェクトからセッションキーを生成する
                '
                If CryptDeriveKey(hProv, ENCRYPT_ALGORITHM, hHash, 0, hKey) = 0 Then
                    MsgBox("CryptDeriveKey Error!")
                    Exit Function
                End If
                '
                ' ハッシュオブジェクトを破棄する
                '
                CryptDestroyHash(hHash)
                ' Once the key exists the hash is no longer needed, and zeroing the handle keeps
                ' the Finally block from destroying it again.
                hHash = 0
            End If


            '
            ' ファイルを暗号化する
            '
            FileBytes = StrmIn.Length()
            DataBytes = FileBytes
            lngFlag = 1000
            ' The condition is the constant 1, so BlockSize is 1002, both the chunk size and the
            ' buffer capacity passed to CryptEncrypt.
            If 1 Then
                BlockSize = lngFlag + 2
            Else
                BlockSize = lngFlag + 1
            End If
            Do
                ' Each buffer holds BlockSize bytes while more than BlockSize remain, and
                ' otherwise exactly the rest. A 2500-byte file gives chunks of 1002, 1002 and 496.
                ' An empty file gives one final chunk of zero length.
                ReadLength = IIf(DataBytes > BlockSize, BlockSize - 1, DataBytes - 1)
                Dim Buffer(0 To ReadLength) As Byte
                StrmIn.Read(Buffer, 0, Buffer.Length())
                ' Final becomes 1 on the chunk that reaches the end of the input, including when
                ' exactly 1002 bytes remain. The loop ends after that chunk is written.
                If DataBytes <= BlockSize Then
                    Final = 1
                End If

                ' RC4 is a stream cipher, so each chunk is encrypted in place with no padding and
                ' keeps its length. The key handle carries the keystream position from one call to
                ' the next, which is why the chunks go in file order.
                If CryptEncrypt(hKey, 0, Final, _
                                0, Buffer, Buffer.Length, BlockSize) = 0 Then
                    MsgBox("CryptEncrypt Error!")
                    Exit Function
                End If
                '
                ' 暗号ファイルに書き込む
                '
                StrmOut.Write(Buffer, 0, Buffer.Length())
                ' CryptBytes counts only data bytes, not the key blob, so the last event reports
                ' CryptBytes equal to FileBytes.
                CryptBytes += Buffer.Length
                RaiseEvent Crypting(CryptBytes, FileBytes)
                DataBytes -= Buffer.Length
            Loop Until Final <> 0

            ' Reached only after the final chunk, so True means the whole input was encrypted and
            ' written.
            EncryptFile = True

        Catch ex As Exception
            Throw ex

        Finally
            '
            ' 作成したオブジェクトの破棄
            '
            If StrmIn IsNot Nothing Then
                StrmIn.Close()
            End If
            If StrmOut IsNot Nothing Then
                StrmOut.Close()
            End If
            ' Handles that were already destroyed were set to zero, and handles never created are
            ' still zero.
            CryptDestroyKey(hKey)
            CryptDestroyKey(hXKey)
            CryptDestroyHash(hHash)
            CryptReleaseContext(hProv, 0)
            RaiseEvent Crypted()

        End Try
    End Function


    '**************************************************************************
    '　名前　: DecryptFile
    '　内容　: ファイルの復号化を行う。
    '　引数　: ByVal strFileIn  As String  対象ファイルへのパス
    '　　　　　ByVal strFileOut As String  対象ファイルへのパス
    '　　　　  ByVal strPassword As String パスワード
    ' 　戻り値: Boolean 成功した場合、True が返る
    '　備考　: RC4ストリーム暗号を用いて、暗号ファイルの復号を行う。
    '　　　　　: パスワードが間違っている場合は、エラーを返す。
    '**************************************************************************
    '
    Private Function DecryptFile(ByVal strFileIn As String, ByVal strFileOut As String, ByVal strPassword As String) As Boolean


        '　変数の定義
        Dim StrmIn As FileStream = Nothing
        ' Turns strFileIn back into plain data in strFileOut with the same provider, key setup and
        ' chunking as EncryptFile. The input's read-only and hidden flags are recorded before it
        ' is opened and applied again in the Finally block.
        Dim StrmOut As FileStream = Nothing
        Dim ReadBuffer() As Byte
        Dim hProv As Integer
        Dim hHash As Integer
        Dim hKey As Integer

        Try
            Dim lngHandle As Integer
            Dim DataBytes As Integer
            Dim FileBytes As Integer
            Dim lngFlag As Integer
            Dim BlockSize As Integer
            Dim ReadLength As Integer
            Dim Final As Integer
            Dim CryptBytes As Integer

            Dim ProvName As String

            DecryptFile = False

            ' A missing input returns False before any attributes are read or the output is
            ' created.
            If Not File.Exists(strFileIn) Then
                Exit Function
            End If


            ' 属性の取得
            If Not GetFileAttributes(strFileIn) Then
                Exit Function
            End If


            StrmIn = New FileStream(strFileIn, FileMode.Open, FileAccess.Read)

            '
            '復号ファイルの作成
            '
            If File.Exists(strFileOut) Then
                ' As in EncryptFile, an existing output file is deleted before it is created
                ' again.
                Kill(strFileOut)
            End If

            StrmOut = New FileStream(strFileOut, FileMode.Create)

            '
            ' CSP のコンテキストを取得する
            '
            ProvName = "Microsoft Base Cryptographic Provider v1.0" & vbNullChar
            ' Same provider and key-container retry as EncryptFile, which the password mode needs
            ' in order to derive the identical key.
            If CryptAcquireContext(hProv, vbNullString, ProvName, PROV_RSA_FULL, 0) = 0 Then
                If CryptAcquireContext(hProv, vbNullString, ProvName, PROV_RSA_FULL, CRYPT_NEWKEYSET) = 0 Then
                    MsgBox("CryptAcquireContext Error!")
                    Exit Function
                End If
            End If

            'パスワードがない場合
            If strPassword = "" Then
                '
                ' セッションキーのBLOBデータを読み込む
                '
                ReDim ReadBuffer(0 To lngHandle - 1)
                StrmIn.Read(ReadBuffer, 0, ReadBuffer.Length)
                '
                ' BLOBデータからセッションキーをインポートする
                '
                If CryptImportKey(hProv, ReadBuffer, ReadBuffer.Length, 0, 0, hKey) = 0 Then
                    MsgBox("CryptImportKey Error!")
                    Exit Function
                End If
            Else
                '
                ' ハッシュオブジェクトを生成する
                '
                If CryptCreateHash(hProv, CALG_MD5, 0, 0, hHash) = 0 Then
                    MsgBox("CryptCreateHash Error!")
                    Exit Function
                End If
                '
                ' パスワードをハッシュオブジェクトに追加する
                '
                If CryptHashData(hHash, strPassword, Len(strPassword), 0) = 0 Then
                    MsgBox("CryptHashData Error!")
                    Exit Function
                End If
                '
                ' ハッシュオブジェクトからセッションキーを生成する
                '
                If CryptDeriveKey(hProv, ENCRYPT_ALGORITHM, hHash, 0, hKey) = 0 Then
                    ' Derives the key exactly as EncryptFile does, with MD5 of the password and
                    ' then CryptDeriveKey with RC4, so the same password reproduces the key used
                    ' to encrypt.
                    MsgBox("CryptDeriveKey Error!")
                    Exit Function
                End If
                '
                ' ハッシュオブジェクトを破棄する
                '
                CryptDestroyHash(hHash)
                ' Zeroing the handle keeps the Finally block from destroying the hash a second
                ' time.
                hHash = 0
            End If

            '
            ' ファイルを復号する
            '
            FileBytes = StrmIn.Length()
            DataBytes = FileBytes
            lngFlag = 1000
            If 1 Then
                BlockSize = lngFlag + 2
            Else
                BlockSize = lngFlag + 1
            End If
            Do
                ' Same chunk sizes as EncryptFile: 1002 bytes until the remainder. With RC4 only
                ' the byte order matters, not where the chunk boundaries fall.
                ReadLength = IIf(DataBytes > BlockSize, BlockSize - 1, DataBytes - 1)
                Dim Buffer(0 To ReadLength) As Byte
                StrmIn.Read(Buffer, 0, Buffer.Length())
                If DataBytes <= BlockSize Then
                    Final = 1
                End If

                ' Decrypts in place. RC4 leaves the length unchanged, so the whole buffer is
                ' written out afterwards.
                If CryptDecrypt(hKey, 0, Final, _
                                0, Buffer, Buffer.Length()) = 0 Then
                    MsgBox("CryptDecrypt Error!")
                    Exit Function
                End If
                '
                ' 復号ファイルに書き込む
                '
                StrmOut.Write(Buffer, 0, Buffer.Length())
                ' Progress counts decrypted bytes against the full input length, so the last event
                ' reports equal values.
                CryptBytes += Buffer.Length
                RaiseEvent Crypting(CryptBytes, FileBytes)
                DataBytes -= Buffer.Length
            Loop Until Final <> 0

            DecryptFile = True

        Catch ex As Exception
            Throw ex

        Finally
            '
            ' 作成したオブジェクトの破棄
            '
            If StrmIn IsNot Nothing Then
                StrmIn.Close()
            End If
            If StrmOut IsNot Nothing Then
                StrmOut.Close()
            End If
            ' Releases the CryptoAPI objects; handles set to zero are the ones already destroyed
            ' or never created.
            CryptDestroyKey(hKey)
            CryptDestroyHash(hHash)
            CryptReleaseContext(hProv, 0)
            ' Applies the recorded read-only and hidden flags back to the input file, if it still
            ' exists, after its stream has been closed.
            If File.Exists(strFileIn) Then SetFileAttributes(strFileIn)
            ' Raised on every path, including early returns with False and exceptions.
            RaiseEvent Crypted()

        End Try
    End Function

    '**************************************************************************
    '　名前　: Decrypt
    '　内容　: ファイルの復号化
    '　引数　: なし
    '　戻り値: Boolean 成功した場合、True が返る
    '**************************************************************************
    '
    Public Function Decrypt() As Boolean
        ' Runs DecryptFile on the current InFile, OutFile and Password values, so those properties
        ' must be set first.
        Decrypt = DecryptFile(m_strInFile, m_strOutFile, m_strPassword)
    End Function

    '**************************************************************************
    '　名前　: Encrypt
    '　内容　: ファイルの暗号化
    '　引数　: なし
    '　戻り値: Boolean 成功した場合、True が返る
    '**************************************************************************
    '
    Public Function Encrypt() As Boolean
        ' Runs EncryptFile on the current InFile, OutFile and Password values, so those properties
        ' must be set first.
        Encrypt = EncryptFile(m_strInFile, m_strOutFile, m_strPassword)
    End Function

    '**************************************************************************
    '　名前　: InFile
    '　内容　: 暗号化、復号化するファイル
    '　引数　: なし
    '　戻り値: なし
    '**************************************************************************
    '
    Public Property InFile() As String
        Get
            InFile = m_strInFile
        End Get
        Set(ByVal value As String)
            m_strInFile = value
        End Set
    End Property

    '**************************************************************************
    '　名前　: OutFile
    '　内容　: 暗号化された暗号化、復号化後のファイル
    '　引数　: なし
    '　戻り値: なし
    '**************************************************************************
    '
    Public Property OutFile() As String
        Get
            OutFile = m_strOutFile
        End Get
        Set(ByVal value As String)
            ' The file this names is deleted and created again by both Encrypt and Decrypt.
            m_strOutFile = value
        End Set
    End Property

    '**************************************************************************
    '　名前　: Password
    '　内容　: 暗号復号化に使用するパスワード
    '　引数　: なし
    '　戻り値: なし
    '**************************************************************************
    '
    Public Property Password() As String
        Get
            Password = m_strPassword
        End Get
        Set(ByVal value As String)
            ' Encrypt and Decrypt hash this value again on every call, so changing it between
            ' calls changes the key.
            m_strPassword = value
        End Set
    End Property

    '**************************************************************************
    '　名前　: Class_Initialize
    '　内容　: クラスの初期化
    '　引数　: なし
    '　戻り値: なし
    '**************************************************************************
    '
    Private Sub Class_Initialize_Renamed()
    End Sub

    Public Sub New()
        MyBase.New()
        ' The initialization routine has an empty body, so a new instance has all three properties
        ' set to Nothing. An unset Password compares equal to an empty string in Visual Basic and
        ' so selects the mode with no password.
        Class_Initialize_Renamed()
    End Sub

End Class

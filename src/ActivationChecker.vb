' Reads a license value from the machine registry when an ActivationChecker is built, decrypts it
' with AES using a key and IV from Rfc2898DeriveBytes, and parses the text into a SplitTriple. The
' constructor passes the message and content holders by reference into _ValidateLicense, then
' stores all three outcomes through the setters, so the getters report that one check. Free mode,
' an empty registry value, and Base64, decryption or parse failures each give their own
' LicenseCheckResult with the content left as Nothing, and every path sets the message to an empty
' string.
Imports Microsoft.Win32
Imports System.Security.Cryptography

''' <summary>
''' ライセンスキーの検証を行う
''' </summary>
Partial Public NotInheritable Class ActivationChecker

    ''' <summary>
    ''' チェック結果の種類
    ''' </summary>
    Public Enum LicenseCheckResult
        ''' <summary>
        ''' NO_ERROR is returned only after decryption and parsing both succeed, and only then is
        ''' GetSettings non-Nothing.
        ''' </summary>
        NO_ERROR
        SKIP
        NO_LICENSE
        ILLEGAL_STATE
    End Enum

    ''' <summary>
    ''' チェック結果
    ''' </summary>
    Private _checkResult As LicenseCheckResult

    ''' <summary>
    ''' チェック結果を取得します
    ''' </summary>
    Public Function GetActivation() As LicenseCheckResult
        Return _checkResult
    End Function

    ''' <summary>
    ''' チェック結果を設定します
    ''' </summary>
    Public Sub SetActivation(ByVal value As LicenseCheckResult)
        _checkResult = value
    End Sub

    ''' <summary>
    ''' チェック結果のメッセージ
    ''' </summary>
    Private _statusMessage As String

    ''' <summary>
    ''' チェック結果のメッセージを取得します
    ''' </summary>
    Public Function GetStatusMessage() As String
        Return _statusMessage
    End Function

    ''' <summary>
    ''' チェック結果のメッセージを設定します
    ''' </summary>
    Public Sub SetStatusMessage(ByVal value As String)
        _statusMessage = value
    End Sub

    ''' <summary>
    ''' 復号後のライセンス情報
    ''' </summary>
    Private _decryptedContent As SplitTriple

    ''' <summary>
    ''' 復号後のライセンス情報を取得します
    ''' </summary>
    Public Function GetSettings() As SplitTriple
        Return _decryptedContent
    End Function

    ''' <summary>
    ''' 復号後のライセンス情報を設定します
    ''' </summary>
    Public Sub SetSettings(ByVal value As SplitTriple)
        _decryptedContent = value
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        Dim result As LicenseCheckResult
        ' Both fields are still Nothing here; the values matter only as ByRef holders, since
        ' _ValidateLicense assigns both on every return path.
        Dim statusMessage As String = GetStatusMessage()
        Dim decryptedContent As SplitTriple = GetSettings()

        result = _ValidateLicense(statusMessage, decryptedContent)

        Me.SetSettings(decryptedContent)
        Me.SetStatusMessage(statusMessage)
        Me.SetActivation(result)

    End Sub

    ''' <summary>
    ''' ライセンスキーの検証を行う
    ''' </summary>
    ''' <param name="statusMessage"></param>
    ''' <param name="decryptedContent"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function _ValidateLicense(ByRef statusMessage As String, ByRef decryptedContent As SplitTriple) As LicenseCheckResult

        Dim rk As RegistryKey
        Dim registryValue As String

        ' The key is opened read-only; OpenSubKey returns Nothing when the subkey does not exist.
        rk = _OpenLicenseKeyRegistry(False)

        'レジストリからキーを読み込む
        registryValue = rk.GetValue("Value").ToString()

        ' Only FormatException, CryptographicException and SettingsParseException map to
        ' ILLEGAL_STATE; other exceptions reach the caller of New.
        Try

            If SettingsAccessor.GetSettings().FreeMode = True Then
                ' フリーモードならチェックしない
                decryptedContent = Nothing
                statusMessage = ""
                Return LicenseCheckResult.SKIP
            End If

            ' An empty stored value means nothing is registered, which is reported apart from a
            ' value that fails to decode.
            If "".Equals(registryValue) Then
                '登録されていないので終了
                statusMessage = ""
                decryptedContent = Nothing
                Return LicenseCheckResult.NO_LICENSE
            End If

            'レジストリ値暗号化キーを作成
            Dim strLiceneseKey As String
            ' The Base64 decode below runs on this combined string, so a combination that is not
            ' valid Base64 raises FormatException and gives ILLEGAL_STATE.
            strLiceneseKey = registryValue + "REGISTRY_ENCRYPT_KEY_PLACEHOLDER"

            'レジストリから読み込んだキーを復号する(AES256)
            Dim aes As New RijndaelManaged()
            Dim key As Byte()
            Dim iv As Byte()
            ' With RijndaelManaged defaults of 256-bit key and 128-bit block, this asks for 32 key
            ' bytes and 16 IV bytes.
            _CreateRijndaelKeyFromPassword(aes.KeySize, key, aes.BlockSize, iv)

            aes.Key = key
            aes.IV = iv

            'Base64で暗号化を解除して元に戻す
            'BASE64デコード
            Dim enc As Byte() = System.Convert.FromBase64String(strLiceneseKey)
            'AES復号化
            Dim dec As Byte() = Nothing
            Dim decryptor As ICryptoTransform = aes.CreateDecryptor()
            Try
                ' A wrong key or bad padding throws CryptographicException here, and the Finally
                ' still disposes the decryptor.
                dec = decryptor.TransformFinalBlock(enc, 0, enc.Length)
            Finally
                If decryptor IsNot Nothing Then
                    decryptor.Dispose()
                End If
            End Try

            'レジストリから読み込んだキーの復号結果
            Dim result As String = System.Text.Encoding.UTF8.GetString(dec)

            ' The decrypted text must be three comma-separated fields, such as "abc,10,20", or
            ' SettingsParseException gives ILLEGAL_STATE.
            decryptedContent = New SplitTriple(result)
            statusMessage = ""

            Return LicenseCheckResult.NO_ERROR

        Catch ex As System.FormatException
            statusMessage = ""
            decryptedContent = Nothing
            Return LicenseCheckResult.ILLEGAL_STATE
        Catch ex As System.Security.Cryptography.CryptographicException
            statusMessage = ""
            decryptedContent = Nothing
            Return LicenseCheckResult.ILLEGAL_STATE
        Catch ex As SettingsParseException
            statusMessage = ""
            decryptedContent = Nothing
            Return LicenseCheckResult.ILLEGAL_STATE
        End Try

    End Function

    ''' <summary>
    ''' 登録キーを入れるレジストリを開く
    ''' </summary>
    ''' <param name="writable"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function _OpenLicenseKeyRegistry(writable As Boolean) As RegistryKey

        Dim rk As RegistryKey = Nothing

        ' On a 64-bit OS the Wow6432Node path is named outright, so both bitnesses read the same
        ' 32-bit view.
        If Environment.Is64BitOperatingSystem Then
            rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\SpecialControll", writable)
        Else
            rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\SpecialControll", writable)
        End If

        Return rk

    End Function

    ''' <summary>
    ''' 復号に使う鍵情報を作成する
    ''' </summary>
    ''' <param name="saltSize"></param>
    ''' <param name="saltValue"></param>
    ''' <remarks></remarks>
    Private Shared Sub _CreateRijndaelKeyFromPassword(saltSize As Integer, ByRef saltValue As Byte(), vectorSize As Integer, ByRef vectorValue As Byte())
        'パスワードから共有キーと初期化ベクタを求める
        'RFC2898DeriveBytesオブジェクトを作成する
        '.NET Framework 2.0以降の場合
        Dim deriveKey As New System.Security.Cryptography.Rfc2898DeriveBytes("REGISTRY_ENCRYPT_KEY_PLACEHOLDER", _
            System.Text.Encoding.UTF8.GetBytes("REGISTRY_ENCRYPT_SALT_PLACEHOLDER"))

        'ハッシュ関数の反復処理回数を指定する
        deriveKey.IterationCount = 1000
        'キーと初期化ベクタを生成する
        saltValue = deriveKey.GetBytes(saltSize \ 8)
        ' Rfc2898DeriveBytes continues one byte stream across GetBytes calls, so the IV is the
        ' bytes after the key; swapping the two calls would change both values.
        vectorValue = deriveKey.GetBytes(vectorSize \ 8)
    End Sub

End Class

' Provides shared helpers for the common class: password-based string encryption and decryption,
' rounding halves away from zero, random lowercase alphanumeric passwords, appending a diagnostic
' record to a log file, and character-level input checks. EncryptString and DecryptString both
' pass the same password through GenerateKeyFromPassword, so they get an identical key and IV and
' decryption is the exact inverse of encryption. The validation functions scan the string with
' 1-based Mid and jump to a shared return label as soon as a character fails, so res stays False
' unless the whole scan completes.
Option Explicit On
Imports System
Imports System.IO
Imports System.DateTime
Imports System.Management
Imports Newtonsoft.Json
Imports System.Web

Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Management.ManagementObjectSearcher
Imports System.Security.Cryptography


Namespace PRIMA
Partial Public Class common


    ''' <summary>
    ''' 文字列を暗号化する
    ''' </summary>
    ''' <param name="sourceString">暗号化する文字列</param>
    ''' <param name="password">暗号化に使用するパスワード</param>
    ''' <returns>暗号化された文字列</returns>
    Public Shared Function EncryptString(ByVal sourceString As String, ByVal password As String) As String
        'パスワードから共有キーと初期化ベクターを作成
        Dim key() As Byte = Nothing
        Dim iv() As Byte = Nothing
        Dim rijndael As Security.Cryptography.RijndaelManaged = New Security.Cryptography.RijndaelManaged()
        ' With the RijndaelManaged defaults of a 256-bit key and a 128-bit block, this fills a
        ' 32-byte key and a 16-byte IV; DecryptString repeats the same call, so both must change
        ' together.
        GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)
        rijndael.Key = key
        rijndael.IV = iv

        '文字列をバイト型配列に変換
        Dim strBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(sourceString)

        '対称暗号化オブジェクトの作成
        Dim encryptor As System.Security.Cryptography.ICryptoTransform = rijndael.CreateEncryptor()
        '暗号化する
        Dim encBytes As Byte() = encryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)
        'リソースを解放する
        encryptor.Dispose()

        'Base64で文字列に変更
        Return System.Convert.ToBase64String(encBytes)
    End Function

    ''' <summary>
    ''' 文字列を複合する
    ''' </summary>
    ''' <param name="sourceString">復号化する暗号化された文字列</param>
    ''' <param name="password">暗号化に使用したパスワード</param>
    ''' <returns>復号化された文字列</returns>
    Public Shared Function DecryptString(ByVal sourceString As String, ByVal password As String) As String
        'パスワードから共有キーと初期化ベクターを作成
        Dim key() As Byte = Nothing
        Dim iv() As Byte = Nothing
        Dim rijndael As Security.Cryptography.RijndaelManaged = New Security.Cryptography.RijndaelManaged()
        ' A different password yields a different key, and the final block then usually fails
        ' padding removal with a CryptographicException rather than returning wrong text; input
        ' that is not Base64 fails earlier with a FormatException.
        GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)
        rijndael.Key = key
        rijndael.IV = iv

        'Base64で文字列,バイト型配列に変換
        Dim strBytes As Byte() = System.Convert.FromBase64String(sourceString)

        '対称暗号化オブジェクトの作成
        Dim encryptor As System.Security.Cryptography.ICryptoTransform = rijndael.CreateDecryptor()
        '暗号化されたデータを復号化する
        Dim decBytes As Byte() = encryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)
        'リソースを解放する
        encryptor.Dispose()

        'バイト型配列を UTF-8 として文字列に変換
        Return System.Text.Encoding.UTF8.GetString(decBytes)
    End Function
    ''' <summary>
    ''' パスワードから共有キーと初期化ベクターを作成する
    ''' </summary>
    ''' <param name="password">基になるパスワード</param>
    ''' <param name="keySize">作成する共有キーのサイズ（ビット）</param>
    ''' <param name="key">作成された共有キー</param>
    ''' <param name="blockSize">作成する初期化ベクターのサイズ（ビット）</param>
    ''' <param name="iv">作成された初期化ベクター</param>
    Private Shared Sub GenerateKeyFromPassword(ByVal password As String, ByVal keySize As Integer, ByRef key() As Byte, ByVal blockSize As Integer, ByRef iv() As Byte)
        'パスワードから共有キーと初期化ベクターを作成する
        'salt値
        Dim salt As Byte() = System.Text.Encoding.UTF8.GetBytes("saltは必ず8バイト以上")
        'Rfc2898DeriveBytesオブジェクトを作成する
        Dim deriveBytes As Security.Cryptography.Rfc2898DeriveBytes = New Security.Cryptography.Rfc2898DeriveBytes(password, salt)

        '反復処理回数を指定する
        deriveBytes.IterationCount = 1000

        '共有キーと初期化ベクターを生成する
        key = deriveBytes.GetBytes(keySize \ 8)
        ' Key and IV come from one continuous PBKDF2 stream, so the IV is the bytes after the key;
        ' swapping these calls or changing the salt or the 1000 iterations makes text already
        ' encrypted unreadable.
        iv = deriveBytes.GetBytes(blockSize \ 8)
    End Sub


    '指定した桁数で四捨五入
    Public Shared Function ToHalfAdjust(ByVal dValue As Double, ByVal iDigits As Integer) As Double
        ' dCoef moves the wanted digit into the ones place: 1.25 with iDigits 1 gives 12.5, then
        ' floor(13.0) / 10 = 1.3.
        Dim dCoef As Double = System.Math.Pow(10, iDigits)

        ' Positives add 0.5 and floor, negatives subtract 0.5 and ceiling, so halves round away
        ' from zero: -1.25 gives ceiling(-13.0) / 10 = -1.3; zero takes the second branch and
        ' stays 0.
        Return If(dValue > 0, Math.Floor((dValue * dCoef) + 0.5) / dCoef,
               Math.Ceiling((dValue * dCoef) - 0.5) / dCoef)
    End Function

    'パスワード生成（半角英数小文字）
    Public Shared Function GeneratePassword(ByVal length As Integer) As String
        Dim charTable As String = "0123456789abcdefghijklmnopqrstuvwxyz"
        Dim sb As New System.Text.StringBuilder(length)
        Dim rng As New RNGCryptoServiceProvider()
        Dim buf(3) As Byte

        ' A length of 0 returns an empty string; a negative length already throws from the
        ' StringBuilder constructor.
        For i As Integer = 0 To length - 1
            rng.GetBytes(buf)
            ' The four random bytes form a UInt32, and modulo 36 gives an index from 0 to 35 into
            ' charTable.
            Dim r As Integer = CInt(BitConverter.ToUInt32(buf, 0) Mod CUInt(charTable.Length))
            Dim c As Char = charTable(r)
            sb.Append(c)
        Next
        rng.Dispose()

        Return sb.ToString()
    End Function

    Public Shared Sub Output_log(ByVal Message As String, ByVal StatusCode As String, ByVal ErrorCode As String, ByVal ErrorType As String, ByVal RequestId As String,
                        ByVal XML As String)
        Dim Sw As StreamWriter = Nothing

        ' The name holds the date and time to the second, so calls within one second share a file;
        ' FileMode.Append creates it or appends, and text is encoded as Shift_JIS.
        Sw = New StreamWriter(
        New System.IO.FileStream(StrCurrentDir + "\DB\" + DateTime.Now.ToString("yyyyMMdd") + "_" + DateTime.Now.ToString("HHmmss") + "_LOG" + ".log",
        System.IO.FileMode.Append),
        System.Text.Encoding.GetEncoding("shift_jis")
        )

        Sw.Write("XML: " + XML + vbNewLine)

        Sw.Write("Caught Exception: " + Message + vbNewLine)
        Sw.Write("Response Status Code: " + StatusCode + vbNewLine)
        Sw.Write("Error Code: " + ErrorCode + vbNewLine)
        Sw.Write("Error Type: " + ErrorType + vbNewLine)
        Sw.Write("Request ID: " + RequestId)

        Sw.Close()
        Sw = Nothing

    End Sub


    ''' <summary>
    ''' True only for non-empty text containing none of the listed characters: "abc" passes, "a.b"
    ''' stops at the dot and returns False, and empty input returns False.
    ''' </summary>
    Public Shared Function CHK_Character_Prohibition(ByVal Value As String) As Boolean
        Dim res As Boolean = False

        If Len(Value) = 0 Then
        Else
            Dim i As Long
            For i = 1 To Len(Value)
                If Mid(Value, i, 1) = """" Or Mid(Value, i, 1) = "'" Or Mid(Value, i, 1) = "`" Or Mid(Value, i, 1) = "#" Or Mid(Value, i, 1) = "%" Or Mid(Value, i, 1) = ">" Or Mid(Value, i, 1) = "<" Or Mid(Value, i, 1) = "!" Or Mid(Value, i, 1) = "." Or Mid(Value, i, 1) = "[" Or Mid(Value, i, 1) = "]" Or Mid(Value, i, 1) = "*" Or Mid(Value, i, 1) = "$" Or Mid(Value, i, 1) = ";" Or Mid(Value, i, 1) = ":" Or Mid(Value, i, 1) = "?" Or Mid(Value, i, 1) = "^" Or Mid(Value, i, 1) = "(" Or Mid(Value, i, 1) = ")" Or Mid(Value, i, 1) = "+" Or Mid(Value, i, 1) = "\" Or Mid(Value, i, 1) = "," Then GoTo CHK_Character_Prohibition_R
            Next i
            res = True
        End If
CHK_Character_Prohibition_R:
        Return res
    End Function

    '0から9までが1バイトか?
    Public Shared Function CHK_IsNumeric(ByVal Value As String) As Boolean
        ' Both branches test the same ten ASCII digits, so every position is checked alike: "0123"
        ' passes, while "12a", full-width digits and empty input return False.
        Dim res As Boolean = False
        Dim i As Long, fgNG As Boolean = False

        If Len(Value) = 0 Then
        Else
            For i = 1 To Len(Value)
                If i = 1 Or i = Len(Value) Then
                    If Not (Mid(Value, i, 1) = "0" Or Mid(Value, i, 1) = "1" Or Mid(Value, i, 1) = "2" Or Mid(Value, i, 1) = "3" Or Mid(Value, i, 1) = "4" Or Mid(Value, i, 1) = "5" Or Mid(Value, i, 1) = "6" Or Mid(Value, i, 1) = "7" Or Mid(Value, i, 1) = "8" Or Mid(Value, i, 1) = "9") Then GoTo CHK_IsNumeric_R
                Else
                    If Not (Mid(Value, i, 1) = "0" Or Mid(Value, i, 1) = "1" Or Mid(Value, i, 1) = "2" Or Mid(Value, i, 1) = "3" Or Mid(Value, i, 1) = "4" Or Mid(Value, i, 1) = "5" Or Mid(Value, i, 1) = "6" Or Mid(Value, i, 1) = "7" Or Mid(Value, i, 1) = "8" Or Mid(Value, i, 1) = "9") Then GoTo CHK_IsNumeric_R
                End If
            Next i
            res = True
        End If
CHK_IsNumeric_R:
        Return res
    End Function

    '数値チェック　小数点付きもOK  文字数チェックなし
    Public Shared Function CHK_IsNumeric_Decimal(ByVal Value As String) As Boolean
        ' Accepts digits with at most one dot that is neither first nor last: "1.5" and "5" pass,
        ' ".5", "1." and "1.2.3" fail, and empty input returns False.
        Dim res As Boolean = False
        Dim i As Long

        Dim fg_decimal As Boolean = False

        If Len(Value) = 0 Then
        Else

            For i = 1 To Len(Value)
                If i = 1 Or i = Len(Value) Then
                    If Not (Mid(Value, i, 1) = "0" Or Mid(Value, i, 1) = "1" Or Mid(Value, i, 1) = "2" Or Mid(Value, i, 1) = "3" Or Mid(Value, i, 1) = "4" Or Mid(Value, i, 1) = "5" Or Mid(Value, i, 1) = "6" Or Mid(Value, i, 1) = "7" Or Mid(Value, i, 1) = "8" Or Mid(Value, i, 1) = "9") Then GoTo CHK_IsNumeric_Decimal_R
                Else
                    If Not (Mid(Value, i, 1) = "0" Or Mid(Value, i, 1) = "1" Or Mid(Value, i, 1) = "2" Or Mid(Value, i, 1) = "3" Or Mid(Value, i, 1) = "4" Or Mid(Value, i, 1) = "5" Or Mid(Value, i, 1) = "6" Or Mid(Value, i, 1) = "7" Or Mid(Value, i, 1) = "8" Or Mid(Value, i, 1) = "9" Or Mid(Value, i, 1) = ".") Then GoTo CHK_IsNumeric_Decimal_R
                End If
            Next i


            ' The second dot found triggers the early return, rejecting values such as "1.2.3"
            ' that the first pass allowed.
            For i = 1 To Len(Value)
                If Mid(Value, i, 1) = "." Then
                    If fg_decimal = True Then GoTo CHK_IsNumeric_Decimal_R
                    fg_decimal = True
                End If
            Next i

            res = True
        End If
CHK_IsNumeric_Decimal_R:

        Return res
    End Function

    ''' <summary>
    ''' Counts only characters after the first dot, not whether they are digits: "1.23" gives 3
    ''' &lt;= 1 + 2 and passes, "1.234" gives 4 &gt; 3 and fails; no dot passes, and Nothing throws
    ''' at IndexOf.
    ''' </summary>
    Public Shared Function CHK_Decimal(ByVal Value As String) As Boolean
        Dim res As Boolean = False

        If Value.IndexOf(".") = -1 Then
        Else
            If Len(Value) - 1 <= Value.IndexOf(".") + 2 Then
            Else
                GoTo CHK_Decimal_R
            End If
        End If
        res = True
CHK_Decimal_R:

        Return res
    End Function


    ''' <summary>
    ''' Plain string holders, one field per CSV column, with no parsing here.
    ''' </summary>
    Public Structure csv_aacData
        Dim Data_01 As String
    End Structure
    Public Structure csv_rivisePriceData
        Dim Data_01 As String
        Dim Data_02 As String
        Dim Data_03 As String
        Dim Data_04 As String
        Dim Data_05 As String
        Dim Data_06 As String
        Dim Data_07 As String
    End Structure


End Class

End Namespace

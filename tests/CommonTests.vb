Namespace PRIMA
Public Class CommonTests
    <Fact>
    Public Sub DecryptString_gives_back_what_EncryptString_hid()
        ' The round trip uses Japanese text, and the hidden string must differ from the plain
        ' text.
        Dim hidden As String = common.EncryptString("出品 ASIN B00TEST", "pass")

        Assert.NotEqual("出品 ASIN B00TEST", hidden)
        Assert.Equal("出品 ASIN B00TEST", common.DecryptString(hidden, "pass"))
    End Sub

    <Fact>
    Public Sub DecryptString_with_a_wrong_password_throws()
        Dim hidden As String = common.EncryptString("secret", "pass")

        ' ThrowsAny also passes for any subtype of CryptographicException.
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(
            Function() common.DecryptString(hidden, "wrong"))
    End Sub

    <Fact>
    Public Sub ToHalfAdjust_rounds_half_away_from_zero()
        ' 1.25 to one decimal gives 1.3, not the 1.2 of banker's rounding, and -1.25 gives -1.3.
        ' Negative digits round to tens, so 125 gives 130.
        Assert.Equal(1.3, common.ToHalfAdjust(1.25, 1))
        Assert.Equal(-1.3, common.ToHalfAdjust(-1.25, 1))
        Assert.Equal(130.0, common.ToHalfAdjust(125, -1))
    End Sub

    <Fact>
    Public Sub GeneratePassword_gives_lower_case_letters_and_digits()
        ' All 40 characters must come from 0-9 and a-z. A length of zero must give empty text.
        Dim password As String = common.GeneratePassword(40)

        Assert.Matches("^[0-9a-z]{40}$", password)
        Assert.Equal("", common.GeneratePassword(0))
    End Sub

    <Fact>
    Public Sub Output_log_writes_a_Shift_JIS_log_in_the_DB_folder()
        Dim logDir As String = Path.Combine(common.StrCurrentDir, "DB")
        ' Files that already exist are noted so the new log can be found by difference. Single
        ' fails if no file or more than one new file appears. The DB folder under StrCurrentDir
        ' must already exist.
        Dim before As New HashSet(Of String)(Directory.GetFiles(logDir))

        common.Output_log("接続エラー", "503", "E1", "Receiver", "R1", "<xml/>")

        Dim written As String = Directory.GetFiles(logDir).Single(Function(f) Not before.Contains(f))
        ' The name is eight digits, an underscore, six digits and then _LOG.log.
        Assert.Matches("^\d{8}_\d{6}_LOG\.log$", Path.GetFileName(written))
        ' The file is decoded as shift_jis so that the Japanese message matches.
        Dim text As String = File.ReadAllText(written, System.Text.Encoding.GetEncoding("shift_jis"))
        Assert.Contains("Caught Exception: 接続エラー", text)
        Assert.Contains("Request ID: R1", text)
    End Sub

    <Fact>
    Public Sub Input_checks_pass_plain_text_and_numbers()
        Assert.True(common.CHK_Character_Prohibition("abc 123"))
        Assert.True(common.CHK_IsNumeric("0123"))
        Assert.True(common.CHK_IsNumeric_Decimal("12.5"))
        Assert.True(common.CHK_Decimal("1.23"))
    End Sub

    <Fact>
    Public Sub CHK_Character_Prohibition_refuses_empty_text_and_a_listed_character()
        Assert.False(common.CHK_Character_Prohibition(""))
        ' A period is one of the refused characters.
        Assert.False(common.CHK_Character_Prohibition("a.b"))
    End Sub

    <Fact>
    Public Sub CHK_IsNumeric_refuses_empty_text_and_a_non_digit_first_or_inside()
        Assert.False(common.CHK_IsNumeric(""))
        ' A leading minus sign and a decimal point are both refused.
        Assert.False(common.CHK_IsNumeric("-1"))
        Assert.False(common.CHK_IsNumeric("1.5"))
    End Sub

    <Fact>
    Public Sub CHK_IsNumeric_Decimal_wants_digits_at_both_ends_and_one_point()
        Assert.False(common.CHK_IsNumeric_Decimal(""))
        ' A leading point, a second point and a letter inside are each refused.
        Assert.False(common.CHK_IsNumeric_Decimal(".5"))
        Assert.False(common.CHK_IsNumeric_Decimal("1.2.3"))
        Assert.False(common.CHK_IsNumeric_Decimal("1a2"))
    End Sub

    <Fact>
    Public Sub CHK_Decimal_passes_empty_text_and_refuses_three_decimals()
        ' Unlike the other checks, empty text passes here. Two decimals pass, but three are
        ' refused.
        Assert.True(common.CHK_Decimal(""))
        Assert.False(common.CHK_Decimal("1.234"))
    End Sub
End Class
End Namespace

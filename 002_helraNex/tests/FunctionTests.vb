''' <summary>
''' Jobs 2 and 3: the text, number and date helpers, and encryption, of ComAppFunction.
''' </summary>
Public Class FunctionTests

    <Fact>
    Public Sub CharacterHelpers_CutByCharacters()
        ' Left, Mid and Right count characters, Mid starts at 1, and a count past the end gives as
        ' much as there is.
        Assert.Equal("ab", ComAppFunction.Left("abc", 2))
        Assert.Equal("abc", ComAppFunction.Left("abc", 5))
        Assert.Equal("cdef", ComAppFunction.Mid("abcdef", 3))
        Assert.Equal("", ComAppFunction.Mid("abc", 5))
        Assert.Equal("bcd", ComAppFunction.Mid("abcdef", 2, 3))
        Assert.Equal("ef", ComAppFunction.Mid("abcdef", 5, 10))
        Assert.Equal("ef", ComAppFunction.Right("abcdef", 2))
        Assert.Equal("abc", ComAppFunction.Right("abc", 5))
        ' CharTieUp wraps in single quotes by default; the second argument changes the mark.
        Assert.Equal("'在子'", ComAppFunction.CharTieUp("在子"))
        Assert.Equal("""x""", ComAppFunction.CharTieUp("x", """"))
    End Sub

    <Fact>
    Public Sub ByteHelpers_CountFullWidthCharactersAsTwoShiftJisBytes()
        ' Full-width characters count as two Shift_JIS bytes: a, あ, b, い make 1 + 2 + 1 + 2 = 6.
        Assert.Equal(6, ComAppFunction.LenB("aあbい"))
        Assert.Equal("aあ", ComAppFunction.LeftB("aあbい", 3))
        ' MidB(2, 2) takes bytes 2 and 3, which are exactly あ.
        Assert.Equal("あ", ComAppFunction.MidB("aあbい", 2, 2))
        Assert.Equal("あbい", ComAppFunction.MidB("aあbい", 2))
        Assert.Equal("bい", ComAppFunction.RightB("aあbい", 3))
        Assert.Equal("aあ", ComAppFunction.LeftB("aあ", 10))
        Assert.Equal("あbい", ComAppFunction.MidB("aあbい", 2, 10))
        Assert.Equal("aあ", ComAppFunction.RightB("aあ", 10))
    End Sub

    <Fact>
    Public Sub KanSuujiChange_TurnsHalfAndFullWidthDigitsIntoKanji()
        ' Each digit, half or full width, becomes one kanji on its own, so 2026 becomes 二〇二六 and
        ' １２ becomes 一二, not 十二.
        Assert.Equal("二〇二六年一二月", ComAppFunction.KanSuujiChange("2026年１２月"))
        Assert.Equal("", ComAppFunction.KanSuujiChange(""))
    End Sub

    <Fact>
    Public Sub NullHelpers_GiveTheReplacementOnlyForTheirKindOfEmpty()
        ' NZ replaces only DBNull and turns other values into text; NoZ replaces only Nothing and
        ' gives "" for DBNull; NNoZ replaces both.
        Assert.Equal("x", ComAppFunction.NZ(DBNull.Value, "x"))
        Assert.Equal("5", ComAppFunction.NZ(5, "x"))
        Assert.Equal("y", ComAppFunction.NoZ(Nothing, "y"))
        Assert.Equal("", ComAppFunction.NoZ(DBNull.Value, "y"))
        Assert.Equal("z", ComAppFunction.NNoZ(Nothing, "z"))
        Assert.Equal("z", ComAppFunction.NNoZ(DBNull.Value, "z"))
        Assert.Equal("7", ComAppFunction.NNoZ(7, "z"))
    End Sub

    <Fact>
    Public Sub RoundOff_RoundsHalvesAwayFromZeroOnBothSides()
        ' Halves round away from zero: 1.25 to one place gives 1.3, where banker's rounding would
        ' give 1.2, and -1.25 gives -1.3.
        Assert.Equal(1.3, ComAppFunction.RoundOff(1.25, 1))
        Assert.Equal(-1.3, ComAppFunction.RoundOff(-1.25, 1))
        ' Text is read as a number, the digits default to 0, and the third argument is the result
        ' when the text is not a number.
        Assert.Equal(3.0, ComAppFunction.RoundOff("2.5"))
        Assert.Equal(-2.0, ComAppFunction.RoundOff(-2.4))
        Assert.Equal(9.0, ComAppFunction.RoundOff("abc", 0, 9))
    End Sub

    <Fact>
    Public Sub NumToAlpha_CountsLikeSpreadsheetColumnsPastZ()
        Assert.Equal("", ComAppFunction.NumToAlpha(0))
        Assert.Equal("A", ComAppFunction.NumToAlpha(1))
        Assert.Equal("Z", ComAppFunction.NumToAlpha(26))
        ' Letters count from 1 with no zero digit: 27 = 26 + 1 is AA, 702 = 26 × 26 + 26 is ZZ,
        ' and 703 starts AAA.
        Assert.Equal("AA", ComAppFunction.NumToAlpha(27))
        Assert.Equal("AZ", ComAppFunction.NumToAlpha(52))
        Assert.Equal("ZZ", ComAppFunction.NumToAlpha(702))
        Assert.Equal("AAA", ComAppFunction.NumToAlpha(703))
    End Sub

    <Fact>
    Public Sub FormatDate_ReadsDatesWithAndWithoutSlashes()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is set to ja-JP for these readings and restored in Finally, so later code on
        ' this thread is unaffected.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
        Try
            Assert.Equal("2026/03/05", ComAppFunction.FormatDate("2026/3/5", "yyyy/MM/dd"))
            Assert.Equal("2026/03/05", ComAppFunction.FormatDate("20260305", "yyyy/MM/dd"))
            ' Six digits are read as yy MM dd, so 26 becomes 2026.
            Assert.Equal("2026年03月05日", ComAppFunction.FormatDate("260305", "yyyy年MM月dd日"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub FormatDate_ShowsTheErrorAndGivesEmptyForNoDate()
        OnUiThread(Sub()
                       Dim result As String = Nothing
                       ' Text that is no date gives an empty string, and one message is expected.
                       Dim texts = Answering(Sub() result = ComAppFunction.FormatDate("abc", "yyyy/MM/dd"))
                       Assert.Equal("", result)
                       Assert.Single(texts)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Random_StaysWithinItsRangeFromTheStartValue()
        ' Each of 200 draws must be a whole number from 100 to 104, the five values starting at
        ' 100.
        For i As Integer = 1 To 200
            Dim value As Double = ComAppFunction.Random(5, 100)
            Assert.InRange(value, 100, 104)
            Assert.Equal(Math.Floor(value), value)
        Next
    End Sub

    <Fact>
    Public Sub EncryptString_RoundTripsWithShortAndLongPasswords()
        For Each pass As String In {"key", New String("k"c, 40)}
            Dim secret As String = ComAppFunction.EncryptString("在子 stock 42", pass)
            Assert.NotEqual("在子 stock 42", secret)
            Assert.Equal("在子 stock 42", ComAppFunction.DecryptString(secret, pass))
        Next
        Assert.NotEqual(ComAppFunction.EncryptString("x", "key"), ComAppFunction.EncryptString("x", "other"))
        Assert.Equal("", ComAppFunction.EncryptString("", "key"))
        Assert.Equal("", ComAppFunction.DecryptString("", "key"))
    End Sub

    <Fact>
    Public Sub EncryptFile_WritesNameEnc_AndDecryptFileTurnsItBack()
        Dim sjis As Text.Encoding = Text.Encoding.GetEncoding("Shift_JIS")
        Dim file As String = Path.Combine(Path.GetTempPath(), "App.Tests.txt")
        IO.File.WriteAllText(file, "在子" & vbCrLf & "stock", sjis)

        ComAppFunction.EncryptFile(file, "pass")
        Assert.NotEqual(IO.File.ReadAllBytes(file), IO.File.ReadAllBytes(file & ".enc"))
        ' The plain file is deleted first, so the check below proves DecryptFile rebuilds it from
        ' the .enc file alone, under the name without .enc.
        IO.File.Delete(file)
        ComAppFunction.DecryptFile(file & ".enc", "pass")

        Assert.Equal("在子" & vbCrLf & "stock", IO.File.ReadAllText(file, sjis))

        ' Every byte value from 0 to 255 must survive, so the file round trip cannot depend on the
        ' content being Shift_JIS text.
        Dim bytes() As Byte = Enumerable.Range(0, 256).Select(Function(b) CByte(b)).ToArray()
        IO.File.WriteAllBytes(file, bytes)
        ComAppFunction.EncryptFile(file, "pass")
        ComAppFunction.DecryptFile(file & ".enc", "pass")
        Assert.Equal(bytes, IO.File.ReadAllBytes(file))
    End Sub

End Class

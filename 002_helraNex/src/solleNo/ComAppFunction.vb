Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Text
Imports System.Drawing
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Security.Cryptography
Imports System.Data
Imports Microsoft.VisualBasic.FileIO

Namespace solleNo
''' <summary>
''' 拡張関数
''' </summary>
Public Class ComAppFunction

    ''' <summary>
    ''' 小数点を丸める関数
    ''' </summary>
    ''' <param name="intKeta">小数点の桁数</param>
    Public Shared Function RoundOff(ByVal objValse As Object, Optional ByVal intKeta As Integer = 0, _
                                    Optional ByVal dblMissValue As Double = 0) As Double
        ' The multiplier is 10 raised to intKeta, so the value is scaled, rounded to a whole
        ' number and scaled back. With intKeta 2 it is 100; with a negative intKeta such as -1 it
        ' is 0.1, so 1234 becomes 123.4, rounds to 123 and returns 1230.
        Dim intBairitu As Double = System.Math.Pow(10, intKeta)

        ' Anything IsNumeric rejects gets the caller's fallback, 0 by default, instead of going
        ' through CDbl, so callers can pass raw cell or text values.
        If IsNumeric(objValse) = False Then
            Return dblMissValue
        End If

        ' Positive values add 0.5 and take the floor, so halves round up. For example, 1.25 with
        ' intKeta 1 gives 12.5 + 0.5 = 13, which returns 1.3.
        If CDbl(objValse) > 0 Then
            Return System.Math.Floor((CDbl(objValse) * intBairitu) + 0.5) / intBairitu
        End If
        ' Zero and negatives subtract 0.5 and take the ceiling, so halves move away from zero as
        ' they do for positives. For example, -1.25 with intKeta 1 gives -12.5 - 0.5 = -13, which
        ' returns -1.3, and zero returns 0.
        Return System.Math.Ceiling((CDbl(objValse) * intBairitu) - 0.5) / intBairitu
    End Function

    ''' <summary>
    ''' 乱数を発生
    ''' </summary>
    ''' <param name="intRandom">乱数の幅</param>
    Public Shared Function Random(ByVal intRandom As Integer, Optional ByVal intStartValue As Integer = 1) As Double

        ' Randomize reseeds the VB generator from the system timer on every call.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, and Int floors it. The result
        ' therefore lies from intStartValue to intStartValue + intRandom - 1; for example,
        ' intRandom 6 with the default start gives 1 to 6.
        Random = Int(Rnd() * intRandom + intStartValue)
    End Function

    ''' <summary>
    ''' 数値をＡ～Ｚの英文字に変換
    ''' </summary>
    Public Shared Function NumToAlpha(ByVal intNum As Integer) As String
        ' Builds letters like spreadsheet column names, a base-26 count with no zero digit: 1 is
        ' A, 26 is Z, 27 is AA.
        Dim retNumToAlpha As String

        ' Zero and negative numbers have no letter form and give an empty string.
        If intNum < 1 Then
            Return String.Empty
        End If
        ' Mid here binds to this class's own 1-based Mid overload, which shadows the VB one inside
        ' the class. This step picks the last letter; for 28 it is (27 Mod 26) + 1 = 2, which is
        ' B.
        retNumToAlpha = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", (intNum - 1) Mod 26 + 1, 1)
        ' One is subtracted before each division because there is no zero letter. For 28 the loop
        ' sets intNum to 27 \ 26 = 1 and prefixes A, giving AB; for 52 it gives Z and then A,
        ' giving AZ.
        Do While intNum > 26
            intNum = (intNum - 1) \ 26
            retNumToAlpha = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", (intNum - 1) Mod 26 + 1, 1) & retNumToAlpha
        Loop

        Return retNumToAlpha
    End Function

#Region "Nullの場合の処理"

    ''' <summary>
    ''' IsDBNullの場合、ブランク、ブランクがDBの場合はブランクを返す
    ''' </summary>
    ''' <param name="objValse">チェック対象の値</param>
    ''' <param name="strReturn">返却値</param>
    Public Shared Function NZ(ByVal objValse As Object, Optional ByVal strReturn As String = "") As String

        ' Only DBNull.Value is replaced by strReturn here; NNoZ checks both Nothing and DBNull.
        If IsDBNull(objValse) Then
            Return strReturn
        End If

        Return objValse.ToString
    End Function
    ''' <summary>
    ''' Nothingの場合、ブランク、ブランクがNothingの場合はブランクを返す
    ''' </summary>
    ''' <param name="objValse">チェック対象の値</param>
    ''' <param name="strReturn">返却値</param>
    Public Shared Function NoZ(ByVal objValse As Object, Optional ByVal strReturn As String = "") As String

        ' Only Nothing is replaced here. DBNull.Value is not Nothing, so it falls through to
        ' ToString, which gives an empty string whatever strReturn is.
        If IsNothing(objValse) Then
            Return strReturn
        End If

        Return objValse.ToString
    End Function

    ''' <summary>
    ''' IsNothingの場合、IsDBNullの場合、ブランク、ブランクがDBの場合はブランク
    ''' ブランクがNothingの場合はブランクを返す
    ''' </summary>
    ''' <param name="objValse">チェック対象の値</param>
    ''' <param name="strReturn">返却値</param>
    Public Shared Function NNoZ(ByVal objValse As Object, Optional ByVal strReturn As String = "") As String

        ' Nothing and DBNull.Value both give strReturn, and any other value gives its ToString, so
        ' this suits both data-row fields and plain object variables.
        If IsNothing(objValse) Then
            Return strReturn
        End If
        If IsDBNull(objValse) Then
            Return strReturn
        End If

        Return objValse.ToString
    End Function

#End Region

#Region "Format"

    ''' <summary>
    ''' 日付のフォーマットを行う
    ''' </summary>
    Public Shared Function FormatDate(ByVal DateValue As Object, ByVal Style As String) As String
        Dim RtnDate As Date

        ' Values that VB's IsDate accepts, including Date values and slash-separated strings, are
        ' converted directly, and only the other values go through the reshaping below.
        If IsDate(DateValue) Then
            RtnDate = CDate(DateValue)
        Else
            '/を含んでいない時
            If InStr(DateValue.ToString, "/") = 0 Then

                'yyyymmddに一致している場合yyyy/mm/ddに
                If Len(DateValue) = 8 Then
                    ' An 8-character string without slashes is split 4/2/2, so "12345678" becomes
                    ' "1234/56/78". Because the result is 10 characters long, the 6-character
                    ' check below cannot split it again.
                    DateValue = Mid(DateValue.ToString, 1, 4) & "/" & Mid(DateValue.ToString, 5, 2) & "/" & Mid(DateValue.ToString, 7, 2)
                End If
                'yymmddに一致している場合yy/mm/ddに
                If Len(DateValue) = 6 Then
                    ' A 6-character string is split 2/2/2, so "123456" becomes "12/34/56", and the
                    ' two-digit year is then interpreted by Date.Parse.
                    DateValue = Mid(DateValue.ToString, 1, 2) & "/" & Mid(DateValue.ToString, 3, 2) & "/" & Mid(DateValue.ToString, 5, 2)
                End If

            End If

            Try
                ' Date.Parse uses the current culture. On failure the user sees the exception text
                ' and the method returns an empty string, so callers must treat "" as a failed
                ' conversion.
                RtnDate = Date.Parse(DateValue.ToString)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Return ""
            End Try

        End If

        If IsDate(RtnDate) Then
            ' Style goes to VB Format, so it takes .NET date format strings such as "yyyy/MM/dd".
            Return Format(RtnDate, Style)
        Else
            Return DateValue.ToString & ":Convert[" & RtnDate & "]"
        End If
    End Function

#End Region

#Region "文字列操作"

    ''' <summary>
    ''' 左から文字列を取得
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intLength">長さ</param>
    Public Shared Function Left(ByVal strTarget As String, ByVal intLength As Integer) As String
        ' A length longer than the text returns the whole string unchanged, where a bare Substring
        ' call would throw.
        If intLength <= strTarget.Length Then
            Return strTarget.Substring(0, intLength)
        Else
            Return strTarget
        End If
    End Function
    ''' <summary>
    ''' 左から文字列を取得
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intByteSize">バイト数</param>
    Public Shared Function LeftB(ByVal strTarget As String, ByVal intByteSize As Integer) As String
        ' Counts Shift_JIS bytes rather than characters, by delegating to MidB from byte 1.
        ' Half-width characters take one byte and full-width ones take two, so "あいう" with 4 bytes
        ' gives "あい".
        Return MidB(strTarget, 1, intByteSize)
    End Function

    ''' <summary>
    ''' 先頭から数えてN文字を含まない残りを返す
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intStart">開始位置</param>
    Public Shared Function Mid(ByVal strTarget As String, ByVal intStart As Integer) As String
        ' Positions are 1-based like VB Mid, and a start past the end gives an empty string. For
        ' example, Mid("abcde", 3) returns "cde".
        If intStart <= strTarget.Length Then
            Return strTarget.Substring(intStart - 1)
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' 先頭からN文字目からM文字取得
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intStart">開始位置</param>
    ''' <param name="intLength">長さ</param>
    Public Shared Function Mid(ByVal strTarget As String, ByVal intStart As Integer, ByVal intLength As Integer) As String
        If intStart <= strTarget.Length Then
            ' A length that runs past the end is cut to the rest of the string. For example,
            ' Mid("abcde", 2, 10) has 2 + 10 - 1 = 11 > 5, so it returns "bcde".
            If intStart + intLength - 1 <= strTarget.Length Then
                Return strTarget.Substring(intStart - 1, intLength)
            Else
                Return strTarget.Substring(intStart - 1)
            End If
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' 先頭から数えてN文字を含まない残りを返す
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intStart">開始位置</param>
    Public Shared Function MidB(ByVal strTarget As String, ByVal intStart As Integer) As String
        ' Byte positions are measured in Shift_JIS, the same encoding used by LeftB, RightB and
        ' LenB, so all byte counts in this region agree.
        Dim sbEnc As Encoding = Encoding.GetEncoding("Shift_JIS")

        Dim sbBytes As Byte() = sbEnc.GetBytes(strTarget)
        ' The byte offset is intStart - 1 and the count is the rest of the array. For "aあb" (bytes
        ' 1 + 2 + 1 = 4), MidB(s, 2) decodes bytes 2 to 4 and gives "あb".
        Return sbEnc.GetString(sbBytes, intStart - 1, sbBytes.Length - intStart + 1)
    End Function
    ''' <summary>
    ''' 先頭からN文字目からM文字取得
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intStart">開始位置</param>
    ''' <param name="intByteSize">バイト数</param>
    Public Shared Function MidB(ByVal strTarget As String, ByVal intStart As Integer, ByVal intByteSize As Integer) As String

        Dim sbEnc As Encoding = Encoding.GetEncoding("Shift_JIS")
        Dim sbBytes As Byte() = sbEnc.GetBytes(strTarget)
        '文字列より長い場合は最後まで
        intByteSize = Min(intByteSize, sbBytes.Length - intStart + 1)
        ' The count is clamped to the bytes left after the start. For "aあb", MidB(s, 2, 10) uses
        ' Min(10, 3) = 3 and gives "あb".
        Return sbEnc.GetString(sbBytes, intStart - 1, intByteSize)
    End Function

    ''' <summary>
    ''' 右からN文字の文字列を返す関数
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intLength">長さ</param>
    Public Shared Function Right(ByVal strTarget As String, ByVal intLength As Integer) As String
        If intLength <= strTarget.Length Then
            ' For example, Right("abcde", 2) takes Substring(3) and returns "de"; a length past
            ' the text returns it whole.
            Return strTarget.Substring(strTarget.Length - intLength)
        Else
            Return strTarget
        End If
    End Function
    ''' <summary>
    ''' 右からN文字の文字列を返す関数
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    ''' <param name="intByteSize">バイト数</param>
    Public Shared Function RightB(ByVal strTarget As String, ByVal intByteSize As Integer) As String
        Dim sbEnc As Encoding = Encoding.GetEncoding("Shift_JIS")
        Dim sbBytes As Byte() = sbEnc.GetBytes(strTarget)
        '文字列より長い場合は全体
        intByteSize = Min(intByteSize, sbBytes.Length)
        ' The start offset is the total bytes minus the clamped count. For "aあb", RightB(s, 3)
        ' starts at byte offset 1 and decodes "あb".
        Return sbEnc.GetString(sbBytes, sbBytes.Length - intByteSize, intByteSize)
    End Function

    ''' <summary>
    ''' 文字列のバイト数を返す関数
    ''' </summary>
    ''' <param name="strTarget">対象</param>
    Public Shared Function LenB(ByVal strTarget As String) As Integer
        ' Full-width characters count as 2, so "aあ" returns 3; this matches the offsets used by
        ' LeftB, MidB and RightB.
        Return Encoding.GetEncoding("Shift_JIS").GetByteCount(strTarget)
    End Function

    ''' <summary>
    ''' 文字列の前後に文字(デフォルトはシングルコート)をつける関数
    ''' </summary>
    ''' <param name="strString">文字列</param>
    ''' <param name="strChar">文字列の前後につける文字</param>
    Public Shared Function CharTieUp(ByVal strString As String, Optional ByVal strChar As String = "'") As String
        ' The same string goes on both sides, so the default turns abc into 'abc'.
        Return strChar & strString & strChar
    End Function

    ''' <summary>
    ''' 数字を漢数字に変換
    ''' </summary>
    ''' <param name="strString">文字列</param>
    Public Shared Function KanSuujiChange(ByVal strString As String) As String

        ' Each full-width and half-width digit is replaced one character at a time by its kanji
        ' numeral, without place-value words, so "１２0" becomes "一二〇". Because VB compares Nothing
        ' as equal to "", Nothing is returned unchanged.
        If strString <> "" Then
            strString = Replace(strString, "０", "〇")
            strString = Replace(strString, "１", "一")
            strString = Replace(strString, "２", "二")
            strString = Replace(strString, "３", "三")
            strString = Replace(strString, "４", "四")
            strString = Replace(strString, "５", "五")
            strString = Replace(strString, "６", "六")
            strString = Replace(strString, "７", "七")
            strString = Replace(strString, "８", "八")
            strString = Replace(strString, "９", "九")
            strString = Replace(strString, "0", "〇")
            strString = Replace(strString, "1", "一")
            strString = Replace(strString, "2", "二")
            strString = Replace(strString, "3", "三")
            strString = Replace(strString, "4", "四")
            strString = Replace(strString, "5", "五")
            strString = Replace(strString, "6", "六")
            strString = Replace(strString, "7", "七")
            strString = Replace(strString, "8", "八")
            strString = Replace(strString, "9", "九")

        End If

        Return strString
    End Function

#End Region

#Region "ファイル"

    ''' <summary>
    ''' Windowsのファイルを開くダイアログを表示する
    ''' </summary>
    ''' <param name="strTitle">ダイアログのタイトルバー</param>
    ''' <param name="strStartDir">初回オープン時にふまれるディレクトリ</param>
    ''' <param name="strFileName">初回オープン時に表示されるファイル名</param>
    ''' <param name="odmOpenDialogMode">OpenDialogMode列挙</param>
    Public Shared Function FileOpenDialog(ByVal strTitle As String, ByVal strStartDir As String, ByVal strFileName As String _
                                          , ByVal odmOpenDialogMode As OpenDialogMode, Optional ByVal bolAllFileFlag As Boolean = False) As String
        ' Filters are built as "description|pattern" pairs joined by "|", which is the format
        ' OpenFileDialog.Filter expects.
        Dim ofdFileDialog As New System.Windows.Forms.OpenFileDialog()
        Dim strFilter As String = String.Empty
        Dim strRtn As String = String.Empty
        ofdFileDialog.Title = strTitle
        ofdFileDialog.InitialDirectory = strStartDir
        ofdFileDialog.FileName = strFileName

        ' Each mode adds its own pairs, and a mode not listed here adds none.
        Select Case odmOpenDialogMode
            Case OpenDialogMode.txt
                strFilter += "テキスト ファイル (*.txt) |*.txt"
            Case OpenDialogMode.xls
                strFilter += "Microsoft Excel (*.xls) |*.xls"
            Case OpenDialogMode.mdb
                strFilter += "Microsoft Access (*.mdb) |*.mdb"
            Case OpenDialogMode.rtf
                strFilter += "リッチ テキスト ファイル (*.rtf) |*.rtf"
            Case OpenDialogMode.img
                strFilter += "すべてのファイル (*.*) |*.*"
                strFilter += "|"
                strFilter += "bmp ファイル (*.bmp) |*.bmp"
                strFilter += "|"
                strFilter += "jpg ファイル (*.jpg) |*.jpg"
                strFilter += "|"
                strFilter += "gif ファイル (*.gif) |*.gif"
                strFilter += "|"
                strFilter += "png ファイル (*.png) |*.png"
            Case OpenDialogMode.csv
                strFilter += "カンマ区切りCSV ファイル (*.csv) |*.csv"
                strFilter += "|"
                strFilter += "テキスト ファイル (*.txt) |*.txt"
        End Select

        ' The all-files pair is always added last, so it follows any mode-specific entries.
        If bolAllFileFlag = True Then
            strFilter += "|"
            strFilter += "すべてのファイル (*.*) |*.*"
        End If

        ofdFileDialog.Filter = strFilter
        ' FilterIndex is 1-based, so the first pair built above is selected; in img mode that
        ' first pair is the all-files entry.
        ofdFileDialog.FilterIndex = 1
        ofdFileDialog.RestoreDirectory = False
        ofdFileDialog.Multiselect = False
        ofdFileDialog.ShowHelp = False
        ofdFileDialog.ShowReadOnly = False
        ofdFileDialog.ReadOnlyChecked = False

        ' Cancelling leaves strRtn empty, so callers read "" as no file chosen.
        If ofdFileDialog.ShowDialog = DialogResult.OK Then
            strRtn = ofdFileDialog.FileName
        End If


        ' The dialog holds window resources, so it is disposed before returning.
        ofdFileDialog.Dispose()

        Return strRtn
    End Function

    ''' <summary>
    ''' Windowsのファイルを保存するダイアログを表示する
    ''' </summary>
    ''' <param name="strTitle">ダイアログのタイトルバー</param>
    ''' <param name="strStartDir">初回オープン時にふまれるディレクトリ</param>
    ''' <param name="strFileName">初回オープン時に表示されるファイル名</param>
    ''' <param name="odmOpenDialogMode">OpenDialogMode列挙</param>
    Public Shared Function FileSaveDialog(ByVal strTitle As String, ByVal strStartDir As String, ByVal strFileName As String _
                                         , ByVal odmOpenDialogMode As OpenDialogMode, Optional ByVal bolAllFileFlag As Boolean = False _
                                         , Optional ByVal bolCreatePromptFlag As Boolean = False) As String

        Dim sfdFileDialog As New System.Windows.Forms.SaveFileDialog()
        Dim strFilter As String = ""
        Dim strRtn As String = ""

        sfdFileDialog.Title = strTitle
        sfdFileDialog.InitialDirectory = strStartDir
        sfdFileDialog.FileName = strFileName

        ' The filter list is built exactly as in FileOpenDialog; a change to one list needs the
        ' same change in the other to keep open and save choices alike.
        Select Case odmOpenDialogMode
            Case OpenDialogMode.txt
                strFilter += "テキスト ファイル (*.txt) |*.txt"
            Case OpenDialogMode.xls
                strFilter += "Microsoft Excel (*.xls) |*.xls"
            Case OpenDialogMode.mdb
                strFilter += "Microsoft Access (*.mdb) |*.mdb"
            Case OpenDialogMode.rtf
                strFilter += "リッチ テキスト ファイル (*.rtf) |*.rtf"
            Case OpenDialogMode.img
                strFilter += "すべてのファイル (*.*) |*.*"
                strFilter += "|"
                strFilter += "bmp ファイル (*.bmp) |*.bmp"
                strFilter += "|"
                strFilter += "jpg ファイル (*.jpg) |*.jpg"
                strFilter += "|"
                strFilter += "gif ファイル (*.gif) |*.gif"
                strFilter += "|"
                strFilter += "png ファイル (*.png) |*.png"
            Case OpenDialogMode.csv
                strFilter += "カンマ区切りCSV ファイル (*.csv) |*.csv"
                strFilter += "|"
                strFilter += "テキスト ファイル (*.txt) |*.txt"
        End Select

        If bolAllFileFlag = True Then
            strFilter += "|"
            strFilter += "すべてのファイル (*.*) |*.*"
        End If

        sfdFileDialog.Filter = strFilter
        ' When CreatePrompt is True, the dialog asks the user before it accepts a file name that
        ' does not yet exist.
        sfdFileDialog.CreatePrompt = bolCreatePromptFlag
        sfdFileDialog.FilterIndex = 1
        sfdFileDialog.RestoreDirectory = False

        ' Cancelling returns an empty string, and the chosen path is only returned, never opened
        ' or written here.
        If sfdFileDialog.ShowDialog = DialogResult.OK Then
            strRtn = sfdFileDialog.FileName
        End If

        sfdFileDialog.Dispose()

        Return strRtn
    End Function
#End Region

#Region "フォルダ"
    ''' <summary>
    ''' フォルダを開くダイアログを表示する
    ''' </summary>
    Public Shared Function FolderOpenDialog(ByVal strDescription As String, ByVal strSelectedPath As String) As String
        Dim fbdFolderDialog As New System.Windows.Forms.FolderBrowserDialog()
        Dim strRtn As String = ""

        fbdFolderDialog.Description = strDescription
        ' SelectedPath seeds the folder the dialog opens on and, on OK, holds the user's choice.
        fbdFolderDialog.SelectedPath = strSelectedPath

        ' Cancelling returns an empty string rather than the starting path.
        If fbdFolderDialog.ShowDialog() = DialogResult.OK Then
            strRtn = fbdFolderDialog.SelectedPath
        End If

        fbdFolderDialog.Dispose()

        Return strRtn

    End Function
#End Region

#Region "カラーとフォント"
    ''' <summary>
    ''' 色選択ダイアログを表示する
    ''' </summary>
    ''' <param name="colChangeColor">変更したい色</param>
    Public Shared Function ColorChangeDialog(ByVal colChangeColor As Color) As Color
        Dim objColorDialog As New ColorDialog()

        objColorDialog.Color = colChangeColor
        ' On cancel the color passed in is returned unchanged, so callers can always assign the
        ' result.
        If objColorDialog.ShowDialog() = DialogResult.OK Then
            colChangeColor = objColorDialog.Color
        End If
        objColorDialog = Nothing

        Return colChangeColor
    End Function

    ''' <summary>
    ''' フォントダイアログを表示する
    ''' </summary>
    ''' <param name="fotChangeFont">変更したいフォント</param>
    Public Shared Function FontChangeDialog(ByVal fotChangeFont As Font) As Font
        Dim objFontDialog As New System.Windows.Forms.FontDialog()

        objFontDialog.Font = fotChangeFont
        ' On cancel the font passed in is returned unchanged, so the result can be assigned
        ' straight back to a control.
        If objFontDialog.ShowDialog() = DialogResult.OK Then
            fotChangeFont = objFontDialog.Font
        End If
        objFontDialog = Nothing
        Return fotChangeFont
    End Function

#End Region

#Region "時間"
    ''' <summary>
    ''' 動作時間を記録する
    ''' </summary>
    Public Shared Sub DebugTime(Optional ByVal strDebug As String = "")

        If strDebug = "" Then
        End If

    End Sub

#End Region

#Region "CSV"

    ''' <summary>
    ''' CSVファイルをデータテーブルに入れる
    ''' </summary>
    Public Shared Function CsvInTable(ByVal strFilePath As String) As DataTable
        Dim dtbRtn As New DataTable()
        Dim colCnt As Integer = 0

        Dim drwDataTempRow As DataRow
        Dim strItems() As String
        ' Reads with code page 932, the same Shift_JIS text that TableInCsv writes, so the two
        ' methods round-trip.
        Dim rtr As New Microsoft.VisualBasic.FileIO.TextFieldParser(strFilePath, System.Text.Encoding.GetEncoding(932))
        Try
            ' The parser is set up for comma-delimited fields with optional quotes and trimmed
            ' whitespace, which matches the quoted fields TableInCsv writes.
            rtr.TextFieldType = FileIO.FieldType.Delimited
            rtr.Delimiters = New String() {","}
            rtr.HasFieldsEnclosedInQuotes = True
            rtr.TrimWhiteSpace = True
            'カラム
            strItems = rtr.ReadFields
            ' An empty file gives Nothing; the Return inside Try still runs Finally, so the parser
            ' is closed.
            If IsNothing(strItems) = True Then Return Nothing

            For colCnt = 0 To strItems.Length - 1
                ' The first record becomes the column names, and every column is String. A
                ' repeated header name makes Columns.Add throw, and the Catch below then returns
                ' Nothing.
                dtbRtn.Columns.Add(CSV_Decode(strItems(colCnt)), GetType(String))
            Next

            Do While rtr.EndOfData = False
                strItems = rtr.ReadFields

                drwDataTempRow = dtbRtn.NewRow()

                ' Fields fill columns by position. A record with fewer fields leaves the remaining
                ' columns DBNull, and one with more fields fails on the index, which fails the
                ' whole read.
                For colCnt = 0 To strItems.Length - 1
                    drwDataTempRow.Item(colCnt) = CSV_Decode(strItems(colCnt))
                Next
                dtbRtn.Rows.Add(drwDataTempRow)
            Loop
            ' Marks every loaded row Unchanged, so later change tracking on the table starts from
            ' the file contents.
            dtbRtn.AcceptChanges()

        Catch ex As Exception
            ' Read errors are shown to the user here and not rethrown, so Nothing is the only
            ' failure signal callers see.
            MessageBox.Show(ex.Message, MessageCaption.SystemError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            '読めなかったファイルは途中までのテーブルを返さない
            Return Nothing

        Finally
            ' The parser is closed on every path, including the early Return Nothing ones.
            rtr.Close()

        End Try

        Return dtbRtn

    End Function

    ''' <summary>
    ''' デーブルをCSVに変換
    ''' </summary>
    Public Shared Function TableInCsv(ByVal dtbTable As DataTable, ByVal strFilePath As String) As Boolean
        ' Output is Shift_JIS, and the StreamWriter below opens with append False, so any existing
        ' file is overwritten.
        Dim ecEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim stwFile As System.IO.StreamWriter = Nothing
        Dim drwData As DataRow
        Dim colCount As Integer
        Dim intLastCol As Integer
        Dim iRowCnt As Integer
        Dim strLine As String = String.Empty

        Try
            'StreamWriterクラスのインスタンスを作成
            stwFile = New System.IO.StreamWriter(strFilePath, False, ecEncode)

            colCount = dtbTable.Columns.Count
            intLastCol = colCount - 1

            'ヘッダ出力
            For iRowCnt = 0 To colCount - 1
                ' The header uses each column's Caption, which defaults to its ColumnName. Every
                ' field is quoted, and because CSV_Encode has already removed commas, quotes and
                ' CRLF, no quote doubling is needed.
                strLine = CsvString.Quoto & CSV_Encode(dtbTable.Columns(iRowCnt).Caption) & CsvString.Quoto
                stwFile.Write(strLine)
                ' A comma is written only when this column is before the last one, so no line ends
                ' with a trailing comma.
                If intLastCol > iRowCnt Then
                    stwFile.Write(CsvString.Canma)
                End If
            Next
            stwFile.Write(CsvString.ReturnRow)

            'データ行書き込み
            For Each drwData In dtbTable.Rows
                For iRowCnt = 0 To colCount - 1
                    ' ToString turns DBNull into an empty string, so nulls are written as "" and
                    ' come back from CsvInTable as empty strings rather than DBNull.
                    strLine = CsvString.Quoto & CSV_Encode(drwData(iRowCnt).ToString) & CsvString.Quoto
                    stwFile.Write(strLine)
                    If intLastCol > iRowCnt Then
                        stwFile.Write(CsvString.Canma)
                    End If
                Next
                stwFile.Write(CsvString.ReturnRow)
            Next

        Catch ex As Exception
            ' The file is already truncated when a write fails, so a False result can leave a
            ' partly written file behind.
            MessageBox.Show(ex.Message, MessageCaption.SystemError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            ' stwFile stays Nothing if the StreamWriter constructor itself threw, so it is only
            ' closed when it was opened.
            If IsNothing(stwFile) = False Then
                stwFile.Close()  '閉じる
            End If
        End Try

        Return True

    End Function

    ''' <summary>
    ''' CSVに変換する関数
    ''' </summary>
    ''' <param name="strString">エンコードしたい文字列</param>
    Public Shared Function CSV_Encode(ByVal strString As String) As String

        'CSV退避文字変換
        strString = Replace(strString, CsvString.ReturnRow, CsvString.ReturnRow_Dummy)
        ' CRLF, comma and double quote are each swapped for their own placeholder from CsvString,
        ' so the written field holds no character that would break the CSV layout. A lone CR or LF
        ' outside a CRLF pair is left as it is.
        strString = Replace(strString, CsvString.Canma, CsvString.Canma_Dummy)
        strString = Replace(strString, CsvString.Quoto, CsvString.Quoto_Dummy)

        Return strString

    End Function

    ''' <summary>
    ''' CSVのエンコードをデコードする
    ''' </summary>
    Public Shared Function CSV_Decode(ByVal strString As String) As String

        'CSV退避文字変換
        strString = Replace(strString, CsvString.ReturnRow_Dummy, CsvString.ReturnRow)
        ' Reverses CSV_Encode. Since each placeholder maps back to one distinct character, the
        ' order of these replacements does not change the result. Input that already held a
        ' placeholder character comes back changed.
        strString = Replace(strString, CsvString.Canma_Dummy, CsvString.Canma)
        strString = Replace(strString, CsvString.Quoto_Dummy, CsvString.Quoto)

        Return strString
    End Function

#End Region

#Region "暗号化／復号化"

    ''' <summary>
    ''' 文字列の暗号化
    ''' </summary>
    ''' <param name="strString">暗号化する文字列</param>
    ''' <param name="strPass">暗号化と復号に使用するパスワード</param>
    ''' <returns>暗号化された文字列</returns>
    Public Shared Function EncryptString(ByVal strString As String, ByVal strPass As String) As String
        '文字列をバイト型配列に変換する

        If strString = String.Empty Then
            ' Empty input, and Nothing, which VB compares equal to String.Empty, returns an empty
            ' string without encrypting; DecryptString mirrors this.
            Return String.Empty
        End If

        Dim byteString As Byte() = System.Text.Encoding.UTF8.GetBytes(strString)

        'RijndaelManagedオブジェクトを作成
        Dim rijndael As New System.Security.Cryptography.RijndaelManaged()
        'パスワードから共有キーと初期化ベクタを作成
        Dim byteVector As Byte() = System.Text.Encoding.UTF8.GetBytes(strPass)
        ' The key and IV are both cut from the same UTF-8 password bytes by ResizeBytesArray, for
        ' example 32 and 16 bytes with RijndaelManaged's defaults. DecryptString, EncryptFile and
        ' DecryptFile derive them the same way, so only the identical password string decrypts.
        rijndael.Key = ResizeBytesArray(byteVector, rijndael.Key.Length)
        rijndael.IV = ResizeBytesArray(byteVector, rijndael.IV.Length)

        '暗号化したデータを書き出すためのストリーム
        Dim enStream As New System.IO.MemoryStream()

        '暗号化する
        'CryptoStreamオブジェクトの作成
        Dim encryptor As System.Security.Cryptography.ICryptoTransform = rijndael.CreateEncryptor()
        Dim cryptStream As New System.Security.Cryptography.CryptoStream(enStream, encryptor, System.Security.Cryptography.CryptoStreamMode.Write)

        '書き込む
        cryptStream.Write(byteString, 0, byteString.Length)
        ' FlushFinalBlock writes the padded last block into enStream; ToArray below must come
        ' after it, or the output would lack that block.
        cryptStream.FlushFinalBlock()

        '暗号化されたデータを取得
        Dim byteOut As Byte() = enStream.ToArray()

        '閉じる
        cryptStream.Close()
        ' The memory stream is only closed after ToArray has copied the bytes out.
        enStream.Close()

        'Base64の文字列に変換
        Return System.Convert.ToBase64String(byteOut)
    End Function

    ''' <summary>
    ''' 暗号化された文字列を元に戻す
    ''' </summary>
    ''' <param name="strString">暗号化された文字列</param>
    ''' <param name="strPass">暗号化と復号に使用したパスワード</param>
    Public Shared Function DecryptString(ByVal strString As String, ByVal strPass As String) As String

        ' Mirrors EncryptString, which turns an empty string into an empty string, so empty values
        ' round-trip without touching the cipher.
        If strString = String.Empty Then
            Return String.Empty
        End If

        'RijndaelManagedオブジェクトを作成
        Dim rijndael As New System.Security.Cryptography.RijndaelManaged()
        'パスワードから共有キーと初期化ベクタを作成
        Dim byteVector As Byte() = System.Text.Encoding.UTF8.GetBytes(strPass)
        rijndael.Key = ResizeBytesArray(byteVector, rijndael.Key.Length)
        rijndael.IV = ResizeBytesArray(byteVector, rijndael.IV.Length)

        'Base64文字列をByte型配列に戻す
        Dim byteIn As Byte() = System.Convert.FromBase64String(strString)

        '暗号化されたデータを取り出すためのストリーム
        Dim deStream As New System.IO.MemoryStream(byteIn)

        '復号化する
        'CryptoStreamオブジェクトの作成
        Dim decryptor As System.Security.Cryptography.ICryptoTransform = rijndael.CreateDecryptor()
        ' In Read mode the transform decrypts as the StreamReader pulls bytes. Invalid Base64 or a
        ' wrong password raises an exception from these calls, which is not caught here.
        Dim cryptStream As New System.Security.Cryptography.CryptoStream(deStream, decryptor, System.Security.Cryptography.CryptoStreamMode.Read)

        '取り出す
        Dim sr As New System.IO.StreamReader(cryptStream, System.Text.Encoding.UTF8)
        ' The bytes are decoded as UTF-8, matching the encoding EncryptString used before
        ' encrypting.
        Dim strOut As String = sr.ReadToEnd()

        '閉じる
        sr.Close()
        cryptStream.Close()
        deStream.Close()

        Return strOut
    End Function


    ''' <summary>
    ''' The whole file is read into memory and its encrypted copy is written to the same path plus
    ''' ".enc"; the original file is left in place.
    ''' </summary>
    Public Shared Sub EncryptFile(ByVal strfileName As String, ByVal strPass As String, Optional ByVal blnNameEndChange As Boolean = False)
        '元のファイルを読み込む
        Dim inStream As New System.IO.FileStream(strfileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' The buffer matches the file length. A zero-length file gives an empty array, so no
        ' ".enc" file is created.
        Dim byteBufer As Byte() = New Byte(CInt(inStream.Length - 1)) {}
        inStream.Read(byteBufer, 0, byteBufer.Length)
        inStream.Close()

        '読み込んだデータがある場合、暗号化する
        If byteBufer.Length > 0 Then

            '暗号化プロバイダ作成
            Dim rijndael As New System.Security.Cryptography.RijndaelManaged()
            'パスワードから共有キーと初期化ベクタを作成
            Dim byteVector As Byte() = System.Text.Encoding.UTF8.GetBytes(strPass)
            rijndael.Key = ResizeBytesArray(byteVector, rijndael.Key.Length)
            rijndael.IV = ResizeBytesArray(byteVector, rijndael.IV.Length)

            '暗号化したデータを書き込むためのストリーム
            Dim outStream As New System.IO.FileStream(strfileName + ".enc", System.IO.FileMode.Create, System.IO.FileAccess.Write)
            'CryptoStreamオブジェクトの作成
            Dim encryptor As System.Security.Cryptography.ICryptoTransform = rijndael.CreateEncryptor()
            ' Closing cStream before outStream flushes the final padded block into the file; the
            ' other order would cut the output short.
            Dim cStream As New System.Security.Cryptography.CryptoStream(outStream, encryptor, System.Security.Cryptography.CryptoStreamMode.Write)

            '書き込む
            cStream.Write(byteBufer, 0, byteBufer.Length)

            '閉じる
            cStream.Close()
            outStream.Close()

        End If

    End Sub

    ''' <summary>
    ''' Derives the key and IV exactly as EncryptFile does, so only the password used for encryption
    ''' restores the data.
    ''' </summary>
    Public Shared Sub DecryptFile(ByVal strfileName As String, ByVal strPass As String, Optional ByVal blnNameEndChange As Boolean = False)
        'RijndaelManagedオブジェクトを作成
        Dim rijndael As New System.Security.Cryptography.RijndaelManaged()

        'パスワードから共有キーと初期化ベクタを作成
        Dim byteVector As Byte() = System.Text.Encoding.UTF8.GetBytes(strPass)
        rijndael.Key = ResizeBytesArray(byteVector, rijndael.Key.Length)
        rijndael.IV = ResizeBytesArray(byteVector, rijndael.IV.Length)


        '暗号化されたファイルデータを取得
        Dim inStream As New System.IO.FileStream(strfileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' The whole file is read only to test that it is not empty; the stream is then rewound so
        ' the CryptoStream decrypts it from the start.
        Dim byteBufer As Byte() = New Byte(CInt(inStream.Length - 1)) {}
        inStream.Read(byteBufer, 0, byteBufer.Length)

        If byteBufer.Length > 0 Then

            'ファイルの先頭から読み直す
            inStream.Position = 0

            '復号化プロバイダ作成
            Dim decryptor As System.Security.Cryptography.ICryptoTransform = rijndael.CreateDecryptor()
            Dim cStream As New System.Security.Cryptography.CryptoStream(inStream, decryptor, System.Security.Cryptography.CryptoStreamMode.Read)

            '復号化したデータを書き込むためのストリーム
            Dim strWriteFile As String
            ' A ".enc" suffix, matched case-insensitively, is stripped, so output from EncryptFile
            ' is written back under the original name, replacing that file. Any other name gets
            ' ".dec" appended.
            If strfileName.ToLower.EndsWith(".enc") Then
                strWriteFile = strfileName.Substring(0, strfileName.Length - 4)
            Else
                strWriteFile = strfileName + ".dec"
            End If

            '復号したバイトをそのまま書き込む(パスワード違いで例外になってもファイルは閉じる)
            Dim outStream As New System.IO.FileStream(strWriteFile, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Try
                ' Decrypted bytes stream straight into the output file; a wrong password raises an
                ' exception here after the output file has been created.
                cStream.CopyTo(outStream)
            Finally
                '閉じる
                outStream.Close()
                inStream.Close()
            End Try
            cStream.Close()
        End If
        ' This also closes the input on the empty-file path, where the decrypt block never ran.
        inStream.Close()
    End Sub

    ''' <summary>
    ''' バイト型配列を指定した長さに変換する
    ''' </summary>
    ''' <param name="bytBytes">もとのバイト型配列</param>
    ''' <param name="intNewSize">新しい長さ</param>
    ''' <returns>長さが変えられたバイト型配列</returns>
    Private Shared Function ResizeBytesArray(ByVal bytBytes As Byte(), ByVal intNewSize As Integer) As Byte()
        '新しいバイト型配列を作成する
        Dim bytNewBytes As Byte() = New Byte(intNewSize - 1) {}
        ' The new array starts all zeros, and the source bytes are either copied into it or folded
        ' onto it.
        Dim i As Integer

        ' A shorter or equal source is copied and the rest stays zero; for example, 5 password
        ' bytes into 16 fill positions 0 to 4 and leave 11 zeros.
        If bytBytes.Length <= intNewSize Then
            'もとのバイト型配列の長さが新しい長さ以下の時は、
            '順番にコピーする
            For i = 0 To bytBytes.Length - 1
                bytNewBytes(i) = bytBytes(i)
            Next
        Else
            '新しい長さよりもとのバイト型配列のほうが長い時は、
            '新しいバイト型配列の長さまでXORする
            Dim posNewArray As Integer = 0
            For i = 0 To bytBytes.Length - 1
                ' A longer source wraps around and is XORed in, so with 20 bytes into 16, bytes 16
                ' to 19 are XORed onto positions 0 to 3 and every source byte affects the result.
                bytNewBytes(posNewArray) = bytNewBytes(posNewArray) Xor bytBytes(i)
                posNewArray = posNewArray + 1
                If posNewArray >= bytNewBytes.Length Then
                    posNewArray = 0
                End If
            Next
        End If

        Return bytNewBytes
    End Function

#End Region


End Class


''' <summary>
''' The folder name ends with a backslash, so joining the two constants gives Log\Error.log.
''' </summary>
Public Class SystemError

    Public Const ErrorLogFolderName As String = "Log\"
    Public Const ErrorLogFileName As String = "Error.log"
End Class

''' <summary>
''' Fixed Japanese message texts for confirmations, no-data notices, completed actions,
''' already-changed data and missing input.
''' </summary>
Public Class Message
    Public Const Is_Delete As String = "削除しても宜しいですか？"
    Public Const Is_Insert As String = "登録しても宜しいですか？"
    Public Const Is_Update As String = "更新しても宜しいですか？"

    Public Const No_Data As String = "データがありません。"
    Public Const No_Parameter As String = "パラメーターの取得に失敗しました。"
    Public Const No_PrintData As String = "印刷データがありません。"

    Public Const Ok_Delete As String = "削除しました。"
    Public Const Ok_Insert As String = "登録しました。"
    Public Const Ok_Update As String = "更新しました。"

    Public Const Pt_Delete As String = "既にデータが削除されています。"
    Public Const Pt_Update As String = "既にデータが登録済です。"

    Public Const Un_Input As String = "入力してください。"
    Public Const Un_Select As String = "選択してください。"

End Class

''' <summary>
''' Dialog captions; SystemError is the caption CsvInTable and TableInCsv use for their error boxes.
''' </summary>
Public Class MessageCaption

    Public Const Confirm As String = "確認"
    Public Const Information As String = "情報"
    Public Const Warning As String = "警告"
    Public Const SystemError As String = "システムエラー"

End Class

''' <summary>
''' Japanese labels for the new, update, delete, refer and refer-insert modes.
''' </summary>
Public Class ExeFlag

    Public Const Insert As String = "新規"
    Public Const Update As String = "更新"
    Public Const Delete As String = "削除"
    Public Const Refer As String = "参照"
    Public Const ReferInsert As String = "参照登録"

End Class

''' <summary>
''' Japanese labels for the nine positions of a 3 by 3 grid, from left-top to right-bottom.
''' </summary>
Public Class LocationName

    Public Const LeftUp As String = "左・上"
    Public Const LeftCenter As String = "左・真ん中"
    Public Const LeftDown As String = "左・下"
    Public Const CenterUp As String = "真ん中・上"
    Public Const CenterCenter As String = "真ん中・真ん中"
    Public Const CenterDown As String = "真ん中・下"
    Public Const RightUp As String = "右・上"
    Public Const RightCenter As String = "右・真ん中"
    Public Const RightDown As String = "右・下"

End Class

''' <summary>
''' CSV_Encode, CSV_Decode and TableInCsv share these separators and placeholders.
''' </summary>
Public Class CsvString

    Public Const Canma As String = ","
    Public Const Quoto As String = """"
    ''' <summary>
    ''' Only the CRLF pair counts as a record break, both when writing lines and when escaping
    ''' fields.
    ''' </summary>
    Public Const ReturnRow As String = vbCrLf

    ''' <summary>
    ''' Placeholders that stand in for the comma, quote and CRLF inside fields; text holding these
    ''' characters will not survive a CSV_Encode and CSV_Decode round trip unchanged.
    ''' </summary>
    Public Const Canma_Dummy As String = ChrW(1)
    Public Const Quoto_Dummy As String = ChrW(2)
    Public Const ReturnRow_Dummy As String = ChrW(3)
End Class


End Namespace

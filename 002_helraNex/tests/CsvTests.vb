''' <summary>
''' Job 1: CSV tables.
''' </summary>
Public Class CsvTests

    <Fact>
    Public Sub TableInCsv_ThenCsvInTable_KeepsCommasQuotesLineBreaksAndShiftJisText()
        Dim table As New DataTable()
        table.Columns.Add("Code")
        table.Columns.Add("名前")
        ' The values hold a comma, doubled quotes and a CRLF line break, each of which the CSV
        ' must quote or escape to survive the round trip.
        table.Rows.Add("A01", "りんご, 赤")
        table.Rows.Add("A02", "say ""hi""" & vbCrLf & "二行目")
        ' GetTempFileName gives a fresh empty file for each run.
        Dim file As String = Path.GetTempFileName()

        Assert.True(ComAppFunction.TableInCsv(table, file))
        Dim read As DataTable = ComAppFunction.CsvInTable(file)

        Assert.Equal({"Code", "名前"}, read.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        ' Every column read back is typed String, whatever it held when written.
        Assert.True(read.Columns.Cast(Of DataColumn).All(Function(c) c.DataType Is GetType(String)))
        Assert.Equal({"りんご, 赤", "say ""hi""" & vbCrLf & "二行目"}, read.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(1))))
        Dim firstLine As String = IO.File.ReadAllLines(file, Text.Encoding.GetEncoding("Shift_JIS"))(0)
        ' The header line is written in Shift_JIS with each name in double quotes, so 名前 reads
        ' back from the raw line.
        Assert.Equal("""Code"",""名前""", firstLine)
    End Sub

    <Fact>
    Public Sub CsvInTable_ReadsPlainAndQuotedFieldsAndGivesNothingForAnEmptyFile()
        Dim file As String = Path.GetTempFileName()
        ' The unquoted " x " comes back trimmed to "x", while the quoted "y,z" keeps its comma as
        ' one field.
        IO.File.WriteAllText(file, "A,B" & vbCrLf & " x ,""y,z""" & vbCrLf, Text.Encoding.GetEncoding(932))
        Dim read As DataTable = ComAppFunction.CsvInTable(file)
        Assert.Equal({"x", "y,z"}, read.Rows(0).ItemArray)

        IO.File.WriteAllText(file, "")
        ' An empty file gives Nothing, not an empty table.
        Assert.Null(ComAppFunction.CsvInTable(file))
    End Sub

    <Fact>
    Public Sub CsvEncodeAndDecode_SwapTheSeparatorsForPlaceholdersAndBack()
        Dim text As String = "a,""b""" & vbCrLf & "c"
        Dim encoded As String = ComAppFunction.CSV_Encode(text)
        Assert.DoesNotContain(",", encoded)
        Assert.DoesNotContain("""", encoded)
        Assert.DoesNotContain(vbCrLf, encoded)
        Assert.Equal(text, ComAppFunction.CSV_Decode(encoded))
    End Sub

End Class

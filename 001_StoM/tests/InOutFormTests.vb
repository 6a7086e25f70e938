''' <summary>
''' Job 5: the movement history screen.
''' </summary>
Public Class InOutFormTests

    <Fact>
    Public Sub History_OpensOnThisMonth_SearchesByCodeNameTypeAndDates_ColoursTheType_AndResets()
        ' Adding one month to the first and taking away one day gives the month's last day, leap
        ' years included. This matches the end of the screen's default range.
        Dim thisMonth As String = Now.ToString("yyyy/MM")
        Dim lastDay As String = CDate(thisMonth & "/01").AddMonths(1).AddDays(-1).ToString("yyyy/MM/dd")
        OnScreens(
            Sub()
                ' The 2020 row falls outside the default range, so three rows open. The lastDay
                ' 23:59:00 row shows the range reaches the end of that day.
                WriteData(Items, Stock, {lastDay & " 23:59:00,出庫,A03,ぶどう,1,個",
                                         thisMonth & "/01 00:00:00,入庫,A01,りんご,2,個",
                                         thisMonth & "/01 09:00:00,入庫,A03,ぶどう,10,個",
                                         "2020/01/15 12:00:00,入庫,A01,りんご,3,個"})
                With Screens.InOutForm
                    .Show()
                    ' A filtered DataTable.Select orders the rows by the filtered columns, so only the
                    ' set of rows is compared.
                    Assert.Equal({"1", "10", "2"}, Column(.dgvInOut, "Count").OrderBy(Function(c) c))
                    ' 入庫 rows are coloured (192,255,255) and every other type (0,255,0).
                    For Each row As DataGridViewRow In .dgvInOut.Rows
                        Assert.Equal(If(CStr(row.Cells("InOutFlag").Value) = "入庫", Color.FromArgb(192, 255, 255), Color.FromArgb(0, 255, 0)),
                                     row.Cells("InOutFlag").Style.BackColor)
                    Next

                    .txtItemCode_Sch.Text = "A03"
                    .btnSearch.PerformClick()
                    Assert.Equal({"1", "10"}, Column(.dgvInOut, "Count").OrderBy(Function(c) c))
                    .cboInOutType_Sch.Text = "入庫"
                    .btnSearch.PerformClick()
                    ' The code and type filters combine: A03 with 入庫 leaves only the count 10.
                    Assert.Equal({"10"}, Column(.dgvInOut, "Count"))

                    .btnReset.PerformClick()
                    .txtItemName_Sch.Text = "りん"
                    .dtbDateFrom_Sch.Text = "2020/01/15"
                    .dtbDateTo_Sch.Text = "2020/01/15"
                    .btnSearch.PerformClick()
                    Assert.Equal({"3"}, Column(.dgvInOut, "Count"))
                    ' A quote in the name does not break the search, and % matches no row instead
                    ' of acting as a wildcard.
                    .txtItemName_Sch.Text = "it's"
                    .btnSearch.PerformClick()
                    Assert.Empty(Column(.dgvInOut, "Count"))
                    .txtItemName_Sch.Text = "%"
                    .btnSearch.PerformClick()
                    Assert.Empty(Column(.dgvInOut, "Count"))

                    .btnReset.PerformClick()
                    ' Reset empties the filters and restores the this-month range, which brings
                    ' back the three rows.
                    Assert.Equal(("", "", thisMonth & "/01", lastDay), (.txtItemName_Sch.Text, .cboInOutType_Sch.Text, .dtbDateFrom_Sch.Text, .dtbDateTo_Sch.Text))
                    Assert.Equal(3, .dgvInOut.RowCount)
                End With
            End Sub)
    End Sub

End Class

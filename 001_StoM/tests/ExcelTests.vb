''' <summary>
''' Job 11: Excel export from the main, history and item screens, through the Excel stand-in
''' (stubs/Excel.vb), whose SaveAs writes the sheet's name and then its cells, tab-separated.
''' </summary>
Public Class ExcelTests

    ''' <summary>
    ''' The three old exports are deleted first, so each file read below must have been written by
    ''' this run, under SaveFolder with the default names from the settings.
    ''' </summary>
    <Fact>
    Public Sub Excel_SavesEachScreensVisibleGridUnderTheSettingsFolderAndDefaultName()
        OnScreens(
            Sub()
                WriteData(Items, Stock, {"2020/01/01 10:00:00,入庫,A01,りんご,3,個"})
                For Each name As String In {"在庫表.xls", "入出庫表.xls", "商品表.xls"}
                    File.Delete(Path.Combine(SaveFolder, name))
                Next
                Screens.MainForm.Show()
                ' Only the main screen's export is checked for its prompt: one question, the
                ' save-location prompt for the stock file.
                Assert.Equal({"在庫ファイルの保存位置の選択"}, Answering(Sub() Screens.MainForm.btnExcel.PerformClick()))
                Screens.InOutForm.Show()
                ' Clearing the from-date removes the this-month default, so the 2020 movement is
                ' listed and reaches the export.
                Screens.InOutForm.dtbDateFrom_Sch.Text = ""
                Screens.InOutForm.btnSearch.PerformClick()
                Answering(Sub() Screens.InOutForm.btnExcel.PerformClick())
                Screens.ItemForm.Show()
                Answering(Sub() Screens.ItemForm.btnExcel.PerformClick())

                ' Only the four visible columns are written. The last field of each stock row
                ' becomes 注意点, so りんご exports as 3, 個, 5.
                Assert.Equal({"在庫表", "商品名" & vbTab & "在庫数" & vbTab & "単位" & vbTab & "注意点",
                              "りんご" & vbTab & "3" & vbTab & "個" & vbTab & "5", "ぶどう" & vbTab & "9" & vbTab & "個" & vbTab & "1"},
                             File.ReadAllLines(Path.Combine(SaveFolder, "在庫表.xls")))
                Assert.Equal({"入出庫表", "処理日時" & vbTab & "処理区分" & vbTab & "商品名" & vbTab & "数量" & vbTab & "単位",
                              "2020/01/01 10:00:00" & vbTab & "入庫" & vbTab & "りんご" & vbTab & "3" & vbTab & "個"},
                             File.ReadAllLines(Path.Combine(SaveFolder, "入出庫表.xls")))
                ' Take(2) limits the check to the sheet name and header row of the item sheet.
                Assert.Equal({"商品表", "商品CD" & vbTab & "商品名" & vbTab & "注意点" & vbTab & "単位"},
                             File.ReadAllLines(Path.Combine(SaveFolder, "商品表.xls")).Take(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub GridExcelOut_ReplacesAnOldFile_AndLeavesHiddenColumnsOut()
        OnUiThread(
            Sub()
                ' The file is pre-filled with "old", so an output of exactly three lines shows
                ' that GridExcelOut replaces the file rather than appending to it.
                Dim file As String = Path.Combine(Path.GetTempPath(), "StoM.Tests.grid.xls")
                IO.File.WriteAllText(file, "old")
                Using grid As New DataGridView With {.AllowUserToAddRows = False}
                    grid.Columns.Add("a", "A")
                    grid.Columns.Add("b", "B")
                    grid.Columns.Add("c", "C")
                    ' Column b is hidden, so headers and values skip it: A and C, 1 and 3. The red
                    ' back colour on c does not appear in the text output.
                    grid.Columns("b").Visible = False
                    grid.Rows.Add("1", "hidden", "3")
                    grid.Rows(0).Cells("c").Style.BackColor = Color.Red
                    Assert.True(AppLibrary.GridExcelOut(grid, file, "sheet"))
                End Using
                Assert.Equal({"sheet", "A" & vbTab & "C", "1" & vbTab & "3"}, IO.File.ReadAllLines(file))
            End Sub)
    End Sub

End Class

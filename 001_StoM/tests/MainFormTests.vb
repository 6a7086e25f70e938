''' <summary>
''' Jobs 2 to 4: the stock list, its search, and receipts and shipments on the main screen.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' The back colour the stock grid gives a count at or below the reorder point.
    ''' </summary>
    Private Shared ReadOnly Red As Color = Color.FromArgb(255, 128, 128)

    <Fact>
    Public Sub StockList_ShowsEveryRow_AndColoursCountsAtOrBelowTheReorderPoint()
        OnScreens(
            Sub()
                ' Stock rows are code, name, count, unit and reorder point. 3 ≤ 5 and 2 ≤ 2 turn
                ' red, while 9 > 1 keeps Color.Empty.
                WriteData(Items, {"A01,りんご,3,個,5", "A02,みかん,2,箱,2", "A03,ぶどう,9,個,1"})
                Screens.MainForm.Show()
                Dim grid As DataGridView = Screens.MainForm.dgvStock
                Assert.Equal({"りんご", "みかん", "ぶどう"}, Column(grid, "ItemName"))
                ' The code column and other columns are hidden, leaving exactly four visible
                ' headers.
                Assert.Equal({"商品名", "在庫数", "単位", "注意点"},
                             grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.HeaderText))
                Assert.Equal({Red, Red, Color.Empty}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Count").Style.BackColor))
            End Sub)
    End Sub

    <Fact>
    Public Sub Search_MatchesTheCodeExactlyAndTheNameAnywhere_AndResetShowsAll()
        OnScreens(
            Sub()
                ' A04's name contains a quote to show that a quote in the name search still finds
                ' its row.
                WriteData(Items, {"A01,りんご,3,個,5", "A02,みかん,2,箱,2", "A03,ぶどう,9,個,1", "A04,it's,1,個,0"})
                With Screens.MainForm
                    .Show()
                    ' The code search is exact, so the prefix A0 matches nothing.
                    .txtItemCode_Sch.Text = "A0"
                    .btnSearch.PerformClick()
                    Assert.Empty(Column(.dgvStock, "ItemName"))
                    .txtItemCode_Sch.Text = "A02"
                    .btnSearch.PerformClick()
                    Assert.Equal({"みかん"}, Column(.dgvStock, "ItemName"))
                    .txtItemCode_Sch.Text = ""
                    ' The name search matches anywhere in the name: ん is in りんご and みかん. Both rows
                    ' are red again (3 ≤ 5, 2 ≤ 2), so colouring is applied after a search.
                    .txtItemName_Sch.Text = "ん"
                    .btnSearch.PerformClick()
                    Assert.Equal({"りんご", "みかん"}, Column(.dgvStock, "ItemName"))
                    Assert.Equal({Red, Red}, .dgvStock.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Count").Style.BackColor))
                    ' The name filter ん is still set, so adding code A01 narrows the result to one
                    ' row: both filters apply together.
                    .txtItemCode_Sch.Text = "A01"
                    .btnSearch.PerformClick()
                    Assert.Equal({"りんご"}, Column(.dgvStock, "ItemName"))
                    .txtItemCode_Sch.Text = ""
                    .txtItemName_Sch.Text = "it's"
                    .btnSearch.PerformClick()
                    Assert.Equal({"it's"}, Column(.dgvStock, "ItemName"))
                    ' % matches no row, so it is not taken as a wildcard.
                    .txtItemName_Sch.Text = "%"
                    .btnSearch.PerformClick()
                    Assert.Empty(Column(.dgvStock, "ItemName"))
                    ' Reset clears the name filter and shows all four rows.
                    .btnReset.PerformClick()
                    Assert.Equal("", .txtItemName_Sch.Text)
                    Assert.Equal(4, .dgvStock.RowCount)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub Register_AddsTheMovementOnTop_ChangesTheStock_WritesBothFiles_AndClearsTheInputs()
        OnScreens(
            Sub()
                ' Stock starts with A01 at 3 and A03 at 9. History holds one 2020 row.
                WriteData(Items, Stock, {"2020/01/01 10:00:00,入庫,A01,りんご,3,個"})
                With Screens.MainForm
                    .Show()
                    .cboInOutType.Text = "入庫"
                    .cboItemCode.Text = "A01"
                    .nudCount.Value = 4
                    ' A 入庫 of 4 raises A01 from 3 to 7. Afterwards type and code are empty and the
                    ' count is back at 1.
                    .btnUpdate.PerformClick()
                    Assert.Equal({"A01,りんご,7,個,5", "A03,ぶどう,9,個,1"}, ReadCsv(SystemInfo.StockFilePath))
                    Assert.Equal({"7", "9"}, Column(.dgvStock, "Count"))
                    Assert.Equal(("", "", 1D), (.cboInOutType.Text, .cboItemCode.Text, .nudCount.Value))

                    ' A02 has no stock row, so a 出庫 of 2 adds one in code order with count 0 − 2 =
                    ' −2, the item's unit 箱 and its reorder point 2.
                    .cboInOutType.Text = "出庫"
                    .cboItemCode.Text = "A02"
                    .nudCount.Value = 2
                    .btnUpdate.PerformClick()
                    Assert.Equal({"A01,りんご,7,個,5", "A02,みかん,-2,箱,2", "A03,ぶどう,9,個,1"}, ReadCsv(SystemInfo.StockFilePath))

                    .cboInOutType.Text = "出庫"
                    .cboItemCode.Text = "A03"
                    .nudCount.Value = 5
                    ' A 出庫 of 5 lowers A03 from 9 to 4.
                    .btnUpdate.PerformClick()
                    Assert.Equal("A03,ぶどう,4,個,1", ReadCsv(SystemInfo.StockFilePath)(2))
                End With
                ' Each new movement goes on top with today's date, so the newest is first and the
                ' 2020 row ends up last.
                Dim history() As String = ReadCsv(SystemInfo.InOutFilePath)
                Assert.Equal(4, history.Length)
                Assert.EndsWith(",出庫,A03,ぶどう,5,個", history(0))
                Assert.EndsWith(",出庫,A02,みかん,2,箱", history(1))
                Assert.EndsWith(",入庫,A01,りんご,4,個", history(2))
                Assert.Equal("2020/01/01 10:00:00,入庫,A01,りんご,3,個", history(3))
                Assert.StartsWith(Now.ToString("yyyy/MM/dd"), history(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub Register_WarnsOnABlankTypeOrCode_AnUnknownCode_OrAMissingFile_AndClearEmptiesTheInputs()
        OnScreens(
            Sub()
                WriteData(Items, Stock)
                With Screens.MainForm
                    .Show()
                    .cboItemCode.Text = "A01"
                    ' The type is checked first, then a blank or space-only code, then an unknown
                    ' code. After each warning the type box keeps what was entered.
                    Assert.Equal({"処理区分が空白です。"}, Answering(Sub() .btnUpdate.PerformClick()))
                    .cboInOutType.Text = "入庫"
                    .cboItemCode.Text = " "
                    Assert.Equal({"商品CDが空白です。"}, Answering(Sub() .btnUpdate.PerformClick()))
                    .cboItemCode.Text = "Z99"
                    Assert.Equal({"商品CDが存在しません。"}, Answering(Sub() .btnUpdate.PerformClick()))
                    Assert.Equal("入庫", .cboInOutType.Text)
                    ' A type other than 入庫 or 出庫 gets the blank-type warning, through the menu
                    ' command as well as the button.
                    .cboInOutType.Text = "移動"
                    .cboItemCode.Text = "A02"
                    Assert.Equal({"処理区分が空白です。"}, Answering(Sub() .mnuUpdate.PerformClick()))
                    .cboInOutType.Text = "入庫"
                    ' Without the history file, registering warns about the missing file and keeps
                    ' the code box.
                    File.Delete(DataPath(SystemInfo.InOutFilePath))
                    .cboItemCode.Text = "A01"
                    Assert.Equal({"在子_InOutが存在しません。"}, Answering(Sub() .btnUpdate.PerformClick()))
                    Assert.Equal("A01", .cboItemCode.Text)
                    ' The history file is recreated with only its header line, so ReadCsv later
                    ' finds no rows in it.
                    WriteCsv(SystemInfo.InOutFilePath, "ExeDate,InOutFlag,ItemCode,ItemName,Count,Unit", Nothing)
                    .nudCount.Value = 9
                    ' Clear empties type and code and resets the count from 9 back to 1.
                    .btnUpdateClear.PerformClick()
                    Assert.Equal(("", "", 1D), (.cboInOutType.Text, .cboItemCode.Text, .nudCount.Value))
                End With
                ' None of the failed attempts changed stock or history.
                Assert.Equal(Stock, ReadCsv(SystemInfo.StockFilePath))
                Assert.Empty(ReadCsv(SystemInfo.InOutFilePath))
                ' The failed entry is not left behind to be applied twice.
                Screens.MainForm.cboInOutType.Text = "入庫"
                Screens.MainForm.cboItemCode.Text = "A01"
                Screens.MainForm.btnUpdate.PerformClick()
                ' 3 + 1 = 4 with the reset count of 1, and history holds one row.
                Assert.Equal({"A01,りんご,4,個,5", "A03,ぶどう,9,個,1"}, ReadCsv(SystemInfo.StockFilePath))
                Assert.Single(ReadCsv(SystemInfo.InOutFilePath))
            End Sub)
    End Sub

End Class

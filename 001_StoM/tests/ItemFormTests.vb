''' <summary>
''' Jobs 6 and 7: the item master and deleting an item.
''' </summary>
Public Class ItemFormTests

    ''' <summary>
    ''' Items holds A01, A02 and A03 in code order. The unit list starts with an empty entry before
    ''' the units read from the unit file.
    ''' </summary>
    <Fact>
    Public Sub ItemMaster_ListsSearchesAndFillsThePanelFromAPickedRow_WithUnitsFromTheUnitFile()
        OnScreens(
            Sub()
                WriteData(Items, Stock)
                With Screens.ItemForm
                    .Show()
                    Assert.Equal({"A01", "A02", "A03"}, Column(.dgvItem, "ItemCode"))
                    Assert.Equal({"", "個", "箱"}, .cboUnit.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                    .txtItemName_Sch.Text = "ぶ"
                    .btnSearch.PerformClick()
                    Assert.Equal({"A03"}, Column(.dgvItem, "ItemCode"))
                    ' A quote or a percent sign in the name search matches no item.
                    For Each text As String In {"'", "%"}
                        .txtItemName_Sch.Text = text
                        .btnSearch.PerformClick()
                        Assert.Empty(Column(.dgvItem, "ItemCode"))
                    Next
                    .btnReset.PerformClick()
                    Assert.Equal(3, .dgvItem.RowCount)

                    ' Making a cell of row 1 current fills the panel from that row and sets 更新
                    ' mode. Typing a code that is not in the list switches the label to 新規.
                    .dgvItem.CurrentCell = .dgvItem.Rows(1).Cells("ItemName")
                    Assert.Equal(("A02", "みかん", 2D, "箱"), (.txtItemCode.Text, .txtItemName.Text, .nudOrderline.Value, .cboUnit.Text))
                    Assert.Equal("更新", .lblmode.Text)
                    .txtItemCode.Text = "B'01"
                    Assert.Equal("新規", .lblmode.Text)
                    ' New clears the panel, with the order line back at 0.
                    .btnNewData.PerformClick()
                    Assert.Equal(("", "", 0D, ""), (.txtItemCode.Text, .txtItemName.Text, .nudOrderline.Value, .cboUnit.Text))
                End With
            End Sub)
    End Sub

    ''' <summary>
    ''' Only A01 and A03 start in the item file. Saving A02 inserts it between them with no
    ''' confirmation and clears the code box.
    ''' </summary>
    <Fact>
    Public Sub Update_AddsANewItemInCodeOrder_OrAfterConfirmingCarriesTheChangeIntoStockAndHistory()
        OnScreens(
            Sub()
                WriteData({"A01,りんご,5,個", "A03,ぶどう,1,個"}, Stock, {"2020/01/01 10:00:00,入庫,A01,りんご,3,個"})
                With Screens.ItemForm
                    .Show()
                    .txtItemCode.Text = "A02"
                    .txtItemName.Text = "みかん"
                    .nudOrderline.Value = 2
                    .cboUnit.Text = "箱"
                    Assert.Empty(Answering(Sub() .btnUpdate.PerformClick()))
                    Assert.Equal({"A01,りんご,5,個", "A02,みかん,2,箱", "A03,ぶどう,1,個"}, ReadCsv(SystemInfo.ItemFilePath))
                    Assert.Equal("", .txtItemCode.Text)

                    .txtItemCode.Text = "A01"
                    .txtItemName.Text = "青りんご"
                    .nudOrderline.Value = 7
                    .cboUnit.Text = "箱"
                    ' Changing an existing code asks first, and No leaves the item file as it was.
                    Assert.Equal({"商品CD = A01 のデータを更新します。" & vbCrLf & "よろしいですか？"},
                                 Answering(Sub() .btnUpdate.PerformClick(), DialogResult.No))
                    Assert.Equal("A01,りんご,5,個", ReadCsv(SystemInfo.ItemFilePath)(0))
                    Answering(Sub() .btnUpdate.PerformClick(), DialogResult.Yes)
                    Assert.Equal({"A01", "A02", "A03"}, Column(.dgvItem, "ItemCode"))
                End With
                Assert.Equal("A01,青りんご,7,箱", ReadCsv(SystemInfo.ItemFilePath)(0))
                Assert.Equal("A01,青りんご,3,箱,7", ReadCsv(SystemInfo.StockFilePath)(0))
                Assert.Equal({"2020/01/01 10:00:00,入庫,A01,青りんご,3,箱"}, ReadCsv(SystemInfo.InOutFilePath))
            End Sub)
    End Sub

    <Fact>
    Public Sub Update_WarnsOnABlankCodeOrName()
        OnScreens(
            Sub()
                WriteData(Items)
                With Screens.ItemForm
                    .Show()
                    .txtItemName.Text = "みかん"
                    ' The blank code is reported before the name. A name made only of spaces
                    ' counts as blank, and neither warning writes the item file.
                    Assert.Equal({"商品コードが空白です。"}, Answering(Sub() .btnUpdate.PerformClick()))
                    .txtItemCode.Text = "B01"
                    .txtItemName.Text = "  "
                    Assert.Equal({"商品名が空白です。"}, Answering(Sub() .btnUpdate.PerformClick()))
                End With
                Assert.Equal(Items, ReadCsv(SystemInfo.ItemFilePath))
            End Sub)
    End Sub

    <Fact>
    Public Sub Delete_AsksForTheItemAndAgainForItsHistoryAndStock_ThenWritesTheThreeFiles()
        OnScreens(
            Sub()
                WriteData(Items, Stock, {"2020/01/01 10:00:00,入庫,A01,りんご,3,個", "2020/01/01 09:00:00,入庫,A03,ぶどう,9,個"})
                With Screens.ItemForm
                    .Show()
                    .txtItemCode.Text = "A01"
                    ' Deleting A01 asks three times. Answering No to the third leaves the item
                    ' file unchanged.
                    Assert.Equal(3, Answering(Sub() .btnDelete.PerformClick(), DialogResult.Yes, DialogResult.Yes, DialogResult.No).Count)
                    Assert.Equal(Items, ReadCsv(SystemInfo.ItemFilePath))

                    Dim texts = Answering(Sub() .btnDelete.PerformClick(), DialogResult.Yes, DialogResult.Yes, DialogResult.Yes)
                    ' The third prompt concerns A01's stock row.
                    Assert.Equal("在庫データに商品CD = A01 のデータが存在します。" & vbCrLf & "在庫データも削除してもよろしいですか？", texts(2))
                    Assert.Equal({"A02", "A03"}, Column(.dgvItem, "ItemCode"))
                    Assert.Equal("", .txtItemCode.Text)
                End With
                ' All three files lose A01's rows, while A03's stock and history stay.
                Assert.Equal({"A02,みかん,2,箱", "A03,ぶどう,1,個"}, ReadCsv(SystemInfo.ItemFilePath))
                Assert.Equal({"A03,ぶどう,9,個,1"}, ReadCsv(SystemInfo.StockFilePath))
                Assert.Equal({"2020/01/01 09:00:00,入庫,A03,ぶどう,9,個"}, ReadCsv(SystemInfo.InOutFilePath))
            End Sub)
    End Sub

    <Fact>
    Public Sub Delete_WarnsOnAnUnknownCode()
        OnScreens(
            Sub()
                WriteData(Items)
                Screens.ItemForm.Show()
                Screens.ItemForm.txtItemCode.Text = "Z99"
                ' An unknown code gets one warning, and the item file stays as written.
                Assert.Equal({"商品CD = Z99のデータは存在しません。"}, Answering(Sub() Screens.ItemForm.btnDelete.PerformClick()))
                Assert.Equal(Items, ReadCsv(SystemInfo.ItemFilePath))
            End Sub)
    End Sub

End Class

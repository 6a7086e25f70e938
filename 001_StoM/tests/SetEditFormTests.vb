''' <summary>
''' Jobs 8 to 10: settings, deleting history up to a date, and initialising all data.
''' </summary>
Public Class SetEditFormTests

    ''' <summary>
    ''' The settings WriteData writes show SaveFolder and the three default Excel names.
    ''' </summary>
    <Fact>
    Public Sub Settings_ShowsTheSettings_WarnsOnEachEmptyField_AndWritesTheSettingsFile()
        OnScreens(
            Sub()
                WriteData(Items)
                With Screens.SetEditForm
                    .Show()
                    Assert.Equal((SaveFolder, "在庫表.xls", "商品表.xls", "入出庫表.xls"),
                                 (.txtSaveFilePath.Text, .txtStockFileName.Text, .txtItemFileName.Text, .txtInOutFileName.Text))
                    Dim fields() As TextBox = {.txtSaveFilePath, .txtStockFileName, .txtItemFileName, .txtInOutFileName}
                    Dim warnings() As String = {"結果のエクセルを保存するフォルダ(初期値)が未入力です。", "在庫エクセル名(初期値)が未入力です。",
                                                "商品エクセル名(初期値)が未入力です。", "入出庫エクセル名(初期値)が未入力です。"}
                    ' Each field is emptied on its own and then restored, so each click meets
                    ' exactly one warning. The settings file keeps its stock name through all of
                    ' them.
                    For i As Integer = 0 To fields.Length - 1
                        Dim kept As String = fields(i).Text
                        fields(i).Text = ""
                        Assert.Equal({warnings(i)}, Answering(Sub() .btnUpdate.PerformClick()))
                        fields(i).Text = kept
                    Next
                    Assert.Equal("在庫表.xls", XmlClass.ReadXml(DataPath(SystemInfo.XmlFilePath)).StockFileName)

                    ' A valid save reports success and writes the file with the untouched fields
                    ' and location type 5. It also updates Mdl_xmlClass, which the program reads.
                    .txtStockFileName.Text = "stock.xls"
                    Assert.Equal({"更新しました。"}, Answering(Sub() .btnUpdate.PerformClick()))
                End With
                Dim written As ValueXml = XmlClass.ReadXml(DataPath(SystemInfo.XmlFilePath))
                Assert.Equal(("stock.xls", "商品表.xls", SaveFolder, 5), (written.StockFileName, written.ItemFileName, written.SaveFilePath, written.LocationType))
                Assert.Equal("stock.xls", AppLibrary.Mdl_xmlClass.StockFileName)
            End Sub)
    End Sub

    <Fact>
    Public Sub Refer_PicksTheSaveFolderInAFolderDialog()
        OnScreens(
            Sub()
                WriteData(Items)
                With Screens.SetEditForm
                    .Show()
                    Dim description As String = Nothing
                    ' The dialog's description is found among its controls by its leading text,
                    ' and the folder it returns is put into the text box.
                    Answering(Sub() .btnSaveFilePathRefer.PerformClick(),
                              Sub(dialog) description = dialog.Controls.Cast(Of Control).Select(Function(c) c.Text).FirstOrDefault(Function(t) t.StartsWith("フォルダ")))
                    Assert.Equal("フォルダの初期位置の選択", description)
                    Assert.Equal(SaveFolder, .txtSaveFilePath.Text)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteHistory_WarnsOnAnEmptyDate_AndRemovesEveryMovementOnOrBeforeIt()
        OnScreens(
            Sub()
                ' The second row, one second before midnight on the chosen day, must be removed,
                ' while the row at the next day's midnight stays.
                WriteData(Items, Stock, {"2026/01/11 00:00:00,入庫,A01,りんご,1,個",
                                         "2026/01/10 23:59:59,入庫,A01,りんご,2,個",
                                         "2026/01/09 08:00:00,出庫,A01,りんご,3,個"})
                With Screens.SetEditForm
                    .Show()
                    ' An empty date warns before any confirmation is asked.
                    Assert.Equal({"何日以前のデータを削除するか指定してください。"}, Answering(Sub() .btnDelete.PerformClick()))
                    .dtbDeleteDate.Text = "2026/01/10"
                    ' Answering No keeps all three rows.
                    Answering(Sub() .btnDelete.PerformClick(), DialogResult.No)
                    Assert.Equal(3, ReadCsv(SystemInfo.InOutFilePath).Length)
                    ' Yes brings a second message naming the date. Both the file and Mdl_dblInOut
                    ' keep only the later row.
                    Dim texts = Answering(Sub() .btnDelete.PerformClick(), DialogResult.Yes)
                    Assert.Equal("2026/01/10以前の入出庫データを削除しました。", texts(1))
                End With
                Assert.Equal({"2026/01/11 00:00:00,入庫,A01,りんご,1,個"}, ReadCsv(SystemInfo.InOutFilePath))
                Assert.Equal(1, AppLibrary.Mdl_dblInOut.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub AllDelete_AfterConfirming_EmptiesItemsStockAndHistory_AndReloadsTheMainScreen()
        OnScreens(
            Sub()
                WriteData(Items, Stock, {"2020/01/01 10:00:00,入庫,A01,りんご,3,個"})
                Screens.MainForm.Show()
                With Screens.SetEditForm
                    .Show()
                    ' Answering No leaves the item file as it was.
                    Answering(Sub() .btnAllDelete.PerformClick(), DialogResult.No)
                    Assert.Equal(Items, ReadCsv(SystemInfo.ItemFilePath))
                    Dim texts = Answering(Sub() .btnAllDelete.PerformClick(), DialogResult.Yes)
                    Assert.Equal("商品、在庫、入出庫データをすべて初期化しました。", texts(1))
                End With
                ' All three files end with no rows, but the stock file keeps its header line,
                ' compared with quotes removed.
                Assert.Empty(ReadCsv(SystemInfo.ItemFilePath))
                Assert.Empty(ReadCsv(SystemInfo.StockFilePath))
                Assert.Empty(ReadCsv(SystemInfo.InOutFilePath))
                Assert.Equal("ItemCode,ItemName,Count,Unit,OrderLine",
                             File.ReadAllLines(DataPath(SystemInfo.StockFilePath))(0).Replace("""", ""))
                ' The main screen reloads: its grid is empty, and the code list has a single entry
                ' with no items left.
                Assert.Equal(0, Screens.MainForm.dgvStock.RowCount)
                Assert.Equal(1, Screens.MainForm.cboItemCode.Items.Count)
            End Sub)
    End Sub

End Class

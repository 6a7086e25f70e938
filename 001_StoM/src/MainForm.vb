' Runs the main stock screen: it fills the type and item combo boxes from the item master, shows
' the shared stock table in a grid with optional code and name filters, and records each in or out
' movement. A movement passes UpdateCheak, then UpdateCsv adds a row to the shared history table,
' adds to or subtracts from the matching stock row, and writes both tables to their files through
' TableInCsv. Changes are accepted only after both writes succeed; otherwise DataUpdate rolls both
' tables back. The grid is then rebuilt with low-stock rows shaded, and it can be exported to a
' spreadsheet file. Buttons and menu entries call the same routines, and moving to another screen
' hides this form.
Option Explicit On
Option Strict On

Imports solleNo
Imports solleNo.ComAppFunction

Public Class MainForm

#Region "フォームイベント"

    ''' <summary>
    ''' ローディング時
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub MainForm_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles MyBase.Load

        '単票のデータロード
        DataLoad()

    End Sub

    ''' <summary>
    ''' 終了時
    ''' </summary>
    Private Sub MainForm_AppEndEvent() Handles MyBase.AppEndEvent

        '暗黙終了処理
        AppLibrary.EndEvent()

    End Sub

#End Region

#Region "・イベント"

#Region "メニューバーイベント"

    ''' <summary>
    ''' Each toolbar button and its matching menu entry call the same routine, so a change to that
    ''' routine applies to both.
    ''' </summary>
    Private Sub btnInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInOut.Click

        MoveInOut()

    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click

        MoveItem()

    End Sub

    Private Sub btnSetEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetEdit.Click

        MoveSetEdit()

    End Sub

    ''' <summary>
    ''' 終了アクション実行
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnEnd.Click

        '終了処理
        AppLibrary.EndEvent()

    End Sub

#End Region


    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click

        DataUpdate()

    End Sub

    Private Sub btnUpdateClear_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdateClear.Click

        DataClear()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnSearch.Click

        GridStock()

    End Sub


    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        ResetGridStock()

    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click

        GridExcel()

    End Sub

    Private Sub mnuUpdate_Click(sender As System.Object, e As System.EventArgs) Handles mnuUpdate.Click

        DataUpdate()

    End Sub

    Private Sub mnuUpdateClear_Click(sender As System.Object, e As System.EventArgs) Handles mnuUpdateClear.Click

        DataClear()

    End Sub

    Private Sub mnuExcel_Click(sender As System.Object, e As System.EventArgs) Handles mnuExcel.Click

        GridExcel()

    End Sub

    Private Sub mnuInOut_Click(sender As System.Object, e As System.EventArgs) Handles mnuInOut.Click

        MoveInOut()

    End Sub

    Private Sub mnuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuItem.Click

        MoveItem()

    End Sub

    Private Sub mnuSetEdit_Click(sender As System.Object, e As System.EventArgs) Handles mnuSetEdit.Click

        MoveSetEdit()

    End Sub

    Private Sub mnuReadme_Click(sender As System.Object, e As System.EventArgs) Handles mnuReadme.Click

        'ReadMeを開く
        AppLibrary.ReadmeEvent()

    End Sub

    '===============================================
    'メニュー「バージョン表示」   
    '===============================================
    Private Sub mnuVersion_Click(sender As System.Object, e As System.EventArgs) Handles mnuVersion.Click

        'バージョン表示
        AppLibrary.VersionEvent()

    End Sub

    '===============================================
    'メニュー「終了」   
    '===============================================
    Private Sub mnuEnd_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnd.Click

        'アクション実行（終了）
        AppLibrary.EndEvent()

    End Sub

#End Region

#Region "各種処理関数"

    ''' <summary>
    ''' Called from Load. The combos are filled before DataClear and ResetGridStock run, so the grid
    ''' starts unfiltered.
    ''' </summary>
    Public Sub DataLoad()

        Dim i As Integer

        '入出庫コンボ
        cboInOutType.Clear()
        ' Each AddItem call takes one list row as a string array; the leading empty row lets the
        ' box show no type.
        Dim strInOutType(1) As String
        strInOutType(0) = String.Empty
        cboInOutType.AddItem(strInOutType)
        strInOutType(0) = "入庫"
        cboInOutType.AddItem(strInOutType)
        strInOutType(0) = "出庫"
        cboInOutType.AddItem(strInOutType)

        '商品コンボ
        cboItemCode.Clear()
        ' Column 0 holds the item code and column 1 its name, one row per item master row after a
        ' leading empty row.
        Dim strItemCode(2) As String
        strItemCode(0) = String.Empty
        strItemCode(1) = String.Empty
        cboItemCode.AddItem(strItemCode)
        i = 0
        ' An item master with no rows leaves only the empty row in the list.
        For i = 0 To AppLibrary.Mdl_dblItem.Rows.Count - 1
            strItemCode(0) = AppLibrary.Mdl_dblItem.Rows(i).Item("ItemCode").ToString()
            strItemCode(1) = AppLibrary.Mdl_dblItem.Rows(i).Item("ItemName").ToString()
            cboItemCode.AddItem(strItemCode)
        Next

        DataClear()
        ResetGridStock()

    End Sub

    ''' <summary>
    ''' リセットイベント
    ''' </summary>
    Public Sub ResetGridStock()

        ' Clearing both filters makes GridStock take its no-filter branch and show every stock
        ' row.
        txtItemCode_Sch.Text = String.Empty
        txtItemName_Sch.Text = String.Empty

        GridStock()

    End Sub

    ''' <summary>
    ''' 検索イベント
    ''' </summary>
    Public Sub GridStock()

        Dim dblAdd As DataTable
        Dim intWks As Integer
        Dim strWhere As String = String.Empty
        Dim dtrAdd As DataRow
        Dim dtrSelect() As DataRow

        '検索区分
        If txtItemCode_Sch.Text <> String.Empty Then
            ' Two filled filters give a filter such as ItemCode = 'A01' AND ItemName Like '*box*';
            ' quotes in the typed code are doubled so the filter string stays valid.
            If strWhere <> String.Empty Then
                strWhere = strWhere & " AND "
            End If
            strWhere = strWhere & "ItemCode = '" & txtItemCode_Sch.Text.Replace("'", "''") & "'"
        End If

        '商品名称
        If txtItemName_Sch.Text <> String.Empty Then
            If strWhere <> String.Empty Then
                strWhere = strWhere & " AND "
            End If
            ' The asterisks make this a contains match on the item name; LikeText keeps the typed
            ' text literal.
            strWhere = strWhere & "ItemName Like '*" & AppLibrary.LikeText(txtItemName_Sch.Text) & "*'"
        End If

        intWks = 0

        ' With a filter, the matching rows are copied into a Clone, which has the stock table's
        ' columns but none of its rows. Without a filter, the shared stock table itself is bound
        ' to the grid.
        If strWhere <> String.Empty Then

            dblAdd = AppLibrary.Mdl_dblStock.Clone

            dtrSelect = AppLibrary.Mdl_dblStock.Select(strWhere)

            ' No match leaves the clone empty, so the grid shows no rows.
            If dtrSelect.Length > 0 Then

                For intWks = 0 To dtrSelect.Length - 1

                    dtrAdd = dblAdd.NewRow
                    dtrAdd.Item("ItemName") = dtrSelect(intWks).Item("ItemName")
                    dtrAdd.Item("Count") = dtrSelect(intWks).Item("Count")
                    dtrAdd.Item("Unit") = dtrSelect(intWks).Item("Unit")
                    dtrAdd.Item("OrderLine") = dtrSelect(intWks).Item("OrderLine")
                    dblAdd.Rows.Add(dtrAdd)

                Next

            End If

        Else

            dblAdd = AppLibrary.Mdl_dblStock

        End If


        '「在位置」データグリッドに表示
        With dgvStock

            ' AutoDesign binds the table, then each SetCellType call sets one column's header text
            ' and width.
            .AutoDesign(dblAdd)
            .SetCellType("ItemName", "商品名", 185)
            .SetCellType("Count", "在庫数", 100)
            .SetCellType("Unit", "単位", 100)
            .SetCellType("OrderLine", "注意点", 100)

        End With

        '発注点をくだまわったら在庫を警告
        For intWks = 0 To dblAdd.Rows.Count - 1
            ' Grid row intWks is read as table row intWks, so this shading relies on the grid
            ' keeping the table's row order. Example: an order line of 10 with 10 in stock is
            ' shaded; with 11 in stock it is not.
            If CInt(dblAdd.Rows(intWks).Item("OrderLine").ToString) >= CInt(dblAdd.Rows(intWks).Item("Count").ToString) Then
                dgvStock.Rows(intWks).Cells("Count").Style.BackColor = System.Drawing.Color.FromArgb(255, 128, 128)
            End If
        Next

    End Sub


    Public Sub DataClear()

        cboInOutType.Text = String.Empty
        ' The quantity resets to 1, not 0.
        nudCount.Value = 1
        cboItemCode.Text = String.Empty

    End Sub


    ''' <summary>
    ''' データ更新
    ''' </summary>
    Private Sub DataUpdate()

        '入力チェック
        If UpdateCheak() = False Then
            ' A failed check leaves the inputs and tables untouched; UpdateCheak has already shown
            ' its message and moved focus.
            Exit Sub
        End If

        '更新処理（CSVへ登録）
        If UpdateCsv() = False Then
            ' The inputs are not cleared when saving fails, and the tables drop this entry, so
            ' pressing 登録 again applies it once.
            AppLibrary.Mdl_dblInOut.RejectChanges()
            AppLibrary.Mdl_dblStock.RejectChanges()
            Exit Sub
        End If

        '単票のデータグリッドロード
        GridStock()

        ' Inputs are cleared only after a successful save. The grid is rebuilt first so the new
        ' totals show.
        DataClear()

    End Sub

    Private Function UpdateCheak() As Boolean

        '入出庫チェック
        ' As on leaving the box (LimitToList), a type not in the list is cleared first, so a
        ' shortcut key that skips Validating cannot register it.
        cboInOutType.FindItem(cboInOutType.BoundColumn - 1, cboInOutType.Text)
        ' After FindItem, text that matched no list item is empty here, so it gets the blank-type
        ' message.
        If cboInOutType.Text.Trim = String.Empty Then
            MessageBox.Show("処理区分が空白です。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cboInOutType.Focus()
            Return False
        End If

        '商品CDチェック(搬入)
        If cboItemCode.Text.Trim = String.Empty Then
            MessageBox.Show("商品CDが空白です。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cboItemCode.Focus()
            Return False
        Else
            ' The typed code must exist in the item master; being entered in the box is not
            ' enough. Quotes are doubled for the filter expression.
            Dim dtrSelect() As DataRow = AppLibrary.Mdl_dblItem.Select("ItemCode='" & cboItemCode.Text.Trim.Replace("'", "''") & "'")
            If dtrSelect.Length <= 0 Then
                MessageBox.Show("商品CDが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cboItemCode.Focus()
                Return False
            End If
        End If

        Return True

    End Function

    Private Function UpdateCsv() As Boolean

        Dim dtrInOut As DataRow
        '該当行を格納するＤＲをを宣言
        Dim dtrSelect() As DataRow

        Dim i As Integer = 0
        Dim strItemName As String = String.Empty
        Dim strOrderLine As String = String.Empty
        Dim strUnit As String = String.Empty
        '-------------------------------------------
        '商品マスターより商品名と単位をセット
        dtrSelect = AppLibrary.Mdl_dblItem.Select("ItemCode='" & cboItemCode.Text.Trim.Replace("'", "''") & "'")
        ' If the code is not in the master, the name, unit and order line stay empty. UpdateCheak
        ' normally rules this out.
        If dtrSelect.Length > 0 Then
            strItemName = dtrSelect(0).Item("ItemName").ToString
            strUnit = dtrSelect(0).Item("Unit").ToString
            strOrderLine = dtrSelect(0).Item("OrderLine").ToString
        End If
        '-------------------------------------------
        '入出庫テーブルに入力値を追加
        '-------------------------------------------
        '格納用のＤＲを生成（新規行）
        dtrInOut = AppLibrary.Mdl_dblInOut.NewRow
        ' The timestamp is stored as text in this fixed format, and the insert loop below reads it
        ' back with CDate.
        dtrInOut("ExeDate") = Now.ToString("yyyy/MM/dd HH:mm:ss")
        dtrInOut("InOutFlag") = cboInOutType.Text.Trim
        dtrInOut("ItemCode") = cboItemCode.Text.Trim
        dtrInOut("ItemName") = strItemName
        dtrInOut("Count") = nudCount.Value
        dtrInOut("Unit") = strUnit

        '入出庫データテーブルに、新規行挿入処理
        For i = 0 To AppLibrary.Mdl_dblInOut.Rows.Count - 1
            ' The history table is kept newest first: the loop stops at the first row older than
            ' now, and the new row goes before it. Example: with rows at 10:05 and 09:00, both
            ' earlier than now, the new row goes in at index 0. If the table is empty, i is 0. If
            ' no row is older, i ends at Rows.Count and the row is appended.
            If CDate(AppLibrary.Mdl_dblInOut.Rows(i).Item("ExeDate").ToString) < Now Then
                Exit For
            End If
        Next
        AppLibrary.Mdl_dblInOut.Rows.InsertAt(dtrInOut, i)

        '-------------------------------------------
        '在庫テーブルに入力値を追加
        '-------------------------------------------
        'データテーブル在庫をキー検索
        dtrSelect = AppLibrary.Mdl_dblStock.Select("ItemCode='" & cboItemCode.Text.Trim.Replace("'", "''") & "'")


        '該当キーがあった場合、数量の加算
        If dtrSelect.Length > 0 Then

            ' The name and order line are copied from the master on every movement, so edits to
            ' the master reach the stock table.
            dtrSelect(0).Item("ItemName") = strItemName
            dtrSelect(0).Item("OrderLine") = strOrderLine
            ' UpdateCheak lets only the listed types 入庫 and 出庫 through.
            Select Case cboInOutType.Text.Trim
                Case "入庫"
                    ' Example: stock of 5 becomes 8 after an 入庫 of 3, and 2 after an 出庫 of 3; the
                    ' count is not held at zero or above.
                    dtrSelect(0).Item("Count") = CInt(dtrSelect(0).Item("Count")) + nudCount.Value
                Case "出庫"
                    dtrSelect(0).Item("Count") = CInt(dtrSelect(0).Item("Count")) - nudCount.Value
            End Select
            dtrSelect(0).Item("Unit") = strUnit
        Else
            '格納用のＤＲを生成（新規行）
            dtrInOut = AppLibrary.Mdl_dblStock.NewRow
            dtrInOut("ItemCode") = cboItemCode.Text.Trim
            dtrInOut("ItemName") = strItemName
            dtrInOut("OrderLine") = strOrderLine
            Select Case cboInOutType.Text.Trim
                Case "入庫"
                    dtrInOut("Count") = nudCount.Value
                Case "出庫"
                    ' An 出庫 for an item that has no stock row yet starts it at a negative count,
                    ' for example -3 for a quantity of 3.
                    dtrInOut("Count") = nudCount.Value * -1
            End Select
            dtrInOut("Unit") = strUnit

            'そのキーがない場合はテーブルに追加行を実行
            For i = 0 To AppLibrary.Mdl_dblStock.Rows.Count - 1
                ' Stock rows are kept in item code order: the new row goes before the first code
                ' that compares greater. Example: with codes A001 and A003, a new A002 gives i =
                ' 1. If no code is greater, i ends at Rows.Count and the row is appended.
                If AppLibrary.Mdl_dblStock.Rows(i).Item("ItemCode").ToString() > cboItemCode.Text.Trim Then
                    Exit For
                End If
            Next
            AppLibrary.Mdl_dblStock.Rows.InsertAt(dtrInOut, i)
        End If


        '入出庫データテーブル、在庫データテーブルをCSVに出力
        Dim strCsvFilePath As String = Application.StartupPath + "\在子_InOut"

        ' Both tables hold the new entry as pending changes until both files are written; on
        ' False, DataUpdate rejects them. The history file is written before the stock file, so a
        ' failure on the stock file leaves the history file updated until the next save.
        If System.IO.File.Exists(strCsvFilePath) = False Then
            ' A missing file stops the save with a warning before anything is written; this method
            ' does not create the file.
            MessageBox.Show("在子_InOutが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            If TableInCsv(AppLibrary.Mdl_dblInOut, strCsvFilePath) = False Then
                Return False
            End If
        End If

        strCsvFilePath = Application.StartupPath + "\在子_Stock"

        If System.IO.File.Exists(strCsvFilePath) = False Then
            MessageBox.Show("在子_Stockが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            If TableInCsv(AppLibrary.Mdl_dblStock, strCsvFilePath) = False Then
                Return False
            End If
        End If

        ' Accepting here marks both tables unchanged, so a later RejectChanges will not undo this
        ' entry.
        AppLibrary.Mdl_dblInOut.AcceptChanges()
        AppLibrary.Mdl_dblStock.AcceptChanges()
        Return True

    End Function

    Public Sub MoveInOut()

        ' The other form is shown before this one hides. This form stays loaded, so its inputs and
        ' grid are kept.
        InOutForm.Show()
        Me.Hide()

    End Sub

    Public Sub MoveItem()

        ItemForm.Show()
        Me.Hide()

    End Sub

    Public Sub MoveSetEdit()

        SetEditForm.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' エクセル出力
    ''' </summary>
    Public Sub GridExcel()

        '保存ファイルパス設定
        Dim strSaveFilePath As String

        '初期パス、初期ファイル名設定
        strSaveFilePath = FileSaveDialog( _
                             "在庫ファイルの保存位置の選択", _
                             AppLibrary.Mdl_xmlClass.SaveFilePath, _
                             AppLibrary.Mdl_xmlClass.StockFileName, _
                             OpenDialogMode.xls, _
                             False, _
                             False)

        '文字列が取得された場合
        If strSaveFilePath <> String.Empty Then
            'Excel出力
            AppLibrary.GridExcelOut(dgvStock, strSaveFilePath, "在庫表")
        End If

    End Sub

#End Region

End Class

''' <summary>
''' A maintenance screen for the item master that keeps three module-level tables in step:
''' Mdl_dblItem, Mdl_dblStock and Mdl_dblInOut. Mdl_dblUnit supplies the unit choices. On load, the
''' unit combo is filled, the grid is shown unfiltered and the edit fields are cleared. Choosing a
''' grid row copies that row into the edit fields, and typing a code shows whether saving will add
''' or update. Update and Delete first change the tables in memory, then rewrite the item, stock and
''' in/out files under Application.StartupPath, then refresh the grid and clear the fields. Back
''' returns control to MainForm, and Excel exports the grid as shown.
''' </summary>
Public Class ItemForm

    Private Sub ItemForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load depends on DataLoad to build the unit list before the grid and the edit fields are
        ' set up.
        Me.DataLoad()

    End Sub

    Private Sub ItemForm_AppEndEvent() Handles Me.AppEndEvent

        Call AppLibrary.EndEvent()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Call Me.GridItem()

    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click

        Call Me.ResetGridItem()

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Call Me.DataDelete()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Call Me.DataUpdate()

    End Sub

    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click

        Call Me.DataNewSet()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        ' MainForm reloads its data before this form is disposed and shown again, so changes saved
        ' here are in MainForm's tables by the time it appears.
        MainForm.DataLoad()
        Call Me.DisposeForm()
        MainForm.Show()

    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExcel.Click

        Call GridExcel()

    End Sub

    Private Sub txtItemCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemCode.TextChanged

        Dim adrResults() As DataRow

        ' Runs on every keystroke and matches the trimmed, quote-doubled code exactly. For
        ' example, typing "A01" when A01 exists shows 更新 (update) in light cyan, and any other
        ' text shows 新規 (new) in pink. Clearing the box also shows 新規 unless an item has an empty
        ' code.
        adrResults = Mdl_dblItem.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        If adrResults.Length > 0 Then
            lblmode.Text = "更新"
            lblmode.BackColor = Color.LightCyan
        Else
            lblmode.Text = "新規"
            lblmode.BackColor = Color.LightPink
        End If

    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click

        Call Me.DataNewSet()

    End Sub

    Private Sub mnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdate.Click

        Call Me.DataUpdate()

    End Sub

    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click

        Call Me.DataDelete()

    End Sub

    Private Sub mnuExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcel.Click

        Call GridExcel()

    End Sub

    Private Sub mnuMainMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainMenu.Click

        MainForm.DataLoad()
        Call Me.DisposeForm()
        MainForm.Show()

    End Sub

    Private Sub mnuReadme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReadme.Click

        Call AppLibrary.ReadmeEvent()

    End Sub

    Private Sub mnuVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVersion.Click

        Call AppLibrary.VersionEvent()

    End Sub

    Private Sub mnuEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnd.Click

        Call AppLibrary.EndEvent()

    End Sub

    Private Sub dgvItem_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItem.CellEnter

        With dgvItem
            ' RowIndex is -1 for header cells, and the RowCount test covers an empty grid. Only
            ' real data rows are copied into the edit fields.
            If e.RowIndex >= 0 And .RowCount > 0 Then
                Me.SuspendLayout()

                ' Setting txtItemCode here raises TextChanged, so the mode label switches to
                ' update for the selected row.
                txtItemCode.Text = .Rows(e.RowIndex).Cells("ItemCode").Value.ToString()
                txtItemName.Text = .Rows(e.RowIndex).Cells("ItemName").Value.ToString()
                ' The OrderLine cell goes through ToString and CInt before it reaches the numeric
                ' control.
                nudOrderline.Value = CInt(.Rows(e.RowIndex).Cells("OrderLine").Value.ToString())
                cboUnit.Text = .Rows(e.RowIndex).Cells("Unit").Value.ToString()

                Me.ResumeLayout()
            End If
        End With

    End Sub

    ''' <summary>
    ''' フォームに読込時、必要なデータを読み込む
    ''' </summary>
    Sub DataLoad()

        Dim i As Integer = 0
        ' The same two-slot array is passed on every AddItem call, and only its first slot changes
        ' between calls.
        Dim buff(1) As String

        cboUnit.Clear()
        ' A blank first entry lets the user save an item with no unit.
        buff(0) = String.Empty
        cboUnit.AddItem(buff)
        For i = 0 To Mdl_dblUnit.Rows.Count - 1
            buff(0) = Mdl_dblUnit.Rows(i).Item("UnitName").ToString
            cboUnit.AddItem(buff)
        Next

        ' The grid is reset first and the edit fields are cleared after it, so the form opens
        ' showing all items with empty input.
        Call Me.ResetGridItem()
        Call Me.DataNewSet()

    End Sub

    ''' <summary>
    ''' 商品マスタの検索文字をﾘｾｯﾄしてから商品マスタのGridを表示
    ''' </summary>
    Sub ResetGridItem()

        txtItemCode_Sch.Text = String.Empty
        txtItemName_Sch.Text = String.Empty

        Call Me.GridItem()

    End Sub

    ''' <summary>
    ''' 商品マスタの検索文字で検索したデータをGriidに表示する
    ''' </summary>
    Sub GridItem()

        Dim dtTable As DataTable
        ' When both search boxes are empty, the filter stays empty and is passed to SearchTable as
        ' is. The search text is not trimmed, unlike the edit code.
        Dim strFilter As String = String.Empty

        '検索条件作成
        If txtItemCode_Sch.Text <> String.Empty Then
            If Not strFilter = String.Empty Then strFilter &= " AND "
            ' Item code is an exact match, while the name matches anywhere in the text through the
            ' Like wildcards. Quotes are doubled, and LikeText keeps the typed name literal.
            strFilter &= "ItemCode = '" & txtItemCode_Sch.Text.Replace("'", "''") & "'"
        End If
        If txtItemName_Sch.Text <> String.Empty Then
            ' Each clause is joined with " AND " when an earlier one exists. For example, code
            ' "A01" and name "pen" give ItemCode = 'A01' AND ItemName Like '*pen*'.
            If Not strFilter = String.Empty Then strFilter &= " AND "
            strFilter &= "ItemName Like '*" & AppLibrary.LikeText(txtItemName_Sch.Text) & "*'"
        End If

        '検索処理
        dtTable = AppLibrary.SearchTable(Mdl_dblItem, strFilter)

        'Gridへ表示
        With dgvItem
            ' The grid is rebuilt from the filtered table, and then each of the four columns gets
            ' a caption and a width.
            .AutoDesign(dtTable)
            .SetCellType("ItemCode", "商品CD", 70)
            .SetCellType("ItemName", "商品名", 165)
            .SetCellType("Unit", "単位", 70)
            .SetCellType("OrderLine", "注意点", 70)
        End With

    End Sub

    ''' <summary>
    ''' 商品マスタの新規作成部分以外をクリア
    ''' </summary>
    Private Sub DataNewSet()

        txtItemCode.Text = String.Empty
        txtItemName.Text = String.Empty
        ' Resetting the numeric control to 0 and the other fields to empty also sets the mode
        ' label back to new, through TextChanged.
        nudOrderline.Value = 0
        cboUnit.Text = String.Empty

    End Sub

    ''' <summary>
    ''' フォームに入力してある内容で更新処理
    ''' </summary>
    Private Sub DataUpdate()

        Dim adrResults() As DataRow

        '入力チェック
        If UpdateCheak() = False Then Return

        '対処CDがマスタにあるか調べる
        adrResults = Mdl_dblItem.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        ' Only an existing code asks for confirmation. A new code is saved without a prompt.
        If adrResults.Length > 0 Then
            If MessageBox.Show("商品CD = " & txtItemCode.Text & " のデータを更新します。" & vbCrLf & _
            "よろしいですか？", "情報", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Information) = DialogResult.No Then
                Call txtItemCode.Focus()
                Exit Sub
            End If
        End If

        '更新
        If Not UpdateCsv() Then
            ' RejectChanges on all three tables undoes the pending edits in memory, including
            ' removal of a row that UpdateCsv newly inserted.
            Mdl_dblItem.RejectChanges()
            Mdl_dblStock.RejectChanges()
            Mdl_dblInOut.RejectChanges()
            Return
        End If
        '商品マスタのGridを表示
        Call Me.GridItem()

        'フォームのクリア
        Call Me.DataNewSet()

    End Sub

    ''' <summary>
    ''' 更新時の入力チェック
    ''' </summary>
    ''' <returns>チャックに問題がある：False、問題なし：True</returns>
    Private Function UpdateCheak() As Boolean

        ' Trim makes a code or name of spaces alone count as blank. Unit and OrderLine are not
        ' checked.
        If txtItemCode.Text.Trim = String.Empty Then
            MessageBox.Show("商品コードが空白です。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Call txtItemCode.Focus()
            Return False
        End If
        If txtItemName.Text.Trim = String.Empty Then
            MessageBox.Show("商品名が空白です。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Call txtItemName.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' 商品マスタ、在庫マスタ、入出庫マスタを入力してある内容で更新しCsvに書き込む
    ''' </summary>
    ''' <returns>書き込み処理に成功 : True,失敗：False</returns>
    Private Function UpdateCsv() As Boolean
        Dim i As Integer

        '商品マスタの更新処理
        Dim adrResults() As DataRow
        adrResults = Mdl_dblItem.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        If adrResults.Length > 0 Then
            ' When codes match, only the first matching row is edited.
            adrResults(0).Item("ItemName") = txtItemName.Text.Trim
            adrResults(0).Item("Unit") = cboUnit.Text.Trim
            adrResults(0).Item("OrderLine") = nudOrderline.Value
        Else
            '商品ｺｰﾄﾞ順に並べ、配列に追加
            Dim adrNewRow As DataRow = Mdl_dblItem.NewRow

            ' The trimmed code is stored, which is the same form every Select in this form
            ' searches for.
            adrNewRow.Item("ItemCode") = txtItemCode.Text.Trim          '商品CD
            adrNewRow.Item("ItemName") = txtItemName.Text.Trim          '商品名
            adrNewRow.Item("OrderLine") = nudOrderline.Value            '注意位置
            adrNewRow.Item("Unit") = cboUnit.Text.Trim                  '単位

            ' Finds the first row whose code compares greater than the new one, so the table stays
            ' in code order. For example, with A01 and A03 and a new A02, the loop stops at i=1.
            ' If no row is greater, the loop leaves i equal to Rows.Count and the row is appended.
            ' On an empty table i is 0.
            For i = 0 To Mdl_dblItem.Rows.Count - 1
                If Mdl_dblItem.Rows(i).Item("ItemCode").ToString > txtItemCode.Text.Trim Then Exit For
            Next
            Mdl_dblItem.Rows.InsertAt(adrNewRow, i)
        End If

        '在庫マスタの更新処理
        adrResults = Mdl_dblStock.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        ' Existing stock rows get the new name, order line and unit, but no stock row is created
        ' for a new item.
        If adrResults.Length > 0 Then
            adrResults(0).Item("ItemName") = txtItemName.Text           '商品名
            adrResults(0).Item("OrderLine") = nudOrderline.Value        '注意位置
            adrResults(0).Item("Unit") = cboUnit.Text.Trim              '単位
        End If

        '入出庫マスタの更新処理
        adrResults = Mdl_dblInOut.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        ' Every in/out row with this code gets the new name and unit. OrderLine is not written to
        ' these rows.
        For i = 0 To adrResults.Length - 1
            adrResults(i).Item("ItemName") = txtItemName.Text           '商品名
            adrResults(i).Item("Unit") = cboUnit.Text.Trim              '単位
        Next

        'Csv書込み
        ' The edits stay pending until all three files are written; on False, DataUpdate rejects
        ' them. A file written before the failure keeps them until the next save.
        If System.IO.File.Exists(Application.StartupPath & "\在子_Item") = False Then
            MessageBox.Show("在子_Itemが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' Files are written in the order item, in/out, stock. Each file is checked for existence
        ' just before it is written, so a missing file stops the save before that file is written.
        If solleNo.ComAppFunction.TableInCsv(Mdl_dblItem, Application.StartupPath & "\在子_Item") = False Then
            Return False
        End If

        If System.IO.File.Exists(Application.StartupPath & "\在子_InOut") = False Then
            MessageBox.Show("在子_InOutが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If solleNo.ComAppFunction.TableInCsv(Mdl_dblInOut, Application.StartupPath & "\在子_InOut") = False Then
            Return False
        End If

        If System.IO.File.Exists(Application.StartupPath & "\在子_Stock") = False Then
            MessageBox.Show("在子_Stockが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If solleNo.ComAppFunction.TableInCsv(Mdl_dblStock, Application.StartupPath & "\在子_Stock") = False Then
            Return False
        End If

        ' AcceptChanges runs only after all three writes succeed, which leaves DataDelete's
        ' counterpart, DataUpdate, able to roll back on any earlier False.
        Mdl_dblItem.AcceptChanges()
        Mdl_dblStock.AcceptChanges()
        Mdl_dblInOut.AcceptChanges()
        Return True

    End Function

    ''' <summary>
    ''' 商品マスタと入出庫マスタ、在庫マスタから入力してある内容のデータを削除、及びCsv書込
    ''' </summary>
    Private Sub DataDelete()

        Dim adrResults() As DataRow

        '対処CDがマスタにあるか調べる
        adrResults = Mdl_dblItem.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        If adrResults.Length > 0 Then
            ' Up to three Yes/No prompts come before any change: one for the item and one each
            ' when in/out or stock rows use the code. Any No returns with the tables untouched.
            If MessageBox.Show("商品CD = " & txtItemCode.Text & " のデータを削除します。" & vbCrLf & _
            "よろしいですか？", "情報", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Information) = DialogResult.No Then
                Call txtItemCode.Focus()
                Exit Sub
            End If
        Else
            ' A code not in the item master is rejected here, so DeleteCsv runs only for an
            ' existing item.
            MessageBox.Show("商品CD = " & txtItemCode.Text & "のデータは存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Call txtItemCode.Focus()
            Exit Sub
        End If

        'このデータを入出庫データとして使用していないか調べる
        adrResults = Mdl_dblInOut.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        If adrResults.Length > 0 Then
            If MessageBox.Show("入出庫データに商品CD = " & txtItemCode.Text & " のデータが存在します。" & vbCrLf & _
            "入出庫データも削除してもよろしいですか？", "情報", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Information) = DialogResult.No Then
                Call txtItemCode.Focus()
                Exit Sub
            End If
        End If

        'このデータを在庫データとして使用していないか調べる
        adrResults = Mdl_dblStock.Select("ItemCode='" & txtItemCode.Text.Trim.Replace("'", "''") & "'")
        If adrResults.Length > 0 Then
            If MessageBox.Show("在庫データに商品CD = " & txtItemCode.Text & " のデータが存在します。" & vbCrLf & _
            "在庫データも削除してもよろしいですか？", "情報", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Information) = DialogResult.No Then
                Call txtItemCode.Focus()
                Exit Sub
            End If
        End If

        'ﾏｽﾀ削除
        If Not DeleteCsv() Then Return
        '商品マスタのGridを表示
        Call Me.GridItem()

        'フォームのクリア
        Call Me.DataNewSet()

    End Sub

    ''' <summary>
    ''' 商品マスタと入出庫マスタ、在庫マスタから入力してある内容のデータを削除し、Csvに書き込む
    ''' </summary>
    ''' <returns>書き込み処理成功 : True,失敗：False</returns>
    Private Function DeleteCsv() As Boolean

        Dim adrResults() As DataRow
        ' The code is trimmed and quote-doubled once and then reused in all three Select filters.
        Dim strItemCode As String = txtItemCode.Text.Trim.Replace("'", "''")
        Dim i As Integer

        '商品マスタの削除処理
        adrResults = Mdl_dblItem.Select("ItemCode='" & strItemCode & "'")
        If adrResults.Length > 0 Then adrResults(0).Delete()
        ' Each deletion is accepted at once, before any file is written. If this function returns
        ' False, the rows stay removed in memory, and DataDelete skips the grid refresh and the
        ' field clearing.
        Mdl_dblItem.AcceptChanges()

        '在庫マスタの削除処理
        adrResults = Mdl_dblStock.Select("ItemCode='" & strItemCode & "'")
        ' Only the first matching stock row is deleted, while every matching in/out row is removed
        ' below.
        If adrResults.Length > 0 Then adrResults(0).Delete()
        Mdl_dblStock.AcceptChanges()

        '入出庫マスタの削除処理
        adrResults = Mdl_dblInOut.Select("ItemCode='" & strItemCode & "'")
        For i = 0 To adrResults.Length - 1
            adrResults(i).Delete()
        Next
        Mdl_dblInOut.AcceptChanges()

        'Csv書き込み
        If System.IO.File.Exists(Application.StartupPath & "\在子_InOut") = False Then
            MessageBox.Show("在子_InOutが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' The write order here is in/out, stock and then item, unlike the save path.
        If solleNo.ComAppFunction.TableInCsv(Mdl_dblInOut, Application.StartupPath & "\在子_InOut") = False Then
            Return False
        End If

        If System.IO.File.Exists(Application.StartupPath & "\在子_Stock") = False Then
            MessageBox.Show("在子_Stockが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If solleNo.ComAppFunction.TableInCsv(Mdl_dblStock, Application.StartupPath & "\在子_Stock") = False Then
            Return False
        End If

        If System.IO.File.Exists(Application.StartupPath & "\在子_Item") = False Then
            MessageBox.Show("在子_Itemが存在しません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If solleNo.ComAppFunction.TableInCsv(Mdl_dblItem, Application.StartupPath & "\在子_Item") = False Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' 商品マスタのGridをエクセルシートにに書き出す処理
    ''' </summary>
    Sub GridExcel()

        ' Takes a title, the default folder and file name from Mdl_xmlClass, and a spreadsheet
        ' filter mode.
        Dim strFileName As String

        'Excel出力ファイル選択
        strFileName = solleNo.ComAppFunction.FileSaveDialog("商品表エクセルの保存位置の選択", Mdl_xmlClass.SaveFilePath, _
           Mdl_xmlClass.ItemFileName, solleNo.OpenDialogMode.xls, False, False)
        '出力
        If strFileName <> Nothing Then
            ' The export takes dgvItem itself, so the current search filter and column captions
            ' carry over.
            Call AppLibrary.GridExcelOut(dgvItem, strFileName, "商品表")
        End If

    End Sub

End Class

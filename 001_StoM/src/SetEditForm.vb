' Edits the application's initial settings and purges stored data. On load it copies four values
' from the shared AppLibrary.Mdl_xmlClass into text boxes. Updating validates those boxes, writes
' them back into the same object and saves it as XML under the startup folder. Date deletion
' filters the shared table AppLibrary.Mdl_dblInOut and rewrites its CSV. Full initialisation swaps
' the stock, in-out and item tables for empty ones with fixed columns, writes all three CSVs and
' reloads MainForm. Buttons and menu items call the same routines, and both back paths dispose
' this form and show MainForm again.
Imports solleNo

Public Class SetEditForm
    '---------------------------------------------------------
    'フォームロード
    '---------------------------------------------------------
    Private Sub SetEditForm_Load(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles Me.Load

        '初期設定データをロード
        Call DataLoad()

    End Sub
    '---------------------------------------------------------
    'アプリケーション終了
    '---------------------------------------------------------
    Private Sub SetEditForm_AppEndEvent() Handles MyBase.AppEndEvent

        ' Raised by the base class rather than by a control on this form, and handled the same way
        ' as the End menu item.
        Call AppLibrary.EndEvent()

    End Sub
    '---------------------------------------------------------
    '初期設定の更新
    '---------------------------------------------------------
    Private Sub btnUpdate_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnUpdate.Click

        '初期設定の更新
        Call SetUpdate()

    End Sub
    '---------------------------------------------------------
    '戻るボタン
    '---------------------------------------------------------
    Private Sub btnBack_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnBack.Click

        '自身を閉じる
        Call DisposeForm()

        '前の画面を表示する
        Call MainForm.Show()

    End Sub
    '---------------------------------------------------------
    'ファイル保管位置の参照
    '---------------------------------------------------------
    Private Sub btnSaveFilePathRefer_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles btnSaveFilePathRefer.Click

        'テキストボックスにフォルダパスを入力する
        Me.txtSaveFilePath.Text = ComAppFunction.FolderOpenDialog("フォルダの初期位置の選択", _
                                                                  Me.txtSaveFilePath.Text)

    End Sub
    '---------------------------------------------------------
    '指定した日付以前の入出庫データの削除
    '---------------------------------------------------------
    Private Sub btnDelete_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnDelete.Click

        ' The Delete button and the in-out delete menu item share InOutDelete, so confirmation and
        ' validation behave the same from either path.
        Call InOutDelete()

    End Sub
    '---------------------------------------------------------
    'すべてのデータの削除
    '---------------------------------------------------------
    Private Sub btnAllDelete_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles btnAllDelete.Click

        ' The button and the menu item share AllDelete, so either one asks for confirmation before
        ' anything is cleared.
        Call AllDelete()

    End Sub
    '---------------------------------------------------------
    '[更新]メニュー
    '---------------------------------------------------------
    Private Sub mnuUpdate_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles mnuUpdate.Click

        ' Same routine as the Update button.
        Call SetUpdate()

    End Sub
    '---------------------------------------------------------
    '[入出庫データの削除]メニュー
    '---------------------------------------------------------
    Private Sub mnuInOutDelete_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles mnuInOutDelete.Click

        Call InOutDelete()

    End Sub
    '---------------------------------------------------------
    '[全データの初期化]メニュー
    '---------------------------------------------------------
    Private Sub mnuAllDelete_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles mnuAllDelete.Click

        Call AllDelete()

    End Sub
    '---------------------------------------------------------
    'メインメニューに戻るメニュー
    '---------------------------------------------------------
    Private Sub mnuMainMenu_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuMainMenu.Click

        'このフォームを閉じる
        Call DisposeForm()

        '画面を表示
        Call MainForm.Show()

    End Sub
    '---------------------------------------------------------
    'ReadMeを開くメニュー
    '---------------------------------------------------------
    Private Sub mnuReadme_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles mnuReadme.Click

        ' The ReadMe, version and end actions are all delegated to AppLibrary.
        Call AppLibrary.ReadmeEvent()

    End Sub
    '---------------------------------------------------------
    'バージョン表示
    '---------------------------------------------------------
    Private Sub mnuVersion_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles mnuVersion.Click

        Call AppLibrary.VersionEvent()

    End Sub
    '---------------------------------------------------------
    '終了メニュー
    '---------------------------------------------------------
    Private Sub mnuEnd_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles mnuEnd.Click

        Call AppLibrary.EndEvent()

    End Sub
    '---------------------------------------------------------
    '初期設定データのロード
    '---------------------------------------------------------
    Public Sub DataLoad()

        'コントロール集合体に対するレイアウト処理の一時停止
        Me.SuspendLayout()

        'XMLの登録データをテキストボックスに表示
        Me.txtSaveFilePath.Text = AppLibrary.Mdl_xmlClass.SaveFilePath
        ' File names are shown as stored, and SetUpdate writes these boxes back unchanged.
        Me.txtInOutFileName.Text = AppLibrary.Mdl_xmlClass.InOutFileName
        Me.txtStockFileName.Text = AppLibrary.Mdl_xmlClass.StockFileName
        Me.txtItemFileName.Text = AppLibrary.Mdl_xmlClass.ItemFileName
        ' The delete date is cleared on every load, so InOutDelete refuses to run until a date is
        ' picked again.
        Me.dtbDeleteDate.Text = String.Empty

        'コントロール集合体に対するレイアウト処理の再開
        Me.ResumeLayout()

    End Sub
    '---------------------------------------------------------
    '初期設定の更新
    '---------------------------------------------------------
    Public Sub SetUpdate()

        'コントロール集合体に対するレイアウト処理の一時停止
        Me.SuspendLayout()

        'XMLの編集チェック
        If (Not Me.XmlUpdateCheak()) Then
            ' ResumeLayout is called before the early exit so that the SuspendLayout above is
            ' always balanced.
            Me.ResumeLayout()
            Exit Sub
        End If

        '初期設定
        AppLibrary.Mdl_xmlClass.InOutFileName = Me.txtInOutFileName.Text
        ' The shared settings object is changed only after every box has passed validation, so a
        ' rejected update leaves it untouched.
        AppLibrary.Mdl_xmlClass.ItemFileName = Me.txtItemFileName.Text
        AppLibrary.Mdl_xmlClass.StockFileName = Me.txtStockFileName.Text
        AppLibrary.Mdl_xmlClass.SaveFilePath = Me.txtSaveFilePath.Text

        'XMLファイルの書き込みに成功した場合のみメッセージを出力
        If (XmlClass.WriteXml(AppLibrary.Mdl_xmlClass, _
                              Application.StartupPath & "\在子_Set")) Then

            'メッセージ出力
            MessageBox.Show("更新しました。", "情報", _
                            MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End If

        'コントロール集合体に対するレイアウト処理の再開
        Me.ResumeLayout()

    End Sub
    '---------------------------------------------------------
    'XMLデータの編集チェック
    '---------------------------------------------------------
    Private Function XmlUpdateCheak() As Boolean

        '初期設定
        XmlUpdateCheak = False

        '結果のエクセルを保存するフォルダが未入力の場合は更新しない
        If Me.txtSaveFilePath.Text = String.Empty Then
            ' The boxes are checked in a fixed order: folder, stock, item, then in-out. Only the
            ' first empty box is reported and focused. Only an exactly empty string fails the
            ' check.
            MessageBox.Show("結果のエクセルを保存するフォルダ(初期値)が未入力です。", "システムエラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtSaveFilePath.Focus()
            Exit Function
        End If

        '在庫エクセル名が未入力の場合は更新しない
        If Me.txtStockFileName.Text = String.Empty Then
            MessageBox.Show("在庫エクセル名(初期値)が未入力です。", "システムエラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtStockFileName.Focus()
            Exit Function
        End If

        '商品エクセル名が未入力の場合は更新しない
        If Me.txtItemFileName.Text = String.Empty Then
            MessageBox.Show("商品エクセル名(初期値)が未入力です。", "システムエラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtItemFileName.Focus()
            Exit Function
        End If

        '入出庫エクセル名が未入力の場合は更新しない
        If Me.txtInOutFileName.Text = String.Empty Then
            MessageBox.Show("入出庫エクセル名(初期値)が未入力です。", "システムエラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtInOutFileName.Focus()
            Exit Function
        End If

        ' Reached only when all four checks pass. Every early exit leaves the result False.
        XmlUpdateCheak = True

    End Function
    '---------------------------------------------------------
    '入出庫データの削除
    '---------------------------------------------------------
    Public Sub InOutDelete()

        'データの保護
        Dim i As Integer = 0
        ' A copy of the shared in-out table is edited here, and the shared reference is replaced
        ' only after the loop has finished.
        Dim dstTemporary As DataTable
        ' ExeDate is stored as text, so each row is parsed with CDate and then cut to a whole day
        ' before it is compared.
        Dim dtmDate As Date
        ' Parsed from the picker text with CDate, which gives a midnight time, so the comparison
        ' works day by day.
        Dim dtmDeleteDate As Date

        '削除する日付の有無をチェック
        If Me.dtbDeleteDate.Text = String.Empty Then
            ' An empty picker stops the routine before the confirmation prompt.
            MessageBox.Show("何日以前のデータを削除するか指定してください。", "警告", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Focus is moved to the picker so the user can choose the date straight away.
            Me.dtbDeleteDate.Focus()
            Exit Sub
        End If

        '削除メニューのクリック
        If (MessageBox.Show(Me.dtbDeleteDate.Text & "以前の入出庫データが削除されます。" & vbCrLf & _
                             "よろしいですか？", "確認", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.No) Then

            ' Answering No leaves both the tables and the CSV unchanged.
            Exit Sub

        End If

        '一時保管テーブルへのコピー
        dstTemporary = AppLibrary.Mdl_dblInOut.Copy

        '削除する日付
        dtmDeleteDate = CDate(Me.dtbDeleteDate.Text)

        '一時保管テーブルの作成
        For i = 0 To AppLibrary.Mdl_dblInOut.Rows.Count - 1

            '入出庫テーブルの日付を変数に詰める
            dtmDate = CDate(CDate(AppLibrary.Mdl_dblInOut.Rows(i).Item("ExeDate").ToString).ToString("yyyy/MM/dd"))

            '削除日以前の日付の場合は、一時記憶テーブルから削除
            If (dtmDate <= dtmDeleteDate) Then
                ' Delete only marks the row as deleted until AcceptChanges, so the copy keeps its
                ' row positions and index i still matches the source row. For example, a row
                ' stamped 14:30 on the chosen day is cut to midnight, compares equal and is
                ' deleted.
                dstTemporary.Rows(i).Delete()
            End If

        Next

        '一時記憶テーブルの行確定
        dstTemporary.AcceptChanges()

        '保管テーブルの上書き
        AppLibrary.Mdl_dblInOut = dstTemporary.Copy

        'テーブルをCSVへ書き込む
        If (Not ComAppFunction.TableInCsv(AppLibrary.Mdl_dblInOut, _
                                          Application.StartupPath & "\在子_InOut")) Then

            ' When the CSV write fails, the in-memory table has already been replaced, and the
            ' routine returns without the success message.
            Exit Sub

        End If

        'メッセージ出力
        MessageBox.Show(Me.dtbDeleteDate.Text & "以前の入出庫データを削除しました。", "情報", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    '---------------------------------------------------------
    '全データの初期化
    '---------------------------------------------------------
    Public Sub AllDelete()

        'データの保護
        Dim dstTemporary As DataTable

        '全体削除メニューのクリック
        If (MessageBox.Show("商品、在庫、入出庫データがすべて初期化されてしまいます。" & vbCrLf & _
                             "よろしいですか？", "確認", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.No) Then

            ' Answering No leaves all three tables untouched.
            Exit Sub

        End If

        '空のTableオブジェクトを生成
        dstTemporary = New DataTable("Stock")

        '在庫テーブルのカラムの設定
        dstTemporary.Columns.Add("ItemCode", GetType(String))    '商品コード
        ' The stock schema has five columns, all typed String. The order here sets the column
        ' order of the table that the CSV write receives.
        dstTemporary.Columns.Add("ItemName", GetType(String))    '商品名
        dstTemporary.Columns.Add("Count", GetType(String))       '数量
        dstTemporary.Columns.Add("Unit", GetType(String))        '単位
        dstTemporary.Columns.Add("OrderLine", GetType(String))   '発注ライン

        '在庫テーブルのデータ初期化
        AppLibrary.Mdl_dblStock = dstTemporary.Copy

        '空のTableオブジェクトを生成
        dstTemporary = New DataTable("InOut")

        '入出庫テーブルのカラムの設定
        dstTemporary.Columns.Add("ExeDate", GetType(String))     '実行日
        ' ExeDate is typed String, which is why InOutDelete has to parse it with CDate.
        dstTemporary.Columns.Add("InOutFlag", GetType(String))   '入出庫
        dstTemporary.Columns.Add("ItemCode", GetType(String))    '商品コード
        dstTemporary.Columns.Add("ItemName", GetType(String))    '商品名
        dstTemporary.Columns.Add("Count", GetType(String))       '数量
        dstTemporary.Columns.Add("Unit", GetType(String))        '単位

        '入出庫テーブルのデータ初期化
        AppLibrary.Mdl_dblInOut = dstTemporary.Copy

        '空のTableオブジェクトを生成
        dstTemporary = New DataTable("Item")

        '商品テーブルのカラムの設定
        dstTemporary.Columns.Add("ItemCode", GetType(String))    '商品コード
        ' The item table lists OrderLine before Unit, which is the reverse of the stock table's
        ' order.
        dstTemporary.Columns.Add("ItemName", GetType(String))    '商品名
        dstTemporary.Columns.Add("OrderLine", GetType(String))   '発注ライン
        dstTemporary.Columns.Add("Unit", GetType(String))        '単位

        '商品テーブルのデータ初期化
        AppLibrary.Mdl_dblItem = dstTemporary.Copy

        '在庫テーブルをCSVへ書き込む
        If (Not ComAppFunction.TableInCsv(AppLibrary.Mdl_dblStock, _
                                          Application.StartupPath & "\在子_Stock")) Then

            ' All three shared tables are replaced in memory before any file is written. The
            ' writes run in the order stock, in-out, item, and the first one that returns False
            ' ends the routine.
            Exit Sub

        End If

        '入出庫テーブルをCSVへ書き込む
        If (Not ComAppFunction.TableInCsv(AppLibrary.Mdl_dblInOut, _
                                          Application.StartupPath & "\在子_InOut")) Then

            ' Reached only after the stock CSV was written successfully.
            Exit Sub

        End If

        '商品テーブルをCSVへ書き込む
        If (Not ComAppFunction.TableInCsv(AppLibrary.Mdl_dblItem, _
                                          Application.StartupPath & "\在子_Item")) Then

            ' MainForm is reloaded and success is reported only when all three writes succeed.
            Exit Sub

        End If

        '在子フォームの初期化
        Call MainForm.DataLoad()

        'メッセージ出力
        MessageBox.Show("商品、在庫、入出庫データをすべて初期化しました。", "情報", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class

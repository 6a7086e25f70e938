''' <summary>
''' Shows the stock in/out history in a grid, filtered by item code, item name, in/out type and a
''' date range, and lets the user export it to Excel or return to the main form. On load, DataLoad
''' fills the type combo and calls ResetGridInOut, which clears the filters and reruns GridInOut.
''' The search and reset buttons reach the grid through that same GridInOut path. GridInOut joins
''' the filled-in filters into one expression for AppLibrary.SearchTable, and the returned DataTable
''' drives the grid's columns and per-row colouring.
''' </summary>
Public Class InOutForm
    Inherits BaseForm

#Region "メインForm関連"

    ''' <summary>
    ''' Formロード処理
    ''' </summary>
    Private Sub InOutForm_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles Me.Load

        ' DataLoad ends by resetting the filters and running the search, so the grid is already
        ' filled when the form opens.
        Call DataLoad()

    End Sub

    ''' <summary>
    ''' 終了イベント処理（閉じる'x'ボタン押下時）
    ''' </summary>
    Private Sub InOutForm_AppEndEvent() Handles Me.AppEndEvent

        Call AppLibrary.EndEvent()

    End Sub

#End Region

#Region "コントロールイベント(Button)"
    ''' <summary>
    ''' 検索ボタン押下時イベント
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnSearch.Click

        Call Me.GridInOut()

    End Sub

    ''' <summary>
    ''' リセットボタン押下時イベント
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnReset.Click

        Call Me.ResetGridInOut()

    End Sub

    ''' <summary>
    ''' 「戻る」ボタン押下処理
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnBack.Click

        ' The main form is reloaded, then this form is disposed, then the main form is shown.
        ' mnuMainMenu_Click repeats these three steps, so a change to one should be mirrored in
        ' the other.
        MainForm.DataLoad()
        Call Me.DisposeForm()
        MainForm.Show()

    End Sub

    ''' <summary>
    ''' 「Excel出力」ボタン押下処理
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnExcel.Click

        Call GridExcel()

    End Sub

#End Region

#Region "コントロールイベント(Menu)"

    ''' <summary>
    ''' Excel メニュークリック処理
    ''' </summary>
    Private Sub mnuExcel_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles mnuExcel.Click

        Call Me.GridExcel()

    End Sub

    ''' <summary>
    ''' メニューバー内「メインメニューへ戻る」クリック処理
    ''' </summary>
    Private Sub mnuMainMenu_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuMainMenu.Click

        MainForm.DataLoad()
        Call Me.DisposeForm()
        MainForm.Show()

    End Sub

    ''' <summary>
    ''' メニューバー内「ReadMe」クリック処理
    ''' </summary>
    Private Sub mnuReadme_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles mnuReadme.Click

        AppLibrary.ReadmeEvent()

    End Sub

    ''' <summary>
    ''' メニューバー内「バージョン情報」クリック処理
    ''' </summary>
    Private Sub mnuVersion_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles mnuVersion.Click

        AppLibrary.VersionEvent()

    End Sub

    ''' <summary>
    ''' メニューバー内「 終了」クリック処理
    ''' </summary>
    Private Sub mnuEnd_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles mnuEnd.Click

        AppLibrary.EndEvent()

    End Sub

#End Region

#Region "プロシージャ"
    ''' <summary>
    ''' パネル内コントロールのデータロード
    ''' </summary>
    Public Sub DataLoad()
        ' Clearing first keeps repeated DataLoad calls from adding the three entries twice.
        Call Me.cboInOutType_Sch.Clear()

        ' The array has two slots (indexes 0 and 1), but only the first is set before each AddItem
        ' call.
        Dim strInOutType(1) As String

        ' The blank first entry means "any type", because GridInOut adds no type condition when
        ' the combo text is empty.
        strInOutType(0) = String.Empty
        Call Me.cboInOutType_Sch.AddItem(strInOutType)
        strInOutType(0) = "入庫"
        Call Me.cboInOutType_Sch.AddItem(strInOutType)
        strInOutType(0) = "出庫"
        Call Me.cboInOutType_Sch.AddItem(strInOutType)

        Call Me.ResetGridInOut()

    End Sub

    ''' <summary>
    ''' 検索条件をクリアしグリッドを再表示する
    ''' </summary>
    Public Sub ResetGridInOut()

        Me.txtItemCode_Sch.Text = String.Empty
        Me.txtItemName_Sch.Text = String.Empty
        Me.cboInOutType_Sch.Text = String.Empty
        ' The From date is the first day of the current month, built by appending "/01" to the
        ' year and month.
        Me.dtbDateFrom_Sch.Text = Now.ToString("yyyy/MM") & "/01"
        ' The first day of next month minus one day gives the last day of this month, whatever its
        ' length. For example, in February of a leap year the result is the 29th, and in December
        ' AddMonths moves to January of the next year.
        Me.dtbDateTo_Sch.Text = CDate(Now.AddMonths(1).ToString("yyyy/MM") & "/01").AddDays(-1).ToString("yyyy/MM/dd")

        Call Me.GridInOut()

    End Sub

    ''' <summary>
    ''' 入出庫表のグリッドを再表示する
    ''' </summary>
    Public Sub GridInOut()

        Dim dtInOut As DataTable
        ' Each condition adds " AND " only if one is already present, so if no field is filled the
        ' expression stays empty and no filter is applied.
        Dim strFIND As String = String.Empty
        Dim lnRow As Integer

        If Me.txtItemCode_Sch.Text <> String.Empty Then
            If strFIND <> String.Empty Then
                strFIND = strFIND & " AND "
            End If
            ' Single quotes are doubled so the typed code stays a literal inside the quoted value;
            ' this condition is an exact match.
            strFIND = strFIND & "ItemCode = '" & Me.txtItemCode_Sch.Text.Replace("'", "''") & "'"
        End If

        If Me.txtItemName_Sch.Text <> String.Empty Then
            If strFIND <> String.Empty Then
                strFIND = strFIND & " AND "
            End If
            ' Item name matches anywhere in the name; LikeText keeps the typed text literal.
            strFIND = strFIND & "ItemName Like '*" & AppLibrary.LikeText(Me.txtItemName_Sch.Text) & "*'"
        End If

        If Me.cboInOutType_Sch.Text <> String.Empty Then
            If strFIND <> String.Empty Then
                strFIND = strFIND & " AND "
            End If
            ' The type is matched with Like wildcards on both sides, so any flag containing the
            ' chosen text matches; only quotes are doubled here.
            strFIND = strFIND & "InOutFlag Like '*" & Me.cboInOutType_Sch.Text.Replace("'", "''") & "*'"
        End If

        If Me.dtbDateFrom_Sch.Text <> String.Empty Then
            If strFIND <> String.Empty Then
                strFIND = strFIND & " AND "
            End If
            ' The From date is compared as quoted text, exactly as typed in the box.
            strFIND = strFIND & "ExeDate >= '" & Me.dtbDateFrom_Sch.Text.Replace("'", "''") & "'"
        End If

        If Me.dtbDateTo_Sch.Text <> String.Empty Then
            If strFIND <> String.Empty Then
                strFIND = strFIND & " AND "
            End If
            ' The To date is pushed to its last second so records time-stamped on that day are
            ' included; a To date of the 31st becomes the 31st at 23:59:59. CDate raises an
            ' exception if the text is not a date.
            strFIND = strFIND & "ExeDate <= '" & CDate(Me.dtbDateTo_Sch.Text).AddDays(1).AddSeconds(-1).ToString("yyyy/MM/dd HH:mm:ss") & "'"
        End If

        dtInOut = AppLibrary.SearchTable(AppLibrary.Mdl_dblInOut, strFIND)

        With Me.dgvInOut
            ' AutoDesign builds the grid from the table, and the SetCellType calls then set a
            ' header and width for each listed column.
            Call .AutoDesign(dtInOut)
            Call .SetCellType("ExeDate", "処理日時", 160)
            Call .SetCellType("InOutFlag", "処理区分", 80)
            Call .SetCellType("ItemName", "商品名", 205)
            Call .SetCellType("Count", "数量", 85)
            Call .SetCellType("Unit", "単位", 85)
        End With

        ' Grid rows are read by the same index as the DataTable rows, which relies on the grid
        ' showing rows in table order. Flags other than the two listed keep their default colour.
        For lnRow = 0 To dtInOut.Rows.Count - 1
            Select Case dtInOut.Rows(lnRow).Item("InOutFlag").ToString()
                Case "入庫"
                    Me.dgvInOut.Rows(lnRow).Cells("InOutFlag").Style.BackColor = Color.FromArgb(192, 255, 255)
                Case "出庫"
                    Me.dgvInOut.Rows(lnRow).Cells("InOutFlag").Style.BackColor = Color.FromArgb(0, 255, 0)
            End Select
        Next

    End Sub

    ''' <summary>
    ''' エクセル出力
    ''' </summary>
    Public Sub GridExcel()

        Dim filePath As String

        '「保存場所選択」ダイアログの表示
        filePath = solleNo.ComAppFunction.FileSaveDialog("入出庫表エクセルの保存位置の選択", _
                                             AppLibrary.Mdl_xmlClass.SaveFilePath, _
                                             AppLibrary.Mdl_xmlClass.InOutFileName, _
                                             solleNo.OpenDialogMode.xls, False, False)

        ' The export runs only when the dialog returns a non-empty path, and it writes the grid as
        ' currently filtered.
        If filePath <> String.Empty Then
            Call AppLibrary.GridExcelOut(Me.dgvInOut, filePath, "入出庫表")
        End If

    End Sub

#End Region

End Class

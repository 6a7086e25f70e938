' Adds helpers to a grid bound to a DataTable for column setup, swapping column types, column
' totals, row numbers and keyboard moves. AutoDesign binds the table and hides every column, so a
' column shows only after a SetCellType call leaves IsVisible True, which is the default. The
' shorter and name-based SetCellType overloads all pass into the six-argument index overload, with
' visible, editable and text as defaults. That overload swaps in a check box or button column
' through ColumnChange before it sets the column's properties. GetColumnSum reads the bound
' DataTable, not the grid cells.
Namespace solleNo
Public Class ComDataGridView
    ''' <summary>
    ''' 自動タイプ設定と列を非表示
    ''' </summary>
    ''' <param name="_DataTable"></param>
    ''' <remarks></remarks>
    Public Sub AutoDesign(ByVal _DataTable As DataTable)

        ' Clearing the binding and the column count first drops the columns of an earlier table,
        ' so only the columns made for the new table remain.
        DataSource = Nothing
        ColumnCount = 0

        DataSource = _DataTable

        'カラムを非表示
        For i = 0 To ColumnCount - 1

            ' Every column starts hidden here; a table with no columns skips the loop.
            Columns(i).Visible = False

        Next

        AutoSize = False

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="HeaderName"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnName As String, ByVal HeaderName As String)

        Dim ColumnNumber As Integer

        ' Columns(name) gives Nothing for an unknown name, so .Index then throws a
        ' NullReferenceException; every name-based overload below resolves its name the same way.
        ColumnNumber = Columns(ColumnName).Index

        ' No width is given here, so the column keeps the width it has.
        SetCellType(ColumnNumber, HeaderName, Columns(ColumnNumber).Width, True, False, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnNumber"></param>
    ''' <param name="HeaderName"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnNumber As Integer, ByVal HeaderName As String)

        ' Here too the column keeps the width it has.
        SetCellType(ColumnNumber, HeaderName, Columns(ColumnNumber).Width, True, False, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnName As String, ByVal HeaderName As String, ByVal Width As Single)

        Dim ColumnNumber As Integer

        ColumnNumber = Columns(ColumnName).Index

        ' Only the header and width come from the caller; the column is made visible, editable and
        ' text-type.
        SetCellType(ColumnNumber, HeaderName, Width, True, False, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnNumber"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnNumber As Integer, ByVal HeaderName As String, ByVal Width As Single)

        SetCellType(ColumnNumber, HeaderName, Width, True, False, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <param name="IsVisible"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnName As String, ByVal HeaderName As String, ByVal Width As Single, ByVal IsVisible As Boolean)

        Dim ColumnNumber As Integer

        ColumnNumber = Columns(ColumnName).Index

        SetCellType(ColumnNumber, HeaderName, Width, IsVisible, False, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnNumber"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <param name="IsVisible"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnNumber As Integer, ByVal HeaderName As String, ByVal Width As Single, ByVal IsVisible As Boolean)

        SetCellType(ColumnNumber, HeaderName, Width, IsVisible, False, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <param name="IsVisible"></param>
    ''' <param name="IsReadOnlyFlg"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnName As String, ByVal HeaderName As String, ByVal Width As Single, ByVal IsVisible As Boolean, ByVal IsReadOnlyFlg As Boolean)

        Dim ColumnNumber As Integer

        ColumnNumber = Columns(ColumnName).Index

        SetCellType(ColumnNumber, HeaderName, Width, IsVisible, IsReadOnlyFlg, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnNumber"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <param name="IsVisible"></param>
    ''' <param name="IsReadOnlyFlg"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnNumber As Integer, ByVal HeaderName As String, ByVal Width As Single, ByVal IsVisible As Boolean, ByVal IsReadOnlyFlg As Boolean)

        SetCellType(ColumnNumber, HeaderName, Width, IsVisible, IsReadOnlyFlg, DataGridViewCellType.TextCell)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <param name="IsVisible"></param>
    ''' <param name="IsReadOnlyFlg"></param>
    ''' <param name="CellType"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnName As String, ByVal HeaderName As String, ByVal Width As Single, ByVal IsVisible As Boolean, ByVal IsReadOnlyFlg As Boolean, ByVal CellType As Integer)

        Dim ColumnNumber As Integer

        ColumnNumber = Columns(ColumnName).Index

        ' CellType is an Integer here, so any number reaches the Select Case in the index
        ' overload; only the three enum members pass without the error message.
        SetCellType(ColumnNumber, HeaderName, Width, IsVisible, IsReadOnlyFlg, CellType)

    End Sub

    ''' <summary>
    ''' セルタイプ設定
    ''' </summary>
    ''' <param name="ColumnNumber"></param>
    ''' <param name="HeaderName"></param>
    ''' <param name="Width"></param>
    ''' <param name="IsVisible"></param>
    ''' <param name="IsReadOnlyFlg"></param>
    ''' <param name="CellType"></param>
    ''' <remarks></remarks>
    Public Sub SetCellType(ByVal ColumnNumber As Integer, ByVal HeaderName As String, ByVal Width As Single, ByVal IsVisible As Boolean, ByVal IsReadOnlyFlg As Boolean, ByVal CellType As Integer)

        ' TextCell leaves the current column object as it is, even one swapped earlier to a check
        ' box or button, because ColumnChange runs only for the other two types.
        Select Case CellType
            Case DataGridViewCellType.TextCell  ' 何もしない
            Case DataGridViewCellType.CheckBoxCell
                ' ColumnChange replaces the column object at ColumnNumber, so it must run before
                ' the settings below; anything set earlier would be removed with the old column.
                ColumnChange(ColumnNumber, DataGridViewCellType.CheckBoxCell, Nothing)
            Case DataGridViewCellType.ButtonCell
                ColumnChange(ColumnNumber, DataGridViewCellType.ButtonCell, Nothing)
            Case Else
                ' After the message the settings below are still applied to the existing column.
                MessageBox.Show("AppRootSpread.SetCellType ﾊﾟﾗﾒｰﾀｴﾗｰ")
        End Select

        Columns(ColumnNumber).Visible = IsVisible
        ' CInt rounds half to even: a Width of 80.5 gives 80 and 81.5 gives 82.
        Columns(ColumnNumber).Width = CInt(Width)
        Columns(ColumnNumber).HeaderText = HeaderName
        Columns(ColumnNumber).ReadOnly = IsReadOnlyFlg
        ' Every SetCellType call turns off header-click sorting for its column, whatever the other
        ' arguments are.
        Columns(ColumnNumber).SortMode = DataGridViewColumnSortMode.NotSortable

    End Sub

    ''' <summary>
    ''' 列タイトルの色設定
    ''' </summary>
    ''' <param name="ColumnNumber"></param>
    ''' <param name="ForeColor"></param>
    ''' <param name="BackColor"></param>
    ''' <remarks></remarks>
    Public Sub SetHeaderCellType(ByVal ColumnNumber As Integer, ByVal ForeColor As Color, ByVal BackColor As Color)

        ' Only the header cell's style changes. A later ColumnChange on this index brings a new
        ' column with a fresh header style, so colours are set after any SetCellType that picks a
        ' check box or button.
        Columns(ColumnNumber).HeaderCell.Style.BackColor = BackColor
        Columns(ColumnNumber).HeaderCell.Style.ForeColor = ForeColor

    End Sub

    ''' <summary>
    ''' 列タイトルの色設定
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="ForeColor"></param>
    ''' <param name="BackColor"></param>
    ''' <remarks></remarks>
    Public Sub SetHeaderCellType(ByVal ColumnName As String, ByVal ForeColor As Color, ByVal BackColor As Color)

        Dim ColumnNumber As Integer

        ColumnNumber = Columns(ColumnName).Index

        SetHeaderCellType(ColumnNumber, ForeColor, BackColor)

    End Sub

    ''' <summary>
    ''' 選択列を削除し、任意の種類の列を挿入
    ''' </summary>
    ''' <param name="ColumnIndex"></param>
    ''' <param name="CellType"></param>
    ''' <param name="objObject"></param>
    ''' <remarks></remarks>
    Public Sub ColumnChange(ByVal ColumnIndex As Integer, ByVal CellType As DataGridViewCellType, Optional ByVal objObject As Object = Nothing)

        Dim rowIndex As Integer
        ' clmSelect keeps the old column object for its name and width; after Insert it sits at
        ' ColumnIndex + 1 and is removed at the end.
        Dim clmSelect As DataGridViewColumn = Columns(ColumnIndex)
        Dim textBoxColumn As DataGridViewTextBoxColumn
        Dim chkBoxColumn As DataGridViewCheckBoxColumn
        Dim btnColumn As DataGridViewButtonColumn

        Select Case CellType
            Case DataGridViewCellType.TextCell
                ' TextBox列を作る
                textBoxColumn = New DataGridViewTextBoxColumn
                ' Only Name and Width are carried over. Header text, visibility, read-only state
                ' and DataPropertyName are not, so SetCellType sets them afterward, and the new
                ' column's values come only from the copy loop.
                textBoxColumn.Name = clmSelect.Name
                textBoxColumn.Width = clmSelect.Width
                Columns.Insert(ColumnIndex, textBoxColumn)
            Case DataGridViewCellType.CheckBoxCell
                ' CheckBox列を作る
                chkBoxColumn = New DataGridViewCheckBoxColumn
                chkBoxColumn.Name = clmSelect.Name
                chkBoxColumn.Width = clmSelect.Width
                Columns.Insert(ColumnIndex, chkBoxColumn)
            Case DataGridViewCellType.ButtonCell
                ' Button列を作る
                btnColumn = New DataGridViewButtonColumn
                btnColumn.Name = clmSelect.Name
                btnColumn.Width = clmSelect.Width
                Columns.Insert(ColumnIndex, btnColumn)
            Case Else
                MessageBox.Show("AppRootSpread.ColumnChange ﾊﾟﾗﾒｰﾀｴﾗｰ")
        End Select

        '値のコピー
        For rowIndex = 0 To Rows.Count - 1
            ' After Insert the old column sits one place to the right, so each row copies from
            ' ColumnIndex + 1 into ColumnIndex; swapping column 2 reads the old values from column
            ' 3.
            Rows(rowIndex).Cells(ColumnIndex).Value = Rows(rowIndex).Cells(ColumnIndex + 1).Value
        Next rowIndex

        '削除   
        Columns.RemoveAt(ColumnIndex + 1)

    End Sub

    ''' <summary>
    ''' 合計を計算する
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <returns>decimal</returns>
    ''' <remarks></remarks>
    Public Function GetColumnSum(ByVal ColumnName As String, Optional ByVal strWhere As String = "") As Decimal

        Dim ColumnNumber As Integer

        ColumnNumber = Columns(ColumnName).Index

        Return GetColumnSum(ColumnNumber, strWhere)

    End Function

    ''' <summary>
    ''' 合計を計算する
    ''' </summary>
    ''' <param name="ColumnNumber"></param>
    ''' <returns>decimal</returns>
    ''' <remarks></remarks>
    Public Function GetColumnSum(ByVal ColumnNumber As Integer, Optional ByVal strWhere As String = "") As Decimal

        ' DataSource is taken as a DataTable, so the grid must be bound to a DataTable directly,
        ' as AutoDesign does.
        Dim dtbData As DataTable = DataSource
        Dim rowData As DataRow()
        Dim i As Integer
        GetColumnSum = 0

        If strWhere = String.Empty Then

            ' Without a filter, Select() returns every row; otherwise strWhere is a
            ' DataTable.Select filter expression such as "Qty > 0".
            rowData = dtbData.Select()

        Else

            rowData = dtbData.Select(strWhere)

        End If

        ' An empty result gives GetUpperBound(0) = -1, so the loop is skipped and the sum stays 0.
        For i = 0 To rowData.GetUpperBound(0)

            ' rowData(i)(ColumnNumber) reads the DataRow by position, so the grid index must equal
            ' the column's position in the DataTable. NZ results of 10, "abc" and 2.5 sum to 12.5,
            ' because the value that fails IsNumeric is skipped.
            If IsNumeric(ComAppFunction.NZ(rowData(i)(ColumnNumber), "0")) Then

                GetColumnSum = GetColumnSum + CDec(ComAppFunction.NZ(rowData(i)(ColumnNumber), "0"))

            End If

        Next

    End Function

    ''' <summary>
    ''' 行ヘッダーに行番号を表示する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComDataGridView_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles Me.RowPostPaint

        Dim r As Rectangle

        Try
            ' The box starts at the row's left edge and is 4 pixels narrower than RowHeadersWidth,
            ' so right-aligned numbers keep a gap from the header's edge; rows count from 1, so
            ' RowIndex 0 shows "1".
            r = New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, Me.RowHeadersWidth - 4, Me.Rows(e.RowIndex).Height)

            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString, Me.RowHeadersDefaultCellStyle.Font, r, Me.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' <para>Tab、Enterキーで次の入力可能なセルに移動します。</para>
    ''' <para>Deleteキーで項目をクリアします。</para>
    ''' </summary>
    ''' <param name="e"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDataGridViewKey(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean

        ' A read-only grid gets the standard key handling, with none of the moves or clearing
        ' below.
        If Me.ReadOnly Then
            Return MyBase.ProcessDataGridViewKey(e)
        End If

        Select Case e.KeyCode
            ' Modifiers are not checked, so Shift+Tab takes this forward path too. The search
            ' starts one column right of the current cell, runs to the row's end, then goes on
            ' from column 0 of each later row until it finds an editable, visible cell.
            Case Keys.Tab, Keys.Right, Keys.Return
                ' With no current cell (an empty grid, say) the standard handling applies.
                If IsNothing(CurrentCell) Then Return MyBase.ProcessDataGridViewKey(e)
                ' i counts the cells skipped and lngMax caps it: with 5 rows and 4 columns it is
                ' (5-1)*4 = 16. The Exit Do at the last row also ends the scan.
                Dim lngMax As Long = (Rows.Count - 1) * Columns.Count
                Dim i As Long = 0
                Dim intColumnIndex As Integer = CurrentCell.ColumnIndex + 1 '始めに検索する列を指定します。
                Dim intRowIndex As Integer = CurrentCell.RowIndex
                Do While i <= lngMax
                    Dim x As Integer = 0
                    For x = intColumnIndex To Me.Columns.Count - 1
                        ' In a 3-column grid whose column 1 is read-only, moving from (0,0) skips
                        ' column 1 and lands on (0,2). From (0,2) the For loop has no columns
                        ' left, so the search goes on at (1,0).
                        If Me.Rows(intRowIndex).Cells(x).ReadOnly = False And Me.Rows(intRowIndex).Cells(x).Visible = True Then
                            Me.CurrentCell = Me.Rows(intRowIndex).Cells(x)
                            e.Handled = True   'KeyDownイベントを発生させないように、Handledをtrueにします。
                            Return True
                        End If
                        i = i + 1
                    Next
                    intColumnIndex = 0 '始めに検索する列を指定します。
                    If intRowIndex >= Me.Rows.Count - 1 Then
                        Exit Do
                    Else
                        intRowIndex = intRowIndex + 1
                    End If
                Loop
                ' This is reached only when no target was found. Focus leaves the grid only from
                ' the bottom-right cell; in either case the function then falls out with the
                ' default False.
                If Me.CurrentCell.RowIndex = Me.Rows.Count - 1 And Me.CurrentCell.ColumnIndex = Me.Columns.Count - 1 Then
                    Me.FindForm.SelectNextControl(Me.FindForm.ActiveControl, True, True, True, True) '次のコントロールを選択させます。
                End If
            Case Keys.Left
                If IsNothing(CurrentCell) Then Return MyBase.ProcessDataGridViewKey(e)
                Dim lngMax As Long = (Rows.Count - 1) * Columns.Count
                Dim i As Long = 0
                Dim intColumnIndex As Integer = CurrentCell.ColumnIndex - 1 '始めに検索する列を指定します。
                Dim intRowIndex As Integer = CurrentCell.RowIndex
                Do While i <= lngMax
                    Dim x As Integer = 0
                    ' The lower bound is 1, so a leftward move never lands on column 0, though a
                    ' forward move can.
                    For x = intColumnIndex To 1 Step -1
                        If Me.Rows(intRowIndex).Cells(x).ReadOnly = False And Me.Rows(intRowIndex).Cells(x).Visible = True Then
                            Me.CurrentCell = Me.Rows(intRowIndex).Cells(x)
                            e.Handled = True   'KeyDownイベントを発生させないように、Handledをtrueにします。
                            Return True
                        End If
                        i = i + 1
                    Next
                    ' Wrapping to the row above starts again from its last column.
                    intColumnIndex = Me.Columns.Count - 1 '始めに検索する列を指定します。
                    If intRowIndex <= 0 Then
                        Exit Do
                    Else
                        intRowIndex = intRowIndex - 1
                    End If
                Loop
                ' If nothing was found and the current cell is the grid's first cell, focus moves
                ' back to the previous control of the form.
                If Me.CurrentCell.RowIndex = 0 And Me.CurrentCell.ColumnIndex = 0 Then
                    Me.FindForm.SelectNextControl(Me.FindForm.ActiveControl, False, True, True, True) '次のコントロールを選択させます。
                End If
            Case Keys.Delete
                'クリア
                If Not IsNothing(CurrentCell) Then
                    ' Only editable, visible cells in text box columns are cleared; check box and
                    ' button columns ignore Delete, and the base handling is not called for this
                    ' key.
                    Dim intColumnIndex As Integer = CurrentCell.ColumnIndex '現在の列を指定します。
                    Dim intRowIndex As Integer = CurrentCell.RowIndex   '現在の行を指定します。

                    'テキスト型なら
                    If TypeOf Columns(intColumnIndex) Is DataGridViewTextBoxColumn Then
                        If Me.Rows(intRowIndex).Cells(intColumnIndex).ReadOnly = False And Me.Rows(intRowIndex).Cells(intColumnIndex).Visible = True Then
                            ' DBNull.Value rather than an empty string is written, so the bound
                            ' field takes a null value, which GetColumnSum passes through NZ.
                            CurrentCell.Value = DBNull.Value
                        End If
                    End If
                End If
            Case Else
                'Shift+F8、Shift+F9 などは標準動作
                Return MyBase.ProcessDataGridViewKey(e)
        End Select
    End Function


End Class
End Namespace

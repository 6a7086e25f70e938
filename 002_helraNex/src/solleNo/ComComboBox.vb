' Owner-drawn combo box that keeps a table of rows with several columns each, while the underlying
' list holds only the bound column of each row, so list indexes match table rows. AddItem fills
' both in step. OnDrawItem paints the columns of a row side by side, using widths parsed from a
' semicolon-separated string, and the same widths set the drop-down width at construction and on
' every resize. With LimitToList on, validation and Clear look up the text in the bound column and
' either select the matching row or clear the text. Background colour switches between two
' properties on Enter and Leave.
Namespace solleNo
Public Class ComComboBox

#Region "変数宣言"
    '===変数宣言===================================================================================
    Private M_ActiveBackColor As Color = Color.LightPink
    Private M_BaseBackColor As Color = Color.White
    ''' <summary>
    ''' One-based: code subtracts 1 to get the column index into each row and into the array passed
    ''' to AddItem.
    ''' </summary>
    Private M_BoundColumn As Integer = 1
    ''' <summary>
    ''' Semicolon-separated integer widths in pixels, parsed again on every GetColumnWidth call.
    ''' </summary>
    Private M_ColumnWidth As String = "50;50;50"
    Private M_ItemMaxColCount As Integer = 3
    ''' <summary>
    ''' Number of rows in use; after Clear, M_Items still has one slot while this is 0.
    ''' </summary>
    Private M_ItemMaxRowCount As Integer = 0
    Private M_LimitToList As Boolean = False
    ''' <summary>
    ''' One table row; Items holds one value per column, indexed from 0.
    ''' </summary>
    Private Structure InfStc
        Public Items() As Object
    End Structure
    Private M_Items() As InfStc
#End Region

#Region "コンストラクタ"
    '===プロシージャー定義=========================================================================
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        WindowInitialize()
    End Sub
#End Region

#Region "イベントプロシージャー定義"
    '===イベント宣言===============================================================================
    Private Sub WindowInitialize()
        ' OwnerDrawFixed makes the control call OnDrawItem for each item instead of drawing the
        ' list text itself.
        Me.DrawMode = DrawMode.OwnerDrawFixed
        Me.BackColor = Me.BaseBackColor

        'ドロップダウンの幅を設定
        With Me
            Dim i As Integer
            Dim intDdWidth As Integer
            ' The drop-down width is the sum of the first MaxColCount column widths, e.g.
            ' "50;50;50" with three columns gives 150.
            For i = 0 To M_ItemMaxColCount - 1
                intDdWidth = intDdWidth + Me.GetColumnWidth(i)
            Next
            .DropDownWidth = intDdWidth
        End With
    End Sub

    Private Sub ComComboBox_Enter(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Me.Enter
        Me.BackColor = Me.ActiveBackColor
    End Sub

    Private Sub ComComboBox_Leave(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Me.Leave
        Me.BackColor = Me.BaseBackColor

        '親コントロールがあればそいつをリフレッシュする
        Try
            ' Parent is held as Object, so Parent and Refresh below are resolved at run time. The
            ' grandparent is refreshed when there is one, otherwise the parent.
            Dim purObj As Object = Me.Parent
            If IsNothing(purObj) = False Then
                If IsNothing(purObj.Parent) = False Then
                    purObj.Parent.Refresh()
                Else
                    purObj.Refresh()
                End If
            End If
        Catch ex As Exception
            ' Any exception here is shown in a message box and then swallowed, so it does not
            ' propagate out of Leave.
            MessageBox.Show(ex.Message, "ComComboBox・ComComboBox_Leave")
        End Try
    End Sub

    Private Sub ComComboBox_Validating(ByVal sender As Object, _
                                       ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        '一覧内に存在しない場合、テキストをクリアする

        If Me.LimitToList = True Then
            ' Validation is not cancelled. FindItem clears text that has no match in the bound
            ' column and selects the row when there is one.
            Me.FindItem(Me.BoundColumn - 1, Me.Text)
        End If
    End Sub

    Private Sub ComComboBox_Resize(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Me.Resize
        ' Recomputes the drop-down width and resets the background to the base colour on every
        ' resize.
        Me.WindowInitialize()
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        ' A fresh font and two brushes are created per item and disposed at the end. Text is black
        ' on the white fill and yellow on the dark blue fill.
        Dim purFont As New Font(Me.Font.Name, Me.Font.Size)
        Dim purABrush As New SolidBrush(Color.Black)
        Dim purBBrush As New SolidBrush(Color.Yellow)
        Dim intTextX As Integer = 3
        Dim intLineX As Integer = 5

        Dim intCnt As Integer
        Dim intCCnt As Integer
        Dim intRow As Integer = e.Index
        Dim purDrawRectangle As New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

        '---描画処理--------------------------------------------------------------------------------
        ' The focus flag comes with a hovered or keyboard-selected item; it does not change how the
        ' item is drawn.
        Select Case e.State And Not DrawItemState.Focus
            ' Only two state combinations are painted: plain, or NoAccelerator with NoFocusRect,
            ' gets a white fill; the same with Selected added gets dark blue. Any other
            ' combination gets neither a fill here nor text below.
            Case DrawItemState.None, DrawItemState.NoAccelerator Or _
                DrawItemState.NoFocusRect
                '選択されていない項目
                e.Graphics.FillRectangle(Brushes.White, _
                                         purDrawRectangle)
            Case DrawItemState.Selected, _
                DrawItemState.NoAccelerator Or _
                DrawItemState.NoFocusRect Or _
                DrawItemState.Selected
                '選択された項目
                e.Graphics.FillRectangle(Brushes.DarkBlue, _
                                         purDrawRectangle)
        End Select

        ' intCCnt is the running left offset of the current column, the sum of the widths before
        ' it. With widths 50;50;50, column 0 text is at X+3, column 1 has its separator at X+55
        ' and text at X+53, and column 2 has X+105 and X+103.
        intCCnt = 0
        '項目の描画
        For intCnt = 0 To M_ItemMaxColCount - 1
            If intCnt > 0 Then
                intCCnt = intCCnt + Me.GetColumnWidth(intCnt - 1)
            End If
            ' Zero-width columns are not drawn and add nothing to later offsets, which hides that
            ' column.
            If Me.GetColumnWidth(intCnt) <> 0 Then
                Select Case e.State And Not DrawItemState.Focus
                    Case DrawItemState.None, DrawItemState.NoAccelerator Or _
                        DrawItemState.NoFocusRect
                        '選択されていない項目
                        If intCnt <> 0 Then
                            e.Graphics.DrawLine(Pens.Gray, _
                                                e.Bounds.X + (intCCnt + intLineX), _
                                                e.Bounds.Y, _
                                                e.Bounds.X + (intCCnt + intLineX), _
                                                e.Bounds.Y + e.Bounds.Height)
                        End If
                        ' The text comes from the table row at e.Index, not from the list item, so
                        ' the list and M_Items must stay in step.
                        e.Graphics.DrawString(M_Items(intRow).Items(intCnt), _
                                              purFont, _
                                              purABrush, _
                                              e.Bounds.X + (intCCnt + intTextX), _
                                              e.Bounds.Y)
                    Case DrawItemState.Selected, _
                        DrawItemState.NoAccelerator Or _
                        DrawItemState.NoFocusRect Or _
                        DrawItemState.Selected
                        '選択された項目
                        If intCnt <> 0 Then
                            e.Graphics.DrawLine(Pens.Gray, _
                                                e.Bounds.X + (intCCnt + intLineX), _
                                                e.Bounds.Y, _
                                                e.Bounds.X + (intCCnt + intLineX), _
                                                e.Bounds.Y + e.Bounds.Height)
                        End If
                        e.Graphics.DrawString(M_Items(intRow).Items(intCnt), _
                                              purFont, _
                                              purBBrush, _
                                              e.Bounds.X + (intCCnt + intTextX), _
                                              e.Bounds.Y)
                End Select
            End If
        Next
        purFont.Dispose()
        purABrush.Dispose()
        purBBrush.Dispose()
    End Sub
#End Region


#Region "---プロパティー定義-----------------------------------------"
    Public Property BoundColumn() As Integer
        Get
            Return M_BoundColumn
        End Get
        Set(ByVal Value As Integer)
            M_BoundColumn = Value
        End Set
    End Property
    Public Property ActiveBackColor() As System.Drawing.Color
        Get
            Return M_ActiveBackColor
        End Get
        Set(value As System.Drawing.Color)
            M_ActiveBackColor = value
            Me.BackColor = Me.ActiveBackColor
        End Set
    End Property
    Public Property BaseBackColor() As System.Drawing.Color
        Get
            Return M_BaseBackColor
        End Get
        Set(value As System.Drawing.Color)
            M_BaseBackColor = value
            Me.BackColor = Me.BaseBackColor
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property Fields(ByVal intCol As Integer) As Object
        Get
            ' With nothing selected, the getter returns an empty string instead of reading the
            ' table.
            Dim intRow As Integer = Me.SelectedIndex
            If intRow = -1 Then
                Return ""
            End If
            Return Me.Fields(intRow, intCol)
        End Get
        Set(value As Object)
            Dim intRow As Integer = Me.SelectedIndex
            Me.Fields(intRow, intCol) = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property Fields(ByVal intRow As Integer, ByVal intCol As Integer) As String
        Get
            ' No bounds check: the row must be among the rows added and the column below
            ' MaxColCount, or the array access throws.
            Return M_Items(intRow).Items(intCol)
        End Get
        Set(value As String)
            M_Items(intRow).Items(intCol) = value
        End Set
    End Property
    Public Property MaxColCount() As Integer
        Get
            Return M_ItemMaxColCount
        End Get
        Set(value As Integer)
            ' Negative counts are clamped to 0. Changing the count does not reshape existing rows,
            ' and the drop-down width only changes at the next resize.
            If value <= 0 Then
                value = 0
            End If
            M_ItemMaxColCount = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property MaxRowCount() As Integer
        Get
            Return M_ItemMaxRowCount
        End Get
    End Property
    Public Property ColumnWidth() As String
        Get
            ' Returns the parsed widths, one per column, rather than the stored text: stored
            ' "80;40" with three columns reads back as "80;40;0".
            Dim intCnt As Integer = 0
            Dim strRet As String = ""
            For intCnt = 0 To M_ItemMaxColCount - 1
                If strRet <> "" Then strRet = strRet & ";"
                strRet = strRet & Me.GetColumnWidth(intCnt)
            Next
            Return strRet
        End Get
        Set(value As String)
            ' Stored as given; drawing picks it up on the next paint, and the drop-down width on
            ' the next resize.
            M_ColumnWidth = value
        End Set
    End Property
    Public Property LimitToList() As Boolean
        Get
            Return M_LimitToList
        End Get
        Set(ByVal Value As Boolean)
            M_LimitToList = Value
        End Set
    End Property
#End Region

#Region "---メソッド定義---------------------------------------------"
    Public Sub AddItem(ByVal ItemValue() As Object)
        Dim intCnt As Integer = 0
        ' The new row goes at index MaxRowCount, the same index the list item gets below, as long
        ' as items are added only through AddItem.
        Dim intBaseIndex As Integer = Me.MaxRowCount

        M_ItemMaxRowCount = intBaseIndex + 1
        ReDim Preserve M_Items(intBaseIndex)
        ' Every cell of the new row is first set to "", so missing trailing values read as empty,
        ' and values beyond MaxColCount are dropped. MaxColCount 3 with {"A","B"} gives the row
        ' {"A","B",""}.
        For intCnt = 0 To M_ItemMaxColCount - 1
            ReDim Preserve M_Items(intBaseIndex).Items(intCnt)
            M_Items(intBaseIndex).Items(intCnt) = ""
        Next
        For intCnt = LBound(ItemValue) To UBound(ItemValue)
            If intCnt <= M_ItemMaxColCount - 1 Then
                M_Items(intBaseIndex).Items(intCnt) = ItemValue(intCnt)
            End If
        Next
        ' The list shows the bound column of the array passed in, so that array needs at least
        ' BoundColumn elements.
        Me.Items.Add(ItemValue(Me.BoundColumn - 1))
    End Sub
    Public Sub FindItem(ByVal intColIndex As Integer, ByVal ItemValue As Object)
        Dim intCnt As Integer
        Dim intIndex As Integer = -1 '行を特定するインデックス
        ' Linear scan in which the first matching row wins when values repeat. Both sides pass
        ' through ComAppFunction.NZ with an empty-string default before the comparison.
        For intCnt = 0 To M_ItemMaxRowCount - 1
            If ComAppFunction.NZ(M_Items(intCnt).Items(intColIndex), "") = ComAppFunction.NZ(ItemValue, "") Then
                intIndex = intCnt
                Exit For
            End If
        Next
        If intIndex = -1 Then
            Me.Text = ""
        Else
            Me.SelectedIndex = intIndex
        End If
    End Sub
    Private Function GetColumnWidth(ByVal ColCt As Integer) As Integer
        Dim intMaxColCount As Integer = 1
        ' A column count below 1 is treated as 1, and an index past the last column falls back to
        ' column 0.
        If 1 <= M_ItemMaxColCount Then
            intMaxColCount = M_ItemMaxColCount
        End If
        If (intMaxColCount - 1) < ColCt Then
            ColCt = 0
        End If
        Dim Width(intMaxColCount - 1) As Integer
        Dim strDatas As String = M_ColumnWidth
        Dim intCnt As Integer = 0
        ' Parses at most intMaxColCount entries: "50;50;50;50" with three columns stops after the
        ' third, missing entries stay 0, and a non-numeric entry makes CInt throw.
        While strDatas <> ""
            Dim purPos As Integer = InStr(strDatas, ";")
            If purPos = 0 Then
                Width(intCnt) = CInt(strDatas)
                strDatas = ""
                Exit While
            End If
            Width(intCnt) = CInt(Strings.Left(strDatas, purPos - 1))
            strDatas = Mid(strDatas, purPos + 1)
            intCnt = intCnt + 1
            If intMaxColCount - 1 < intCnt Then Exit While
        End While
        Return Width(ColCt)
    End Function

    Public Sub Clear()
        ' There is nothing to clear until the first AddItem has created the table.
        If IsNothing(M_Items) = True Then Exit Sub
        Me.Items.Clear()                            'コンボボックスのリストをクリア
        Me.SelectedIndex = -1                       'コンボボックスの空白を選択
        M_ItemMaxRowCount = 0
        ' Leaves a one-slot array with a row count of 0, so the next AddItem writes row 0.
        ReDim M_Items(M_ItemMaxRowCount)            '内蔵ストラクチャをクリア
        ' With no rows left, FindItem finds no match and clears the text.
        If Me.LimitToList = True Then
            Me.FindItem(Me.BoundColumn - 1, Me.Text)
        End If
    End Sub
#End Region

End Class
End Namespace

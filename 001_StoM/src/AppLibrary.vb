' Starts the stock-management application and holds the state and helpers that its forms share.
' Main refuses to start a second copy and loads the XML settings through XmlClass.ReadXml. It then
' loads the stock, item, in/out and unit files into the module-level DataTables and runs MainForm
' only when every load succeeds; any failure ends through AppEnd. The settings and tables stay in
' module fields for the life of the process, so other code reads them after Main has filled them.
' The remaining routines serve the forms: they open the readme and the version window, shut down,
' escape and run DataTable filter expressions, and export a grid to an Excel workbook.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.Data
Imports solleNo.ComAppFunction

#Region "定数（SystemInfo）"

''' <summary>
''' アプリケーションの情報
''' </summary>
Public Class SystemInfo
    Public Const Name As String = "在庫管理ツール「在子」"
    Public Const Version As String = "1.1.0"
    Public Const Create As String = "作者名"
    Public Const Homepage As String = "http://homepage.example/"

    ''' <summary>
    ''' Data and settings file names are each joined to the startup folder with a backslash and used
    ''' exactly as written, with no extension added.
    ''' </summary>
    Public Const XmlFilePath As String = "在子_Set"
    Public Const StockFilePath As String = "在子_Stock"
    Public Const ItemFilePath As String = "在子_Item"
    Public Const InOutFilePath As String = "在子_InOut"
    Public Const UnitFilePath As String = "在子_Unit"

    Public Const ReadmeFilePath As String = "ReadMe_在子.txt"
End Class

#End Region

Module AppLibrary

''' <summary>
''' Starts as an empty settings object, but Main replaces it with what ReadXml returns and stops if
''' that is Nothing.
''' </summary>
Public Mdl_xmlClass As New ValueXml
''' <summary>
''' The four tables stay Nothing until GetStockItemInOutUnit assigns them, in the order stock, item,
''' in/out, unit.
''' </summary>
Public Mdl_dblStock As DataTable
Public Mdl_dblItem As DataTable
Public Mdl_dblInOut As DataTable
Public Mdl_dblUnit As DataTable

'--------------------------------------------------------------
'Main関数
'--------------------------------------------------------------
<STAThread()> _
Sub Main()

    '二重起動チェック
    If UBound(Process.GetProcessesByName _
        (Process.GetCurrentProcess.ProcessName)) > 0 Then
        
        ' GetProcessesByName includes this process, so an upper bound above 0 means at least two
        ' processes share the name; one earlier copy gives an array of length 2 with upper bound
        ' 1.
        MessageBox.Show("多重起動はできません。", "", MessageBoxButtons.OK, _
        MessageBoxIcon.Error)
        ' No Exit Sub is needed here because the loading steps and Application.Run all sit in the
        ' Else branch.
        AppEnd()
    Else
        'Setファイル読込
        Mdl_xmlClass = XmlClass.ReadXml(Application.StartupPath & "\" & SystemInfo.XmlFilePath)
        ' ReadXml has already shown the exception text; this second box tells the user that the
        ' settings could not be loaded.
        If Mdl_xmlClass Is Nothing Then
            MessageBox.Show("設定ファイルの読込に失敗しました。", "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AppEnd()
            Exit Sub
        End If

        '処理系ファイル読込
        If GetStockItemInOutUnit() = False Then
            ' GetStockItemInOutUnit has already reported the missing or unreadable file.
            AppEnd()
            Exit Sub
        End If

        '本処理
        Application.Run(MainForm)
    End If
End Sub

'--------------------------------------------------------------
'在庫、商品、入出庫、単位ファイルを読み込む
'--------------------------------------------------------------
Public Function GetStockItemInOutUnit() As Boolean

    '在庫ファイル読込
    If Not System.IO.File.Exists(Application.StartupPath & "\" & SystemInfo.StockFilePath) Then
        ' The existence check comes first so that a missing file is reported here by name.
        MessageBox.Show(SystemInfo.StockFilePath & "が存在しません。")
        Return False
    End If
    ' The path is the startup folder plus the bare constant name, with no extension added. A file
    ' that CsvInTable cannot read (it shows why and gives Nothing) stops loading too.
    Mdl_dblStock = CsvInTable(Application.StartupPath & "\" & SystemInfo.StockFilePath)
    If Mdl_dblStock Is Nothing Then Return False

    '商品ファイル読込
    If Not System.IO.File.Exists(Application.StartupPath & "\" & SystemInfo.ItemFilePath) Then
        MessageBox.Show(SystemInfo.ItemFilePath & "が存在しません。")
        Return False
    End If
    Mdl_dblItem = CsvInTable(Application.StartupPath & "\" & SystemInfo.ItemFilePath)
    If Mdl_dblItem Is Nothing Then Return False

    '入出庫ファイル読込
    If Not System.IO.File.Exists(Application.StartupPath & "\" & SystemInfo.InOutFilePath) Then
        MessageBox.Show(SystemInfo.InOutFilePath & "が存在しません。")
        Return False
    End If
    Mdl_dblInOut = CsvInTable(Application.StartupPath & "\" & SystemInfo.InOutFilePath)
    If Mdl_dblInOut Is Nothing Then Return False

    '単位ファイル読込
    If Not System.IO.File.Exists(Application.StartupPath & "\" & SystemInfo.UnitFilePath) Then
        MessageBox.Show(SystemInfo.UnitFilePath & "が存在しません。")
        Return False
    End If
    Mdl_dblUnit = CsvInTable(Application.StartupPath & "\" & SystemInfo.UnitFilePath)
    If Mdl_dblUnit Is Nothing Then Return False

    ' This line is reached only when all four files exist and load. A failure at any step returns
    ' False at once, so tables loaded before it stay assigned and later ones are not touched.
    Return True

End Function

'--------------------------------------------------------------
'システム終了
'--------------------------------------------------------------
Public Sub AppEnd()

    ' Application.Exit asks the message loops to stop and closes open forms, but it does not
    ' return from the caller, so Main follows it with Exit Sub or an Else branch.
    Application.Exit()
End Sub

'--------------------------------------------------------------
'Readme表示
'--------------------------------------------------------------
Public Sub ReadmeEvent()

    ' The readme is opened by path alone; if the file is missing, Process.Start throws and nothing
    ' here catches it.
    Process.Start(Application.StartupPath & "\" & SystemInfo.ReadmeFilePath)
    
End Sub

'--------------------------------------------------------------
'Version表示
'--------------------------------------------------------------
Public Sub VersionEvent()

    ' Show is modeless, so the version window stays open beside the main form, and EndEvent later
    ' checks it through VersionForm.Visible.
    VersionForm.Show()

End Sub

'--------------------------------------------------------------
'終了処理
'--------------------------------------------------------------
Public Sub EndEvent()
    ' The version window is disposed only while it is visible; a hidden instance is left alone.
    If VersionForm.Visible = True Then
        VersionForm.DisposeForm()
    End If

    AppEnd()
End Sub

''' <summary>
''' Like 検索の文字を、打たれたとおりに一致させる形にする
''' </summary>
''' <param name="strText">検索文字</param>
''' <returns>ワイルドカードと角かっこを角かっこで囲み、引用符を二重にした文字</returns>
Public Function LikeText(ByVal strText As String) As String
    ' Wraps each [, ], * and % in brackets so that DataTable Like patterns match them literally,
    ' then doubles single quotes so the text can sit inside a quoted literal. For example, 50%'s
    ' becomes 50[%]''s and a[b becomes a[[]b.
    Return System.Text.RegularExpressions.Regex.Replace(strText, "[\[\]*%]", "[$0]").Replace("'", "''")
End Function

''' <summary>
''' テーブルの中から条件指定で検索(同じ構造のテーブルを生成)
''' </summary>
''' <param name="dtbTable">検索するテーブル</param>
''' <param name="strCondtion">検索式</param>
''' <returns>DataTable型</returns>
Public Function SearchTable(ByVal dtbTable As DataTable, _
                            ByVal strCondtion As String) As DataTable

    Dim dtbFindTable As DataTable
    Dim myDR As DataRow()
    Dim iRow As Integer = 0
    Dim iCol As Integer = 0

    '検索式が空の場合は元のテーブルを返す
    If strCondtion = String.Empty Then
        ' An empty condition returns the caller's own table object rather than a copy, so changes
        ' to the result also change the source.
        Return dtbTable
    End If

    'Tableの構造をコピー
    dtbFindTable = dtbTable.Clone()

    '条件で検索
    myDR = dtbTable.Select(strCondtion)

    'もし何かあれば
    If myDR.Length > 0 Then

        '該当する全行
        For iRow = 0 To myDR.Length - 1

            '一行生成
            Dim dtr As DataRow = dtbFindTable.NewRow

            ' Clone gives the same columns in the same order, so copying by index lines each value
            ' up with its column; the new rows belong only to dtbFindTable.
            For iCol = 0 To dtbFindTable.Columns.Count - 1
                dtr(iCol) = myDR(iRow)(iCol)
            Next

            'Rowに生成した行を追加
            dtbFindTable.Rows.Add(dtr)

        Next

    End If

    ' With no matches the result is an empty table with the source's columns, never Nothing. A
    ' malformed condition throws from Select before this point and is not caught here.
    Return dtbFindTable

End Function

'=====================================================================
'ShetとViewのデータをExcelに出力する関数
'-----------------------------------------------------------
'dgvGrid  : XlsOut対象のgridview
'strPath  : XlsOutファイル出力パス
'strSheetName : エクセルシート名
'-----------------------------------------------------------
'返り値：True(成功)   False(失敗)
'=====================================================================
Public Function GridExcelOut(ByVal dgvGrid As DataGridView, _
                            ByVal strPath As String, _
                            ByVal strSheetName As String) As Boolean

    'Excel Constの宣言
    Const xlLine = 1

    ' These late-bound Excel automation objects are held separately so that each one can be
    ' released in the Finally block.
    Dim xlBks, xlBk, xlWss, xlWs, xlApp As Object

    'エクセル操作開始
    xlApp = CreateObject("Excel.Application")

    'Workbooksオブジェクト取得
    xlBks = xlApp.Workbooks

    'ブックを追加
    xlBk = xlBks.Add

    'Worksheetsオブジェクト取得
    xlWss = xlBk.Worksheets

    'シートオブジェクト(アクティブでないシートにも書き込むため)
    xlWs = xlWss.Item(1)

    '初期セット
    Dim intRow As Integer = 1
    Dim intCol As Integer = 1
    ' Counts only visible grid columns, so hidden columns leave no gap: grid columns 0, 1 and 2
    ' with column 1 hidden go to sheet columns 1 and 2.
    Dim intXlsCol As Integer = 0

    Try
        'EXCELファイルの削除(作成済みのデータがあった場合に書き込めないため)
        If Dir(strPath) <> "" Then
            ' Any existing file at the target path is deleted before SaveAs writes there.
            Kill(strPath)
        End If

        'シート名の設定
        xlWs.Name = strSheetName

        'フォント設定(全体に適用、１列目のみでもよい)
        xlWs.Columns.Font.Name = "ＭＳゴシック"
        xlWs.Columns.Font.Size = 10

        intXlsCol = 0

        'ヘッダー出力
        For intCol = 0 To dgvGrid.ColumnCount - 1

            If dgvGrid.Columns(intCol).Visible Then
                intXlsCol = intXlsCol + 1
                ' Row 1 takes the header text of each visible column, in grid order.
                xlWs.Cells(1, intXlsCol) = dgvGrid.Columns(intCol).HeaderCell.Value
            End If
        Next

        '全行ループ
        For intRow = 0 To dgvGrid.RowCount - 1

            '行をまたぐとき列は最初に戻す
            intXlsCol = 0

            '全列ループ
            For intCol = 0 To dgvGrid.ColumnCount - 1

                '非表示でないとき
                If dgvGrid.Columns(intCol).Visible Then

                    '書き込み文字列
                    intXlsCol = intXlsCol + 1
                    ' Grid row r lands on sheet row r + 2 because row 1 holds the headers, so grid
                    ' row 0 is sheet row 2.
                    xlWs.Cells(intRow + 2, intXlsCol) = dgvGrid.Rows(intRow).Cells(intCol).Value

                    'セルの背景があれば書き込む
                    If dgvGrid.Rows(intRow).Cells(intCol).Style.BackColor <> Color.Empty Then
                        ' Only cells with an explicitly set back color are painted. The address is
                        ' NumToAlpha's result for the sheet column followed by the sheet row
                        ' number, and RGB packs the grid color's red, green and blue parts.
                        xlWs.Range("" & NumToAlpha(intXlsCol) & CStr(intRow + 2) & "").Interior.Color = _
                        RGB(dgvGrid.Rows(intRow).Cells(intCol).Style.BackColor.R, _
                            dgvGrid.Rows(intRow).Cells(intCol).Style.BackColor.G, _
                            dgvGrid.Rows(intRow).Cells(intCol).Style.BackColor.B)
                    End If
                End If
            Next
        Next

        '罫線設定
        xlWs.Range("A1:" & NumToAlpha(intXlsCol) & CStr(dgvGrid.RowCount + 1) & "").Borders.LineStyle = xlLine

        'ヘッダーの背景色
        xlWs.Range("A1:" & NumToAlpha(intXlsCol) & "1").Interior.Color = RGB(192, 255, 255)

        '列幅調整
        xlWs.Columns.AutoFit()

        'エクセルの書き込み
        xlBk.SaveAs(strPath)

        'エクセルアプリの表示をする場合
        xlApp.Visible = True
        
    Catch ex As Exception
        ' Any failure, including one from Kill or SaveAs, is shown and turned into False; the
        ' Finally block still releases the COM references.
        MessageBox.Show(ex.Message, "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
    Finally
        'COMオブジェクトの解放
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlWs)
        ' References are released from the worksheet up to the application object, each child
        ' before its parent.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlWss)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlBk)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlBks)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
    End Try

    ' On success the workbook has been saved and Excel is left visible with it open.
    Return True

End Function
End Module

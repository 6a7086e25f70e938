Imports System.Data.OleDb
Imports System.Windows.Forms

Namespace solleNo
    ''' <summary>
    ''' MS-Access を接続する場合の接続処理用クラス
    ''' </summary>
    Public Class ComAccessReader
        ''' <summary>
        ''' データベース用の情報と状態を格納する構造体
        ''' </summary>
        Private Structure stcDatabaseInfo
            Public cntConnect As OleDbConnection 'OLEDBデータベースの接続情報
            Public cmdCommand As OleDbCommand 'クエリ文字列
            Public rdrDataRd As OleDbDataReader 'データリーダ
            Public strConnectString As String '接続文字列
            Public blnReaderOpen As Boolean 'オープンチェック
            ''' <summary>
            ''' This becomes True once Read returns False and stays True until OpenReader resets it.
            ''' </summary>
            Public blnEOF As Boolean 'データオーヴァー
        End Structure
        Private M_stcDatabaseInfo As stcDatabaseInfo

        ''' <summary>
        ''' データベースを開く
        ''' </summary>
        Private Function OpenDatabase() As Boolean
            ' Errors are shown to the user and turned into False rather than thrown to the caller.
            Try
                '接続を開く
                M_stcDatabaseInfo.cntConnect = New OleDbConnection(M_stcDatabaseInfo.strConnectString)
                M_stcDatabaseInfo.cntConnect.Open()
                M_stcDatabaseInfo.cmdCommand = M_stcDatabaseInfo.cntConnect.CreateCommand()
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Finally

            End Try
        End Function

        ''' <summary>
        ''' データベースを閉じる
        ''' </summary>
        Private Function CloseDataBase() As Boolean
            ' The reader is closed first because the connection is closed next. The flag is left
            ' as it is, and Close clears it itself.
            If M_stcDatabaseInfo.blnReaderOpen Then
                M_stcDatabaseInfo.rdrDataRd.Close()
            End If
            Try
                M_stcDatabaseInfo.cntConnect.Close()
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Finally

            End Try
        End Function

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="strConnect">接続情報文字列</param>
        Public Sub New(ByVal strConnect As String)
            'データベース情報の初期化
            M_stcDatabaseInfo.strConnectString = strConnect
            M_stcDatabaseInfo.blnEOF = False
            M_stcDatabaseInfo.blnReaderOpen = False

            ' A failure is shown in the warning box and then thrown, so no unusable reader is made.
            If OpenDatabase() = False Then
                Throw New InvalidOperationException("データベースを開けませんでした。")
            End If
        End Sub

        ''' <summary>
        ''' データベースをリードオンリーで読み込む
        ''' </summary>
        ''' <param name="strSQL">SQL文</param>
        ''' <returns>実行結果</returns>
        Public Function OpenReader(ByVal strSQL As String) As Boolean
            'すでにオープンされていたら一度閉じる
            If M_stcDatabaseInfo.blnReaderOpen Then
                ' MoveNext reads only while blnEOF is False, so it must be cleared before the new
                ' reader's first MoveNext. It is cleared only on this path, when a reader was
                ' still open.
                M_stcDatabaseInfo.blnEOF = False
                M_stcDatabaseInfo.blnReaderOpen = False
                ' The connection and its single command can serve only one open reader at a time,
                ' so the old reader must be closed before ExecuteReader runs again.
                M_stcDatabaseInfo.rdrDataRd.Close()
            End If
            M_stcDatabaseInfo.cmdCommand.CommandText = strSQL
            M_stcDatabaseInfo.rdrDataRd = M_stcDatabaseInfo.cmdCommand.ExecuteReader()

            'リーダを開いた瞬間は最初のレコードの手前にいるので最初のデータが読めない。
            '最初のレコードが使える状態にするため１つシフト。
            MoveNext()

            ' This is set only after the first MoveNext. An empty result therefore makes EOF
            ' return True straight after OpenReader, with no row to read.
            M_stcDatabaseInfo.blnReaderOpen = True
            Return True
        End Function

        ''' <summary>
        ''' フィールドデータの値を取得。フィールドは列数指定で扱う
        ''' </summary>
        ''' <param name="intFieldNumber">フィールド番号</param>
        ''' <returns>データ</returns>
        Public Function Fields(ByVal intFieldNumber As Integer) As Object
            ' Read by position, so of two columns with the same name each is read by its own index.
            Return M_stcDatabaseInfo.rdrDataRd(intFieldNumber)
        End Function

        ''' <summary>
        ''' フィールドデータの値を取得。フィールドはフィールド名で扱う
        ''' </summary>
        ''' <param name="strFieldName">フィールド名</param>
        ''' <returns>データ</returns>
        Public Function Fields(ByVal strFieldName As String) As Object
            Return M_stcDatabaseInfo.rdrDataRd(strFieldName)
        End Function

        ''' <summary>
        ''' 返されたデータのフィールド数を返す
        ''' </summary>
        ''' <returns>フィールド数</returns>
        Public Function FieldCount() As Integer
            Return M_stcDatabaseInfo.rdrDataRd.FieldCount
        End Function

        ''' <summary>
        ''' 返されたデータの列名を返す
        ''' </summary>
        ''' <param name="intFieldNumber">列番号</param>
        ''' <returns>列名</returns>
        Public Function FieldsName(ByVal intFieldNumber As Integer) As String
            Return M_stcDatabaseInfo.rdrDataRd.GetName(intFieldNumber)
        End Function

        ''' <summary>
        ''' データの終端かを返す
        ''' </summary>
        ''' <returns>True:終端 False:データあり</returns>
        Public Function EOF() As Boolean
            Return M_stcDatabaseInfo.blnEOF
        End Function

        ''' <summary>
        ''' 読み込み位置をひとつずらす
        ''' </summary>
        Public Sub MoveNext()
            ' blnRead starts as False. When the end has already been reached, no Read
            ' happens, a warning box is shown, and blnEOF stays True instead of an exception being
            ' raised.
            Dim blnRead As Boolean
            If M_stcDatabaseInfo.blnEOF Then
                MessageBox.Show("データがありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                blnRead = M_stcDatabaseInfo.rdrDataRd.Read()
            End If

            If blnRead Then
                M_stcDatabaseInfo.blnEOF = False
            Else
                M_stcDatabaseInfo.blnEOF = True
            End If
        End Sub

        ''' <summary>
        ''' リーダとデータベースを閉じる
        ''' </summary>
        Public Sub Close()
            ' The flag is cleared before closing, so a later OpenReader does not close this reader
            ' a second time.
            If M_stcDatabaseInfo.blnReaderOpen Then
                M_stcDatabaseInfo.blnReaderOpen = False
                M_stcDatabaseInfo.rdrDataRd.Close()
            End If

            CloseDataBase()
        End Sub
    End Class

    ''' <summary>
    ''' MS-Access を接続する場合の接続処理用クラス
    ''' </summary>
    Public Class ComAccessWriter
        ''' <summary>
        ''' データ更新用の情報と状態を格納する構造体
        ''' </summary>
        Private Structure stcDatabaseInfo
            Public cntConnect As OleDbConnection 'OLEDBデータベースの接続情報
            Public cmdCommand As OleDbCommand 'データコマンド
            Public adpDataAd As OleDbDataAdapter 'データアダプタ
            Public trnTrans As OleDbTransaction 'トランザクション
            Public strConnectString As String '接続文字列
        End Structure
        Private M_stcDatabaseInfo As stcDatabaseInfo

        ''' <summary>
        ''' データベースを開く
        ''' </summary>
        Private Function OpenDatabase() As Boolean
            ' Errors are shown to the user and turned into False rather than thrown to the caller.
            Try
                '接続を開く
                M_stcDatabaseInfo.cntConnect = New OleDbConnection(M_stcDatabaseInfo.strConnectString)
                M_stcDatabaseInfo.cntConnect.Open()
                M_stcDatabaseInfo.cmdCommand = M_stcDatabaseInfo.cntConnect.CreateCommand()
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Finally

            End Try
        End Function

        ''' <summary>
        ''' データベースを閉じる
        ''' </summary>
        Private Function CloseDataBase() As Boolean
            Try
                M_stcDatabaseInfo.cntConnect.Close()
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Finally

            End Try
        End Function

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="strConnect">接続情報文字列</param>
        Public Sub New(ByVal strConnect As String)
            'データベース情報の初期化
            M_stcDatabaseInfo.strConnectString = strConnect

            ' A failure is shown in the warning box and then thrown, so no unusable writer is made.
            If OpenDatabase() = False Then
                Throw New InvalidOperationException("データベースを開けませんでした。")
            End If
        End Sub

        ''' <summary>
        ''' データベースをリードオンリーでデータテーブルに読み込む
        ''' </summary>
        ''' <param name="strSQL">SQL文</param>
        ''' <returns>実行結果</returns>
        Public Function GetDataTable(ByVal strSQL As String) As DataTable
            'データテーブル定義
            Dim dtTable As New DataTable

            M_stcDatabaseInfo.cmdCommand.CommandText = strSQL

            'データアダプタ設定
            M_stcDatabaseInfo.adpDataAd = New OleDbDataAdapter
            ' The adapter reuses the shared command, so this changes its CommandText just as
            ' ExecuteSQL does.
            M_stcDatabaseInfo.adpDataAd.SelectCommand = M_stcDatabaseInfo.cmdCommand
            M_stcDatabaseInfo.adpDataAd.Fill(dtTable)

            M_stcDatabaseInfo.adpDataAd.Dispose()
            M_stcDatabaseInfo.adpDataAd = Nothing

            Return dtTable.Copy
        End Function

        ''' <summary>
        ''' トランザクションを開始
        ''' </summary>
        Public Sub BeginTrans()
            M_stcDatabaseInfo.trnTrans = M_stcDatabaseInfo.cntConnect.BeginTransaction
            ' OLE DB requires every command on a connection with a pending transaction to carry
            ' that transaction. Because GetDataTable and ExecuteSQL share this one command, both
            ' then run inside it.
            M_stcDatabaseInfo.cmdCommand.Transaction = M_stcDatabaseInfo.trnTrans
        End Sub

        ''' <summary>
        ''' トランザクションをキャンセル
        ''' </summary>
        Public Sub Rollback()
            M_stcDatabaseInfo.trnTrans.Rollback()
        End Sub

        ''' <summary>
        ''' トランザクションをコミット
        ''' </summary>
        Public Sub CommitTrans()
            M_stcDatabaseInfo.trnTrans.Commit()
        End Sub

        ''' <summary>
        ''' SQL文を実行
        ''' </summary>
        ''' <param name="strSQL">SQL文</param>
        Public Sub ExecuteSQL(ByVal strSQL As String)
            M_stcDatabaseInfo.cmdCommand.CommandText = strSQL
            M_stcDatabaseInfo.cmdCommand.ExecuteNonQuery()
        End Sub

        ''' <summary>
        ''' データベースを閉じる
        ''' </summary>
        Public Sub Close()
            CloseDataBase()
        End Sub
    End Class
End Namespace

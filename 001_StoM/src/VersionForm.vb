' Fills the version screen with fixed system name, version, author and homepage text when it
' loads, and makes the homepage text act as a link: a click starts a process named by that text,
' while the mouse handlers show a hand cursor over it and restore the default on leaving. The form
' disposes itself when the AppEndEvent fires.
Option Strict On

''' <summary>
''' バージョン画面
''' </summary>
Public Class VersionForm
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub VersionForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'ユーザー情報
        txtSystemName.Text = "在庫管理ツール「在子」"      'システム名称
        txtVersion.Text = "1.1.0"                          'バージョン
        txtCreate.Text = "サンプル作者"                    '作成者
        txtHomepage.Text = "http://homepage.example/"      'HP
    End Sub

    ''' <summary>
    ''' アプリケーション終了時
    ''' </summary>
    Private Sub VersionForm_AppEndEvent() Handles Me.AppEndEvent
        Me.DisposeForm()
    End Sub

    ''' <summary>
    ''' ホームページ用テキストをクリックしたときに発生します。
    ''' </summary>
    Private Sub txtHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHomepage.Click
        Dim p As New System.Diagnostics.Process()
        ' The text box's current text is the process file name, so the value set in Load decides
        ' what gets launched.
        p.StartInfo.FileName = txtHomepage.Text
        p.Start()
    End Sub

    ''' <summary>
    ''' ホームページ用テキスト上マウスが乗ったときに発生します。
    ''' </summary>
    Private Sub txtHomepage_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHomepage.MouseHover
        System.Windows.Forms.Cursor.Current = Cursors.Hand
    End Sub

    ''' <summary>
    ''' ホームページ用テキスト上マウスカーソルを移動させたときに発生します。
    ''' </summary>
    Private Sub txtHomepage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHomepage.MouseMove
        ' MouseHover fires only after the pointer rests, so the hand is also set on every move.
        System.Windows.Forms.Cursor.Current = Cursors.Hand
    End Sub

    ''' <summary>
    ''' ホームページ用テキストからマウスカーソルが離れたときに発生します。
    ''' </summary>
    Private Sub txtHomepage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHomepage.MouseLeave
        ' Restores the normal cursor once the pointer leaves the text.
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
End Class

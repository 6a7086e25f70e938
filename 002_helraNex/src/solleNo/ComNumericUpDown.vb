' Extends a numeric input control with three behaviours. Pasted clipboard text is dropped unless
' it parses as a number. The background switches between two colours as focus comes and goes. All
' text can be selected when focus arrives. The paste filter and the Validating step share
' CheckDouble, which parses with the invariant culture and any number style, and Validating
' replaces text that fails with 0. Two separate handlers both run on GotFocus: one sets the colour
' and one selects the text.
Imports System.ComponentModel


Namespace solleNo
Public Class ComNumericUpDown
#Region "変数解説"
    '変数　＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    'b_:bool
    'str_:string
    'int_:integer
    'db_:double
    'arr_:Array
    'col_:Collection
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
#End Region

#Region "フォームキャプション"
    'フォームキャプション＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    '　フォーカスカラー  
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

#End Region

#Region "部品カラー"

    ''' <summary>
    ''' Colour shown while the control has focus; the ActiveBackColor setter also paints it at once,
    ''' even when the control is not focused.
    ''' </summary>
    Private M_ActiveBackColor As Color = Color.LightPink
    Private M_BaseBackColor As Color = Color.White
    ''' <summary>
    ''' When True, the GotFocus selecting handler marks the whole text so the next keystroke
    ''' replaces it.
    ''' </summary>
    Private M_TextActiveSelect As Boolean = True
#End Region

#Region "基礎イベント"

    ''' <summary>
    ''' WinMessageを書き換える
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        '貼り付けのメッセージ
        If m.Msg = &H302 Then

            'クリップボードからのデータを取る
            Dim idata As System.Windows.Forms.IDataObject = _
              System.Windows.Forms.Clipboard.GetDataObject()

            '文字列がある時
            If idata.GetDataPresent(System.Windows.Forms.DataFormats.Text) Then

                '数値でない文字列は貼り付けない
                If Not CheckDouble(CStr(idata.GetData(System.Windows.Forms.DataFormats.Text))) Then
                    ' Returning without calling the base WndProc swallows the paste, so the text
                    ' stays as it was; for example, clipboard text "12a" fails CheckDouble and is
                    ' never inserted.
                    Return
                End If
            End If
        End If

        ' Every other message goes on to the base handling, as does a paste of text that parses or
        ' of clipboard data that holds no text.
        MyBase.WndProc(m)

    End Sub


#End Region

#Region "値"

    ''' <summary>
    ''' プロパティ背景色
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ActiveBackColor() As System.Drawing.Color
        Get
            Return M_ActiveBackColor
        End Get

        Set(ByVal value As System.Drawing.Color)
            M_ActiveBackColor = value
            ' The new colour is painted right away, whatever the focus state; the next LostFocus
            ' switches back to BaseBackColor.
            Me.BackColor = ActiveBackColor
        End Set
    End Property

    ''' <summary>
    ''' プロパティ背景色
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BaseBackColor() As System.Drawing.Color
        Get
            Return M_BaseBackColor
        End Get

        Set(ByVal value As System.Drawing.Color)
            M_BaseBackColor = value
            Me.BackColor = BaseBackColor
        End Set
    End Property

    ''' <summary>
    ''' フォーカス時選択するかどうか
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TextActiveSelect() As Boolean
        Get
            Return M_TextActiveSelect
        End Get

        Set(ByVal value As Boolean)
            M_TextActiveSelect = value
        End Set
    End Property
#End Region

#Region "カラー変更"

    ''' <summary>
    ''' 入力中に背景色を変更するメソッド
    ''' </summary>
    ''' <param name="sender">イベント中のオブジェクト名</param>
    ''' <param name="e">CancelEventArgs</param>
    ''' <remarks></remarks>
    Private Sub SocNumericUpDown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                            Handles Me.GotFocus

        ' Runs on GotFocus alongside the selecting handler for the same event.
        Me.BackColor = ActiveBackColor
    End Sub

    ''' <summary>
    ''' 入力から出るとき、背景色を変更するメソッド
    ''' </summary>
    ''' <param name="sender">イベント中のオブジェクト名</param>
    ''' <param name="e">CancelEventArgs</param>
    ''' <remarks></remarks>
    Private Sub SocNumericUpDown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                            Handles Me.LostFocus

        Me.BackColor = BaseBackColor
    End Sub

#End Region

#Region "入力チェック"


    ''' <summary>
    ''' 文字列チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SocNumericUpDown_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating


        'テキストが数字か
        If CheckDouble(Me.Text) = True Then
            ' Text that parses is kept exactly as typed.
            Me.Text = Me.Text
        Else
            ' Anything that fails CheckDouble, including an empty box, becomes "0".
            Me.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' 選択メソッド
    ''' </summary>
    ''' <param name="sender">イベント中のオブジェクト名</param>
    ''' <param name="e">CancelEventArgs</param>
    ''' <remarks></remarks>
    Private Sub SocNumericUpDown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        ' Len gives the full length, so Select(0, length) covers every character; with empty text
        ' it selects nothing.
        If TextActiveSelect = True Then
            'コントロールの文字選択
            Me.Select(0, Len(Me.Text))
        End If


    End Sub

    ''' <summary>
    ''' テキスト内数字チェック
    ''' </summary>
    ''' <param name="strStringBuf">調べるテキスト</param>
    ''' <returns>bool</returns>
    ''' <remarks></remarks>
    Private Function CheckDouble(ByVal strStringBuf As String) As Boolean

        Dim db_val As Double
        ' InvariantInfo fixes "." as the decimal point and "," as the group separator whatever the
        ' user's culture, so "1,234.5" passes and "abc" or an empty string fails.
        If Double.TryParse(strStringBuf, _
               System.Globalization.NumberStyles.Any, _
               System.Globalization.NumberFormatInfo.InvariantInfo, _
               db_val) Then
            Return True
        End If
        Return False

    End Function
#End Region

End Class
End Namespace

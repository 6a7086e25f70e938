' Adds focus-dependent background colours to a text box, plus two validation helpers a form calls
' before reading the text. NumericCheak passes text that IsNumeric accepts and can optionally let
' an empty box pass. InputCheak fails only on an empty box. On failure, either check focuses the
' box, shows the caller's message with a warning icon and returns False, which lets callers check
' fields in order and stop at the first bad one.
Imports System.ComponentModel
Namespace solleNo
Public Class ComTextBox


#Region "変数解説"
    '変数　＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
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
    ''' Colour shown while the box has focus; the setter also applies it immediately, whatever the
    ''' focus state.
    ''' </summary>
    Private M_ActiveBackColor As Color = Color.LightPink
    Private M_BaseBackColor As Color = Color.White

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
            ' Setting the base colour repaints at once, so a box that has focus shows this colour
            ' until focus next leaves and returns.
            Me.BackColor = BaseBackColor
        End Set
    End Property
#End Region

#Region "カラー変更"

    ''' <summary>
    ''' 入力中 
    ''' 背景色を変更します
    ''' </summary>
    ''' <param name="sender">イベント中のオブジェクト名</param>
    ''' <param name="e">CancelEventArgs</param>
    ''' <remarks></remarks>
    Private Sub SocTextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                            Handles Me.GotFocus

        ' GotFocus switches to the active colour; LostFocus below restores the base colour.
        Me.BackColor = ActiveBackColor
    End Sub

    ''' <summary>
    ''' 入力から出る
    ''' 背景色を変更します
    ''' </summary>
    ''' <param name="sender">イベント中のオブジェクト名</param>
    ''' <param name="e">CancelEventArgs</param>
    ''' <remarks></remarks>
    Private Sub SocTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                            Handles Me.LostFocus

        Me.BackColor = BaseBackColor
    End Sub

#End Region

#Region "イベント"
    ''' <summary>
    ''' 数値チェック
    ''' </summary>
    ''' <param name="strMessage">表示するメッセージ</param>
    ''' <param name="blnStringEmptyOK">未記入を許可する</param>
    ''' <remarks></remarks>
    Public Function NumericCheak(ByVal strMessage As String, _
                                 Optional ByVal blnStringEmptyOK As Boolean = False) As Boolean

        ' With blnStringEmptyOK False, an empty box goes on to IsNumeric and fails there.
        If blnStringEmptyOK = True Then
            If Me.Text = String.Empty Then
                Return True
            End If
        End If


        ' The Visual Basic IsNumeric rules decide here, not the invariant parse that
        ' ComNumericUpDown uses.
        If Not IsNumeric(Me.Text) Then

            ' Focusing before the dialog means that after OK the user is already on the box to
            ' correct.
            Me.Focus()

            MessageBox.Show(strMessage, _
                            "警告", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            Return False

        End If

        Return True


    End Function
    ''' <summary>
    ''' 文字確認
    ''' </summary>
    ''' <param name="strMessage"></param>
    ''' <remarks></remarks>
    Public Function InputCheak(ByVal strMessage As String) As Boolean

        ' Only the empty string fails, so a box holding just spaces passes.
        If Me.Text = String.Empty Then

            Me.Focus()
            MessageBox.Show(strMessage, _
                            "警告", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            ' The message is shown before returning, so callers only need to test the result.
            Return False

        End If

        Return True


    End Function


#End Region

End Class
End Namespace

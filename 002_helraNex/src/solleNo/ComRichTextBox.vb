Imports System.ComponentModel
Namespace solleNo
''' <summary>
''' Adds focus-dependent background colours to a rich text box, plus two checks a form can call
''' before it uses the text. NumericCheak accepts text that IsNumeric accepts and can optionally
''' allow an empty box. InputCheak only requires non-empty text. Each failing check moves focus to
''' the box, shows the caller's message in a warning dialog and returns False, so callers can stop
''' at the first bad field.
''' </summary>
Public Class ComRichTextBox


#Region "変数解説"
    '変数　＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    'b_:bool
    'str_:string
    'int_:integer
    'db_:double
    'arr_:Array
    'col_:Collection
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
#End Region

#Region "フォームキャプション"
    'フォームキャプション＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    '　フォーカスカラー  
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

#End Region

#Region "部品カラー"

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
            ' The new active colour is painted at once, even if the box is not focused.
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
    ''' <param name="strMessage"></param>
    ''' <param name="blnStringEmptyOK"></param>
    ''' <remarks></remarks>
    Public Function NumericCheak(ByVal strMessage As String, _
                                 Optional ByVal blnStringEmptyOK As Boolean = False) As Boolean

        ' Only when blnStringEmptyOK is True does an empty box pass; otherwise empty text reaches
        ' IsNumeric, which rejects it.
        If blnStringEmptyOK = True Then
            If Me.Text = String.Empty Then
                Return True
            End If
        End If


        ' This uses the Visual Basic IsNumeric rules, not the invariant parse that
        ' ComNumericUpDown uses.
        If Not IsNumeric(Me.Text) Then

            ' Focus moves before the dialog opens, so once the user clicks OK they are back on the
            ' failing box.
            Me.Focus()

            MessageBox.Show(strMessage, _
                            "警告", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            Return False

        End If

        Return True


    End Function


    Public Function InputCheak(ByVal strMessage As String) As Boolean

        ' Only the empty string fails here; text made of spaces alone passes.
        If Me.Text = String.Empty Then

            Me.Focus()
            MessageBox.Show(strMessage, _
                            "警告", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            ' Returning False lets the caller stop its own processing after the warning.
            Return False

        End If

        Return True


    End Function

#End Region

End Class
End Namespace

' Provides a date text box that changes its background with focus and reformats its text on
' validation. GotFocus paints ActiveBackColor and LostFocus paints BaseBackColor. Each colour
' setter also repaints the box at once, whatever the focus. Validating passes non-empty text and
' DateFormat, which is yyyy/MM/dd by default, to ComAppFunction.FormatDate and writes the result
' back.
Namespace solleNo
Public Class ComDateBox
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    '''  アクティブ色プロパティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private M_ActiveBackColor As Color = Color.LightPink
    Public Property ActiveBackColor() As Color
        Get
            Return M_ActiveBackColor
        End Get
        Set(ByVal value As Color)
            M_ActiveBackColor = value
            ' Setting this while the box has no focus still shows the active colour until the next
            ' focus change.
            Me.BackColor = ActiveBackColor

        End Set
    End Property

    ''' <summary>
    '''  非アクティブ色プロパティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private M_BaseBackColor As Color = Color.White
    Public Property BaseBackColor() As Color
        Get
            Return M_BaseBackColor
        End Get
        Set(ByVal value As Color)
            M_BaseBackColor = value
            Me.BackColor = BaseBackColor

        End Set
    End Property

    ''' <summary>
    '''  入力フォーマットプロパティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private M_DateFormat As String = "yyyy/MM/dd"
    Public Property DateFormat() As String
        Get
            Return M_DateFormat
        End Get
        Set(ByVal value As String)
            M_DateFormat = value

        End Set
    End Property


    ''' <summary>
    ''' フォーカスを得た時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComDateBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        Me.BackColor = ActiveBackColor

    End Sub

    ''' <summary>
    ''' フォーカスを失った時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComDateBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

        Me.BackColor = BaseBackColor

    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComDateBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating

        If Me.Text = "" Then
            ' Empty text stays empty and never reaches the formatter.
            Exit Sub
        End If

        ' Validation is never cancelled here; whatever FormatDate returns replaces the text.
        Me.Text = ComAppFunction.FormatDate(Me.Text, DateFormat)

    End Sub

End Class
End Namespace

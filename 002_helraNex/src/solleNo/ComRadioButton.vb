' Gives a radio button one background while it has focus and another after focus leaves, with both
' colours settable as properties. Both start as the named system colour Control. Until a caller
' sets one of them, gaining or losing focus shows no visible change.
Option Explicit On

Imports System.ComponentModel
Namespace solleNo
Public Class ComRadioButton

#Region "変数作用域"
    '変数　＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    'b_:bool
    'str_:string
    'int_:integer
    'db_:double
    'arr_:Array
    'col_:Collection
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
#End Region

#Region "フォームキャプション"

    '  ＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

#End Region

#Region "部品カラー"

    ''' <summary>
    ''' Color.FromName("Control") resolves to the known system colour used as the usual control
    ''' background.
    ''' </summary>
    Private M_ActiveBackColor As Color = Color.FromName("Control")
    Private M_BaseBackColor As Color = Color.FromName("Control")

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
            ' Setting the active colour repaints the background at once, even when the button does
            ' not have focus.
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
            ' The base colour is likewise applied immediately, so setting both colours in a row
            ' leaves the last one showing.
            Me.BackColor = BaseBackColor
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
    Private Sub ComRadioButton_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                            Handles Me.GotFocus

        ' GotFocus applies the active colour; the LostFocus handler below restores the base
        ' colour.
        Me.BackColor = ActiveBackColor

    End Sub

    ''' <summary>
    ''' 入力から出るとき、背景色を変更するメソッド
    ''' </summary>
    ''' <param name="sender">イベント中のオブジェクト名</param>
    ''' <param name="e">CancelEventArgs</param>
    ''' <remarks></remarks>
    Private Sub ComRadioButton_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                            Handles Me.LostFocus

        Me.BackColor = BaseBackColor

    End Sub
#End Region

End Class
End Namespace

' Check box whose background switches between an active colour while it has focus and a base
' colour after it loses focus, plus a method that flips its check state from code.
Namespace solleNo
Public Class ComCheckBox

    '===変数宣言===================================================================================
    Dim M_ActiveBackColor As Color = Color.FromName("Control")
    Dim M_BaseBackColor As Color = Color.FromName("Control")

    '===メソッド定義==============================================================================
    Public Sub CheckChange()
        ' Toggling is skipped while the control is hidden, so calling CheckChange on an invisible
        ' box leaves Checked unchanged.
        If Me.Visible = True Then
            If Me.Checked = True Then
                Me.Checked = False
            Else
                Me.Checked = True
            End If
        End If
    End Sub

    '===プロパティ宣言=============================================================================
    Public Property ActiveBackColor() As System.Drawing.Color
        Get
            Return M_ActiveBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            M_ActiveBackColor = value
            ' Assigning either colour repaints the background immediately, regardless of focus.
            Me.BackColor = Me.ActiveBackColor
        End Set
    End Property
    Public Property BaseBackColor() As System.Drawing.Color
        Get
            Return M_BaseBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            M_BaseBackColor = value
            Me.BackColor = Me.BaseBackColor
        End Set
    End Property

    '===プロシージャー定義========================================================================
    Private Sub ComCheckBox_Enter(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles Me.GotFocus
        Me.BackColor = Me.ActiveBackColor
    End Sub

    Private Sub ComCheckBox_Leave(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles Me.LostFocus
        Me.BackColor = Me.BaseBackColor
    End Sub

End Class
End Namespace

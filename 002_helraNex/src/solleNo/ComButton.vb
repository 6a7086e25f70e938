' Button that tints its background with one colour while it has focus and another after focus
' leaves. When a flag is on, it also swaps its text, font and fore colour for alternate values
' while the mouse pointer is over it. The Enter and Leave handlers apply the two background
' colours. MouseEnter saves the current appearance into backup fields before applying the
' alternates, and MouseLeave puts the saved values back, so the two mouse handlers work as a pair.
Namespace solleNo
Public Class ComButton

    '===変数宣言===================================================================================
    Dim M_blnMouseLeaveChangeFlag As Boolean = False
    ''' <summary>
    ''' Alternates and backups start from the Text, Font and ForeColor the control has when its
    ''' fields are initialized. The alternates are what MouseEnter shows; the _bk fields are what
    ''' MouseLeave restores.
    ''' </summary>
    Dim M_strMouseLeaveChangeText As String = Me.Text
    Dim M_strMouseLeaveChangeText_bk As String = Me.Text
    Dim M_fotMouseLeaveChangeFont As Font = Me.Font
    Dim M_fotMouseLeaveChangeFont_bk As Font = Me.Font
    Dim M_fotMouseLeaveChangeFontColor As Color = Me.ForeColor
    Dim M_fotMouseLeaveChangeFontColor_bk As Color = Me.ForeColor
    ''' <summary>
    ''' Both colours default to the system Control colour, so focus changes show no difference until
    ''' one of them is set.
    ''' </summary>
    Dim M_ActiveBackColor As Color = Color.FromName("Control")
    Dim M_BaseBackColor As Color = Color.FromName("Control")

    '===プロパティ宣言=============================================================================
    Public Property ActiveBackColor() As System.Drawing.Color
        Get
            Return M_ActiveBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            M_ActiveBackColor = value
            ' Setting either colour repaints the background at once, whatever the focus, so the
            ' colour set last shows until the next Enter or Leave.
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
    Public Property MouseLeaveChangeFlag() As Boolean
        Get
            Return M_blnMouseLeaveChangeFlag
        End Get
        Set(ByVal value As Boolean)
            M_blnMouseLeaveChangeFlag = value
        End Set
    End Property
    Public Property MouseLeaveChangeText() As String
        Get
            Return M_strMouseLeaveChangeText
        End Get
        Set(ByVal value As String)
            M_strMouseLeaveChangeText = value
        End Set
    End Property
    Public Property MouseLeaveChangeFont() As Font
        Get
            Return M_fotMouseLeaveChangeFont
        End Get
        Set(ByVal value As Font)
            M_fotMouseLeaveChangeFont = value
        End Set
    End Property
    Public Property MouseLeaveChangeFontColor() As Color
        Get
            Return M_fotMouseLeaveChangeFontColor
        End Get
        Set(ByVal value As Color)
            M_fotMouseLeaveChangeFontColor = value
        End Set
    End Property

    '===プロシージャー定義========================================================================
    Private Sub ComButton_Enter(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles Me.Enter
        Me.BackColor = Me.ActiveBackColor
    End Sub

    Private Sub ComButton_Leave(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles Me.Leave
        Me.BackColor = Me.BaseBackColor
    End Sub

    Private Sub ComButton_MouseEnter(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        If M_blnMouseLeaveChangeFlag = True Then
            ' The backups are refreshed only here, so MouseLeave restores what the last MouseEnter
            ' saved. If the flag is turned on while the pointer is already over the button, the
            ' next MouseLeave restores the field-initialization values or those from an earlier
            ' hover.
            M_strMouseLeaveChangeText_bk = Me.Text
            M_fotMouseLeaveChangeFont_bk = Me.Font
            M_fotMouseLeaveChangeFontColor_bk = Me.ForeColor

            Me.Text = M_strMouseLeaveChangeText
            Me.Font = M_fotMouseLeaveChangeFont
            Me.ForeColor = M_fotMouseLeaveChangeFontColor
        End If
    End Sub

    Private Sub ComButton_MouseLeave(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        If M_blnMouseLeaveChangeFlag = True Then
            Me.Text = M_strMouseLeaveChangeText_bk
            Me.Font = M_fotMouseLeaveChangeFont_bk
            Me.ForeColor = M_fotMouseLeaveChangeFontColor_bk
        End If
    End Sub

End Class
End Namespace

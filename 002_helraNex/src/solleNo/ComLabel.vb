' Extends a label with two optional behaviours: a gradient fill with a border and self-drawn text,
' and a swap of text, font and colour while the mouse is over it. The Paint handler acts only when
' GradationFlag is set; it then fills, outlines and draws the text using ForeColor, Font,
' TextAlign and UseMnemonic. MouseEnter saves the current text, font and colour into the _bk
' fields and applies the hover values, and MouseLeave writes the saved ones back, so the two
' handlers work as a pair. Both act only while MouseLeaveChangeFlag is set.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace solleNo
Public Class ComLabel
    Inherits System.Windows.Forms.Label

    ''' <summary>
    ''' MOUSE_LEAVE時の処理フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private M_blnMouseLeaveChangeFlag As Boolean = False
    ''' <summary>
    ''' MOUSE_LEAVE時の項目名
    ''' </summary>
    ''' <remarks></remarks>
    Private M_strMouseLeaveChangeText As String = Text
    ''' <summary>
    ''' Field initialisers run when the label is built, before a form assigns Text or Font, so these
    ''' start from the label's initial values. The _bk copies are overwritten on each MouseEnter,
    ''' and the hover text stays the initial text until MouseLeaveChangeText is set.
    ''' </summary>
    Private M_strMouseLeaveChangeText_bk As String = Text

    ''' <summary>
    ''' MOUSE_LEAVE時の項目フォント
    ''' </summary>
    ''' <remarks></remarks>
    Private M_fotMouseLeaveChangeFont As Font = Me.Font
    Private M_fotMouseLeaveChangeFont_bk As Font = Me.Font

    ''' <summary>
    ''' MOUSE_LEAVE時の項目フォント色
    ''' </summary>
    ''' <remarks></remarks>
    Private M_fotMouseLeaveChangeFontColor As Color = Me.ForeColor
    Private M_fotMouseLeaveChangeFontColor_bk As Color = Me.ForeColor

    ''' <summary>
    ''' While this is False the Paint handler adds nothing, and the label draws as a plain Label.
    ''' </summary>
    Private M_blnGradationFlag As Boolean = False
    ''' <summary>
    '''グラデーション有無を取得または設定します。
    ''' </summary>
    Public Property GradationFlag() As Boolean
        Get

            Return M_blnGradationFlag

        End Get
        Set(ByVal Value As Boolean)

            ' None of the gradient setters repaints, so a new value shows at the next paint.
            M_blnGradationFlag = Value

        End Set
    End Property


    Private M_colGradationColor1 As Color = SystemColors.ControlLight
    ''' <summary>
    '''開始時の色を取得または設定します。
    ''' </summary>
    Public Property GradationColor1() As Color
        Get

            Return M_colGradationColor1

        End Get
        Set(ByVal Value As Color)

            M_colGradationColor1 = Value

        End Set
    End Property


    Private M_colGradationColor2 As Color = SystemColors.ControlDark
    ''' <summary>
    '''終了時の色を取得または設定します。
    ''' </summary>
    Public Property GradationColor2() As Color
        Get

            Return M_colGradationColor2

        End Get
        Set(ByVal Value As Color)

            M_colGradationColor2 = Value

        End Set
    End Property


    Private M_colGradationBorderColor As Color = SystemColors.ControlDarkDark
    ''' <summary>
    ''' 枠の色を取得または設定します。
    ''' </summary>
    Public Property GradationBorderColor() As Color
        Get

            Return M_colGradationBorderColor

        End Get
        Set(ByVal Value As Color)

            M_colGradationBorderColor = Value

        End Set
    End Property


    ''' <summary>
    ''' Vertical runs from GradationColor1 at the top to GradationColor2 at the bottom.
    ''' </summary>
    Private M_gdmGradationDirection As LinearGradientMode = LinearGradientMode.Vertical
    ''' <summary>
    ''' グラデーションの方向を取得または設定します。
    ''' </summary>
    Public Property GradationDirection() As LinearGradientMode
        Get

            Return M_gdmGradationDirection

        End Get
        Set(ByVal Value As LinearGradientMode)

            M_gdmGradationDirection = Value

        End Set

    End Property

    ''' <summary>
    '''  MOUSE_LEAVE時の許可プロパティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MouseLeaveChangeFlag() As Boolean
        Get
            Return M_blnMouseLeaveChangeFlag
        End Get
        Set(ByVal value As Boolean)
            ' Turning this off while the pointer is over the label leaves the hover values shown,
            ' because MouseLeave then skips the restore.
            M_blnMouseLeaveChangeFlag = value

        End Set
    End Property

    ''' <summary>
    '''  MOUSE_LEAVE時の項目名プロパティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MouseLeaveChangeText() As String
        Get
            Return M_strMouseLeaveChangeText
        End Get
        Set(ByVal value As String)
            M_strMouseLeaveChangeText = value

        End Set
    End Property

    ''' <summary>
    '''  MOUSE_LEAVE時の項目フォントプロパティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MouseLeaveChangeFont() As System.Drawing.Font
        Get
            Return M_fotMouseLeaveChangeFont
        End Get
        Set(ByVal value As System.Drawing.Font)
            M_fotMouseLeaveChangeFont = value

        End Set
    End Property

    ''' <summary>
    '''  MOUSE_LEAVE時の項目フォント色プロパティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MouseLeaveChangeFontColor() As Color
        Get
            Return M_fotMouseLeaveChangeFontColor
        End Get
        Set(ByVal value As Color)
            M_fotMouseLeaveChangeFontColor = value

        End Set
    End Property


    ''' <summary>
    ''' ラベルを描画します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComLabel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint

        If M_blnGradationFlag Then
            ' グラデーションする場合

            If Me.DesignMode Then
                ' In the designer no gradient is drawn; the label only takes the start colour as
                ' its background.
                Me.BackColor = M_colGradationColor1
                Return
            End If

            ' One pixel is taken off each side so the border drawn below stays inside the control:
            ' a 100 x 20 label gives a 99 x 19 box. The brush spans the whole label, as
            ' LinearGradientBrush rejects the zero-size box of a label one pixel wide or high.
            Dim r As RectangleF = New RectangleF(0, 0, Me.Width - 1, Me.Height - 1)

            Dim b As LinearGradientBrush = New LinearGradientBrush(Me.ClientRectangle, M_colGradationColor1, M_colGradationColor2, _
             M_gdmGradationDirection)

            e.Graphics.FillRectangle(b, r)
            Dim p As Pen = New Pen(M_colGradationBorderColor)
            ' Rectangle.Ceiling of the 99 x 19 box is the same box, and DrawRectangle covers width
            ' + 1 pixels, so the outline lies on the label's outermost pixels, 0 to 99 across.
            e.Graphics.DrawRectangle(p, Rectangle.Ceiling(r))
            b.Dispose()
            p.Dispose()

            'テキストを描画するときに使うブラシを作成
            Dim sb As SolidBrush = New SolidBrush(Me.ForeColor)
            'StringFormatを作成
            Dim sf As StringFormat = New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.DisplayFormatControl)

            ' TextAlign is split in two: its left, centre or right part sets Alignment and its
            ' top, middle or bottom part sets LineAlignment, so MiddleRight gives Far and Center.
            Select Case Me.TextAlign
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                    '近くによせる
                    sf.Alignment = StringAlignment.Near
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    '中央に表示する
                    sf.Alignment = StringAlignment.Center
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    '遠くによせる
                    sf.Alignment = StringAlignment.Far
            End Select

            Select Case Me.TextAlign
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                    '上によせる
                    sf.LineAlignment = StringAlignment.Near
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    '真ん中に表示
                    sf.LineAlignment = StringAlignment.Center
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    '下によせる
                    sf.LineAlignment = StringAlignment.Far
            End Select

            ' With UseMnemonic, "&Save" is drawn as Save with the S underlined; without it, the
            ' ampersand is drawn as written.
            If Me.UseMnemonic Then
                'アンパサンド文字は下線付き文字として表示する
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
            Else
                'アンパサンド文字は文字列として表示する
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None
            End If
            '文字列を描画
            e.Graphics.DrawString(Me.Text, Me.Font, sb, r, sf)

            'リソースを解放する
            sb.Dispose()
            sf.Dispose()


        End If

    End Sub

    ''' <summary>
    ''' MOUSE_ENTER時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter

        ' The current values must be saved before they are overwritten, or MouseLeave would have
        ' only the hover values to restore.
        If Me.M_blnMouseLeaveChangeFlag Then

            Me.M_strMouseLeaveChangeText_bk = Me.Text
            Me.M_fotMouseLeaveChangeFont_bk = Me.Font
            Me.M_fotMouseLeaveChangeFontColor_bk = Me.ForeColor

            Me.Text = Me.M_strMouseLeaveChangeText
            Me.Font = Me.M_fotMouseLeaveChangeFont
            Me.ForeColor = Me.M_fotMouseLeaveChangeFontColor


        End If

    End Sub

    ''' <summary>
    ''' MOUSE_LEAVE時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComLabel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave

        If Me.M_blnMouseLeaveChangeFlag Then

            ' This restores whatever MouseEnter saved last; before any MouseEnter the _bk fields
            ' hold the values from construction.
            Me.Text = Me.M_strMouseLeaveChangeText_bk
            Me.Font = Me.M_fotMouseLeaveChangeFont_bk
            Me.ForeColor = Me.M_fotMouseLeaveChangeFontColor_bk

        End If

    End Sub

End Class

End Namespace

Imports System.Drawing.Drawing2D


Namespace solleNo
''' <summary>
''' Panel that, with GradationFlag on, paints a linear gradient from GradationColor1 to
''' GradationColor2 in GradationDirection and outlines it in GradationBorderColor.
''' </summary>
Public Class ComPanel


#Region "部品データ変数"

    Private M_blnGradationFlag As Boolean = False
    Private M_colGradationColor1 As Color = SystemColors.ControlLight
    Private M_colGradationColor2 As Color = SystemColors.ControlDark
    Private M_colGradationBorderColor As Color = SystemColors.ControlDarkDark
    Private M_gdmGradationDirection As System.Drawing.Drawing2D.LinearGradientMode = LinearGradientMode.Vertical

#End Region

#Region "部品内プロパティ"

    ''' <summary>
    ''' グラデーションを使うかどうかをBoolで返します.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GradationFlag() As Boolean
        Get
            Return M_blnGradationFlag
        End Get
        Set(ByVal value As Boolean)
            ' None of the gradient setters repaint the panel; a new value shows at the next Paint.
            M_blnGradationFlag = value
        End Set
    End Property

    ''' <summary>
    ''' グラデーションの色（１）です.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GradationColor1() As Color
        Get
            Return M_colGradationColor1
        End Get
        Set(ByVal value As Color)
            M_colGradationColor1 = value
        End Set
    End Property

    ''' <summary>
    ''' グラデーションの色（２）です.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GradationColor2() As Color
        Get
            Return M_colGradationColor2
        End Get
        Set(ByVal value As Color)
            M_colGradationColor2 = value
        End Set
    End Property

    ''' <summary>
    ''' グラデーションの境界色です.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GradationBorderColor() As Color
        Get
            Return M_colGradationBorderColor
        End Get
        Set(ByVal value As Color)
            M_colGradationBorderColor = value
        End Set
    End Property

    ''' <summary>
    ''' グラデーションの方向をあらわす列挙です.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GradationDirection() As Drawing2D.LinearGradientMode
        Get
            Return M_gdmGradationDirection
        End Get
        Set(ByVal value As System.Drawing.Drawing2D.LinearGradientMode)
            M_gdmGradationDirection = value
        End Set
    End Property

#End Region

#Region "部品内メソッド"
    ''' <summary>
    ''' Paintイベント発生時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        '初期値がcolorFalseの時何もしない
        If M_blnGradationFlag = False Then
            ' With the flag off only the base Panel painting is done, using BackColor.
            Return
        End If

        'デザイナー上では色で表現.
        If Me.DesignMode = True Then
            ' In the designer no gradient is drawn; BackColor is set to the first colour instead,
            ' and that assignment stays on the panel.
            Me.BackColor = M_colGradationColor1
            Return
        End If

        'Brushオブジェクトを作成.
        Dim FillBrush As LinearGradientBrush
        ' Width and height less one keep the outline inside the panel: a 100 by 50 panel gives a
        ' 99 by 49 rectangle whose border ends on pixels 99 and 49. The brush spans the whole
        ' panel, so a panel one pixel wide or high still gets one.
        Dim rectfPanel As RectangleF

        'Panelの表示領域矩形を求める.
        rectfPanel = New RectangleF(0, 0, _
                        (Me.Width - 1), (Me.Height - 1))

        'Brushオブジェクトを作成有効色表現
        FillBrush = New LinearGradientBrush( _
                        Me.ClientRectangle, _
                        M_colGradationColor1, _
                        M_colGradationColor2, _
                        M_gdmGradationDirection)

        '作成したBrushオブジェクトで描画(内部処理)
        e.Graphics.FillRectangle(FillBrush, _
                        rectfPanel)

        '作成したBrushオブジェクトで描画(外周枠描画)
        Dim BorderPen As New Pen(M_colGradationBorderColor)
        e.Graphics.DrawRectangle(BorderPen, _
                        System.Drawing.Rectangle.Ceiling(rectfPanel))

        '終了処理解放
        FillBrush.Dispose()
        BorderPen.Dispose()

    End Sub


#End Region

End Class
End Namespace

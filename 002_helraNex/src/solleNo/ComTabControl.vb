' Owner-draws each tab header. The header is filled with its page's back colour, and the page's
' text is centred in the page's font and fore colour. The same back colour then paints a strip
' from the control's left border to the page's left edge. In Windows Forms, DrawItem is raised
' only when the tab control's DrawMode is owner-drawn.
Option Explicit On


Namespace solleNo
Public Class ComTabControl


#Region "変数解説"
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
    'フォームキャプション＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    '　フォーカスカラー  
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

#End Region

#Region "部品カラー"
#End Region

#Region "基礎イベント"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

#Region "ドロー"

    Private Sub ComTabControl_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem
        ' e.Index picks the page whose header is being drawn, so each tab takes the back colour of
        ' its own page.
        Dim b As SolidBrush = New _
    SolidBrush(TabPages(e.Index).BackColor)
        e.Graphics.FillRectangle(b, e.Bounds)

        Dim bbct As SolidBrush = New _
            SolidBrush(TabPages(e.Index).ForeColor)
        Dim sf As StringFormat = New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        Dim rec2 As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        e.Graphics.DrawString(TabPages(e.Index).Text, TabPages(e.Index).Font, bbct, rec2, sf)

        ' The strip runs from the 3D border width to the page's left edge, at the page's top and
        ' height; for example, a border of 2 and a page Left of 4 give a strip 2 pixels wide
        ' starting at x = 2.
        Dim rec As Rectangle = New Rectangle( _
        SystemInformation.Border3DSize.Width, _
        TabPages(e.Index).Top, _
        TabPages(e.Index).Left - SystemInformation.Border3DSize.Width, _
        TabPages(e.Index).Height)

        Dim pat As Graphics
        ' This Graphics belongs to the whole control rather than to e.Graphics, so the strip can
        ' be painted outside the header bounds.
        pat = CreateGraphics()
        pat.FillRectangle(b, rec)

        ' The brushes, format and graphics are created on every draw and released here.
        b.Dispose()
        bbct.Dispose()
        sf.Dispose()
        pat.Dispose()
    End Sub

#End Region

End Class
End Namespace

' Prints a string as plain text across as many pages as it needs. Each PrintPage call draws a page
' number line and a blank line in SysFont, then fills the margin area with lines of ValueString in
' ValueFont. A line breaks at a line feed or wherever the next character would pass the margin
' width. M_intPage and M_dblCurrentChar carry the page count and the read position between
' PrintPage calls, and both reset to 0 when the text runs out, so the same document can be printed
' again.
Imports System.Drawing.Printing
Namespace solleNo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class ComTextDocument
    Inherits System.Drawing.Printing.PrintDocument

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
    'フォームキャプション＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    '　フォーカスカラー  
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

#End Region

#Region "部品カラー"

#End Region

#Region "基礎イベント"

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    '''　指定した文字列変数
    ''' </summary>
    ''' <remarks></remarks>
    Private M_strValue As String = String.Empty
    ''' <summary>
    ''' 表示するフォント
    ''' </summary>
    ''' <remarks></remarks>
    Private M_fotValueFont As New Font("ＭＳゴシック", 9)
    ''' <summary>
    ''' Font for the page number and blank header lines, separate from the font used for the body
    ''' text.
    ''' </summary>
    Private M_fotSysFont As New Font("ＭＳゴシック", 9)
    Private M_intPage As Integer = 0
    ''' <summary>
    ''' Index of the next character to print, kept across pages; 0 means a print run is just
    ''' starting.
    ''' </summary>
    Private M_dblCurrentChar As Double = 0

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

    ''' <summary>
    ''' 文字貼り付け
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComTextDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Me.PrintPage


        'ページの外枠を求める
        Dim intLeft As Integer = e.MarginBounds.Left
        Dim intTop As Integer = e.MarginBounds.Top
        Dim intBottom As Integer = e.MarginBounds.Bottom

        'ラインの縦の大きさを求める
        Dim intLineHeight As Integer = M_fotValueFont.Height

        ' This is the length before line-ending normalisation; on the first page it is recomputed
        ' after the replacements below.
        Dim dblTotalChar As Double = M_strValue.Length()

        ' Running y position, moved down one font height after each line drawn.
        Dim intCallTop As Single = intTop

        Dim strLine As String

        'ページの先頭
        M_intPage = M_intPage + 1
        ' The page number counts up once per PrintPage call within a run.
        e.Graphics.DrawString("Page : " & M_intPage & "", M_fotSysFont, Brushes.Black, intLeft, intCallTop)
        intCallTop += M_fotSysFont.Height

        ' Drawing an empty string only reserves a blank row under the page number.
        e.Graphics.DrawString(String.Empty, M_fotSysFont, Brushes.Black, intLeft, intCallTop)
        intCallTop += M_fotSysFont.Height


        '印刷開始文字を先頭にする
        If M_dblCurrentChar = 0 Then
            ''改行コードをVB用に置換
            M_strValue = M_strValue.Replace(vbCrLf, vbLf)

            'Enter単独でも
            'Macだけ?
            M_strValue = M_strValue.Replace(vbCr, vbLf)

            '置換後の文字数
            dblTotalChar = M_strValue.Length()
        End If

        'Do Whileの条件が満たされている限り繰り返し処理をする
        '印刷可能な限り印刷する 

        Do While (intBottom >= (intCallTop + intLineHeight)) AndAlso M_dblCurrentChar < dblTotalChar

            ' Each pass builds one printed line; for example, with a margin width of 400,
            ' characters are added until the measured width would pass 400.
            strLine = String.Empty


            Do
                '文字列の終わりか改行に達したら改行文字を読み飛ばして行を終える
                If M_dblCurrentChar >= M_strValue.Length OrElse _
                   M_strValue(CType(M_dblCurrentChar, Integer)) = vbLf Then
                    ' The line feed is consumed here, so the next line starts after it, and an
                    ' empty source line prints as a blank row.
                    M_dblCurrentChar = M_dblCurrentChar + 1
                    Exit Do
                End If

                'ASCIIと2バイト文字と制御文字を分離して考える？
                'A・1バイト文字を１文字だけ追加（全角と半角を考慮する）
                strLine += M_strValue(CType(M_dblCurrentChar, Integer))

                'B・文字列の幅が印刷幅を越えていないか
                '印刷幅を越えている場合
                If e.Graphics.MeasureString(strLine, M_fotValueFont).Width > e.MarginBounds.Width Then
                    '1文字戻して、改行処理を終了
                    strLine = strLine.Substring(0, strLine.Length - 1)
                    ' The overflowing character is not consumed, so it starts the next line.
                    Exit Do
                End If
                M_dblCurrentChar = M_dblCurrentChar + 1
            Loop

            ''Loopの内部処理を行い、抜けた直後に改行処理を行う
            e.Graphics.DrawString(strLine, M_fotValueFont, Brushes.Black, intLeft, intCallTop)
            ' The outer loop stops when another line would pass intBottom; for example, with top
            ' 100, bottom 1000 and both fonts 15 high, text starts at 130 and 58 lines fit, the
            ' last one at 985.
            intCallTop += intLineHeight

            'IFを抜けた後１行印刷したので次印刷可能かの処理
        Loop

        ' Once every character is used, the run ends and the page count and position reset;
        ' otherwise the print system calls PrintPage again for another page.
        If M_dblCurrentChar >= dblTotalChar Then
            e.HasMorePages = False
            M_intPage = 0
            M_dblCurrentChar = 0
        Else
            e.HasMorePages = True
        End If


    End Sub
#Region "値"

    ''' <summary>
    ''' 表示するフォントのプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ValueFont() As Font
        Get
            Return M_fotValueFont
        End Get
        Set(ByVal value As Font)
            ' The line height is read from this font at the start of each page, so a font changed
            ' during a run applies from the next page.
            M_fotValueFont = value
        End Set
    End Property

    Public Property SysFont() As Font
        Get
            Return M_fotSysFont
        End Get
        Set(ByVal value As Font)
            M_fotSysFont = value
        End Set
    End Property

    ''' <summary>
    ''' プロパティ
    ''' 指定した文字列
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ValueString() As String
        Get
            Return M_strValue
        End Get
        Set(ByVal value As String)
            ' Setting the text does not reset the read position, which returns to 0 only when a
            ' run finishes.
            M_strValue = value
        End Set
    End Property

#End Region

End Class
End Namespace

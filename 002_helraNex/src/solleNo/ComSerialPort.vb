Option Explicit On

Namespace solleNo
''' <summary>
''' SerialPort with SendRead, a blocking send-and-wait-for-reply call that keeps the UI responsive
''' with DoEvents while it waits.
''' </summary>
Public Class ComSerialPort
    Inherits System.IO.Ports.SerialPort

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

    ' フォームキャプション＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    ' 　フォーカスカラー  
    ' ＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

#End Region

#Region "部品カラー"

#End Region

#Region "基礎イベント"
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Empty by default, so SendRead appends nothing to the data unless WriteReturnCode is set.
    ''' </summary>
    Private M_strWriteReturnCode As String = String.Empty

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Windows フォーム デザイナ サポートに必要です。
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If


    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region


#Region "値"

    ''' <summary>
    '''　ｼﾘｱﾙ通信
    ''' </summary>
    ''' <param name="strSendData">送るデーター</param>
    ''' <param name="intRecieveLen">受け取る</param>
    ''' <returns>受信文字列</returns>
    ''' <remarks></remarks>
    Function SendRead(ByVal strSendData As String, ByVal intRecieveLen As Integer) As String

        'シリアル通信受信文字列バッファ
        Dim strReadBuffer As String = String.Empty

        '制御コード決定
        Me.Write(strSendData & M_strWriteReturnCode)

        '受信完了か？
        Dim swWait As Stopwatch = Stopwatch.StartNew()
        Do
            ' The wait ends when the buffered byte count reaches intRecieveLen plus the NewLine
            ' length, e.g. 8 + 1 = 9 bytes with NewLine "\n", or after ReadTimeout, unless that is
            ' InfiniteTimeout (the default).
            Application.DoEvents()
        Loop While Me.BytesToRead < (intRecieveLen + Me.NewLine.Length) _
            And (Me.ReadTimeout = InfiniteTimeout Or swWait.ElapsedMilliseconds < Me.ReadTimeout)

        ' ReadLine returns the text without NewLine; if the buffered bytes hold no NewLine it
        ' keeps waiting, up to ReadTimeout.
        strReadBuffer = Me.ReadLine()

        Return strReadBuffer

    End Function

    ''' <summary>
    ''' SerialPortの改行キャラクター:"\r"を使用する場合使用
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property WriteReturnCode() As String
        Get
            Return M_strWriteReturnCode
        End Get
        Set(ByVal value As String)
            M_strWriteReturnCode = value
        End Set
    End Property


#End Region


End Class
End Namespace

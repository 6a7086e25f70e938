' Provides a base window that places itself on the primary screen, can paint a two-colour gradient
' background, and announces application end once when it closes. The position comes from
' LocationType, which starts from the XML settings module and is reapplied each time visibility
' changes. Closing raises AppEndEvent only while IsFormClose is still False, and DisposeForm sets
' that flag first, so closing through DisposeForm raises nothing. The default Parameters property
' holds loose string values in a growable array.
Option Strict On
Option Explicit On
Public Class BaseRootForm

#Region "#  変数宣言  #"
    '   汎用性変数
    Private M_strParameters() As String

    '   ステータス変数
    Private M_blnIsFormClose As Boolean = False

    '   設定情報変数
    Private M_locLocationType As solleNo.Location = CType(AppLibrary.Mdl_xmlClass.LocationType, solleNo.Location)
    Private M_blnGradationFlag As Boolean = False
    Private M_colGradationColor1 As Color = System.Drawing.SystemColors.ControlLight
    Private M_colGradationColor2 As Color = System.Drawing.SystemColors.ControlDark
    Private M_gdmGradationDirection As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical
#End Region

#Region "#  イベント宣言  #"
    Public Event AppEndEvent()
#End Region

#Region "#  基本フォーム（ComFormを継承）  #"
    ' フォームロード時のデフォルト設定イベント
    Private Sub ComForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "在庫管理ツール「在子」 Ver.1.1.0"
    End Sub

    ' フォーム表示時のデフォルト設定イベント
    Private Sub ComForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.DesignMode = True Then Exit Sub
        Dim rcScreen As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        ' Example for CenterCenter on a 1920x1080 screen with a 400x300 form: Top = CInt(540 -
        ' 150) = 390 and Left = CInt(960 - 200) = 760. A value outside the nine cases leaves the
        ' position unchanged.
        Select Case M_locLocationType
            Case solleNo.Location.LeftUp
                Me.Top = 0
                Me.Left = 0
            Case solleNo.Location.LeftCenter
                Me.Top = CInt(rcScreen.Height / 2 - Me.Height / 2)
                Me.Left = 0
            Case solleNo.Location.LeftDown
                ' Aligns the bottom edge to the full screen bounds, not the working area.
                Me.Top = rcScreen.Height - Me.Height
                Me.Left = 0
            Case solleNo.Location.CenterUp
                Me.Top = 0
                Me.Left = CInt(rcScreen.Width / 2 - Me.Width / 2)
            Case solleNo.Location.CenterCenter
                Me.Top = CInt(rcScreen.Height / 2 - Me.Height / 2)
                Me.Left = CInt(rcScreen.Width / 2 - Me.Width / 2)
            Case solleNo.Location.CenterDown
                Me.Top = rcScreen.Height - Me.Height
                Me.Left = CInt(rcScreen.Width / 2 - Me.Width / 2)
            Case solleNo.Location.RightUp
                Me.Top = 0
                Me.Left = rcScreen.Width - Me.Width
            Case solleNo.Location.RightCenter
                Me.Top = CInt(rcScreen.Height / 2 - Me.Height / 2)
                Me.Left = rcScreen.Width - Me.Width
            Case solleNo.Location.RightDown
                Me.Top = rcScreen.Height - Me.Height
                Me.Left = rcScreen.Width - Me.Width
        End Select
    End Sub

    ' フォームクロース時のデフォルト設定イベント
    Private Sub BaseRootForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The guard lets AppEndEvent fire at most once; setting the flag before raising stops a
        ' re-entrant close from raising it again.
        If M_blnIsFormClose = False Then
            M_blnIsFormClose = True
            e.Cancel = False
            RaiseEvent AppEndEvent()
        End If
    End Sub

    ' フォーム描画時のデフォルト設定イベント
    Private Sub ComForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        '   グラデーションの場合
        If M_blnGradationFlag = True Then
            If Me.DesignMode = True Then
                '   デザイン時の場合はそのまま背景色として表示すれば見やすい
                Me.BackColor = M_colGradationColor1
                Exit Sub
            End If
            ' The gradient covers the form's outer size minus two pixels each way, and the brush
            ' is created and disposed on every paint.
            Dim rf As RectangleF = New RectangleF(0, 0, Me.Width - 2, Me.Height - 2)
            Dim lg As Drawing2D.LinearGradientBrush
            lg = New Drawing2D.LinearGradientBrush(rf, M_colGradationColor1, M_colGradationColor2, M_gdmGradationDirection)
            e.Graphics.FillRectangle(lg, rf)
            lg.Dispose()
        End If
    End Sub
#End Region

#Region "#  プロパティ  #"
    '定義した配列へのアクセスはこのプロパティを使用
    <System.ComponentModel.Browsable(False)> _
    Default Public Property Parameters(ByVal ArrayNumber As Integer) As String
        Get
            Try
                ' An unallocated array or an out-of-range index falls into the catch and yields an
                ' empty string; slots created by growth but never set return Nothing instead.
                Parameters = M_strParameters(ArrayNumber)
            Catch ex As Exception
                Parameters = ""
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                ' If the array is still Nothing, reading Length throws and the catch allocates a
                ' new one. Example: setting index 3 first gives four slots with 0 to 2 left
                ' Nothing, and a later set at index 5 grows it to six slots while keeping the old
                ' values.
                If M_strParameters.Length <= ArrayNumber Then
                    ReDim Preserve M_strParameters(ArrayNumber)
                End If
            Catch ex As Exception
                ReDim M_strParameters(ArrayNumber)
            End Try
            M_strParameters(ArrayNumber) = Value
        End Set
    End Property

    Public Property LocationType() As solleNo.Location
        Get
            LocationType = M_locLocationType
        End Get
        Set(ByVal Value As solleNo.Location)
            M_locLocationType = Value
        End Set
    End Property


    ''' <summary>
    ''' Setting this True beforehand suppresses AppEndEvent on the next close.
    ''' </summary>
    Public Property IsFormClose() As Boolean
        Get
            IsFormClose = M_blnIsFormClose
        End Get
        Set(ByVal Value As Boolean)
            M_blnIsFormClose = Value
        End Set
    End Property

    Public Property GradationFlag() As Boolean
        Get
            GradationFlag = M_blnGradationFlag
        End Get
        Set(ByVal Value As Boolean)
            M_blnGradationFlag = Value
        End Set
    End Property
    Public Property GradationColor1() As Color
        Get
            GradationColor1 = M_colGradationColor1
        End Get
        Set(ByVal Value As Color)
            M_colGradationColor1 = Value
        End Set
    End Property
    Public Property GradationColor2() As Color
        Get
            GradationColor2 = M_colGradationColor2
        End Get
        Set(ByVal Value As Color)
            M_colGradationColor2 = Value
        End Set
    End Property

    Public Property GradationDirection() As Drawing2D.LinearGradientMode
        Get
            GradationDirection = M_gdmGradationDirection
        End Get
        Set(ByVal Value As Drawing2D.LinearGradientMode)
            M_gdmGradationDirection = Value
        End Set
    End Property


#End Region

#Region "#  メソッド  #"
    ' フォームを閉じる
    Public Sub DisposeForm()
        ' The flag is set before Close so that the closing handler skips AppEndEvent.
        M_blnIsFormClose = True
        Me.Close()
    End Sub
#End Region

End Class

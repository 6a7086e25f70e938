Namespace solleNo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComContextMenu
    Inherits System.Windows.Forms.ContextMenuStrip

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは、コンポーネント デザイナーで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後で追加します。

    End Sub

    'コンポーネントがリソースをクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナーに必要です。
    'コンポーネント デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ComContextMenu
        '
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

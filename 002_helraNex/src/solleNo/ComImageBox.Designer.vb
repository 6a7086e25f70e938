Namespace solleNo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComImageBox
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlPanel = New System.Windows.Forms.Panel
        Me.pcbPictureBox = New System.Windows.Forms.PictureBox
        Me.pnlPanel.SuspendLayout()
        CType(Me.pcbPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlPanel
        '
        Me.pnlPanel.AutoScroll = True
        Me.pnlPanel.Controls.Add(Me.pcbPictureBox)
        Me.pnlPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPanel.Location = New System.Drawing.Point(0, 0)
        Me.pnlPanel.Name = "pnlPanel"
        Me.pnlPanel.Size = New System.Drawing.Size(150, 150)
        Me.pnlPanel.TabIndex = 0
        '
        'pcbPictureBox
        '
        Me.pcbPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.pcbPictureBox.Name = "pcbPictureBox"
        Me.pcbPictureBox.Size = New System.Drawing.Size(100, 100)
        Me.pcbPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pcbPictureBox.TabIndex = 0
        Me.pcbPictureBox.TabStop = False
        '
        'ComImageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlPanel)
        Me.Name = "ComImageBox"
        Me.pnlPanel.ResumeLayout(False)
        Me.pnlPanel.PerformLayout()
        CType(Me.pcbPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPanel As System.Windows.Forms.Panel
    Friend WithEvents pcbPictureBox As System.Windows.Forms.PictureBox

End Class
End Namespace

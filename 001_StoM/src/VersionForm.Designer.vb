<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VersionForm
    Inherits StoM.BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlVersion = New StoM.AppPanel(Me.components)
        Me.txtHomepage = New StoM.AppTextBox(Me.components)
        Me.lblHomepage_Title = New StoM.AppLabel(Me.components)
        Me.txtCreate = New StoM.AppTextBox(Me.components)
        Me.txtVersion = New StoM.AppTextBox(Me.components)
        Me.txtSystemName = New StoM.AppTextBox(Me.components)
        Me.lblCreate_Title = New StoM.AppLabel(Me.components)
        Me.lblVersion_Title = New StoM.AppLabel(Me.components)
        Me.lblSystemName_Title = New StoM.AppLabel(Me.components)
        Me.pnlVersion.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlVersion
        '
        Me.pnlVersion.BackColor = System.Drawing.Color.White
        Me.pnlVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlVersion.Controls.Add(Me.txtHomepage)
        Me.pnlVersion.Controls.Add(Me.lblHomepage_Title)
        Me.pnlVersion.Controls.Add(Me.txtCreate)
        Me.pnlVersion.Controls.Add(Me.txtVersion)
        Me.pnlVersion.Controls.Add(Me.txtSystemName)
        Me.pnlVersion.Controls.Add(Me.lblCreate_Title)
        Me.pnlVersion.Controls.Add(Me.lblVersion_Title)
        Me.pnlVersion.Controls.Add(Me.lblSystemName_Title)
        Me.pnlVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlVersion.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlVersion.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlVersion.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlVersion.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlVersion.GradationFlag = False
        Me.pnlVersion.Location = New System.Drawing.Point(8, 9)
        Me.pnlVersion.Name = "pnlVersion"
        Me.pnlVersion.Size = New System.Drawing.Size(350, 115)
        Me.pnlVersion.TabIndex = 0
        '
        'txtHomepage
        '
        Me.txtHomepage.ActiveBackColor = System.Drawing.Color.White
        Me.txtHomepage.BackColor = System.Drawing.Color.White
        Me.txtHomepage.BaseBackColor = System.Drawing.Color.White
        Me.txtHomepage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHomepage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHomepage.ForeColor = System.Drawing.Color.Blue
        Me.txtHomepage.Location = New System.Drawing.Point(105, 87)
        Me.txtHomepage.Margin = New System.Windows.Forms.Padding(0)
        Me.txtHomepage.Name = "txtHomepage"
        Me.txtHomepage.ReadOnly = True
        Me.txtHomepage.Size = New System.Drawing.Size(240, 13)
        Me.txtHomepage.TabIndex = 13
        Me.txtHomepage.TabStop = False
        Me.txtHomepage.Text = "http://homepage.example/"
        '
        'lblHomepage_Title
        '
        Me.lblHomepage_Title.AutoEllipsis = True
        Me.lblHomepage_Title.AutoSize = True
        Me.lblHomepage_Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHomepage_Title.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblHomepage_Title.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblHomepage_Title.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblHomepage_Title.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHomepage_Title.GradationFlag = False
        Me.lblHomepage_Title.Location = New System.Drawing.Point(9, 87)
        Me.lblHomepage_Title.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHomepage_Title.MouseLeaveChangeFlag = False
        Me.lblHomepage_Title.MouseLeaveChangeFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHomepage_Title.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblHomepage_Title.MouseLeaveChangeText = ""
        Me.lblHomepage_Title.Name = "lblHomepage_Title"
        Me.lblHomepage_Title.Size = New System.Drawing.Size(91, 13)
        Me.lblHomepage_Title.TabIndex = 14
        Me.lblHomepage_Title.Text = "ホームページ"
        '
        'txtCreate
        '
        Me.txtCreate.ActiveBackColor = System.Drawing.Color.White
        Me.txtCreate.BackColor = System.Drawing.Color.White
        Me.txtCreate.BaseBackColor = System.Drawing.Color.White
        Me.txtCreate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCreate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCreate.Location = New System.Drawing.Point(105, 61)
        Me.txtCreate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCreate.Name = "txtCreate"
        Me.txtCreate.ReadOnly = True
        Me.txtCreate.Size = New System.Drawing.Size(240, 13)
        Me.txtCreate.TabIndex = 3
        Me.txtCreate.TabStop = False
        Me.txtCreate.Text = "サンプル作者"
        '
        'txtVersion
        '
        Me.txtVersion.ActiveBackColor = System.Drawing.Color.White
        Me.txtVersion.BackColor = System.Drawing.Color.White
        Me.txtVersion.BaseBackColor = System.Drawing.Color.White
        Me.txtVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtVersion.Location = New System.Drawing.Point(105, 35)
        Me.txtVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.ReadOnly = True
        Me.txtVersion.Size = New System.Drawing.Size(240, 13)
        Me.txtVersion.TabIndex = 2
        Me.txtVersion.TabStop = False
        Me.txtVersion.Text = "1.0.0"
        '
        'txtSystemName
        '
        Me.txtSystemName.ActiveBackColor = System.Drawing.Color.White
        Me.txtSystemName.BackColor = System.Drawing.Color.White
        Me.txtSystemName.BaseBackColor = System.Drawing.Color.White
        Me.txtSystemName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSystemName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSystemName.Location = New System.Drawing.Point(105, 10)
        Me.txtSystemName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSystemName.Name = "txtSystemName"
        Me.txtSystemName.ReadOnly = True
        Me.txtSystemName.Size = New System.Drawing.Size(240, 13)
        Me.txtSystemName.TabIndex = 1
        Me.txtSystemName.TabStop = False
        Me.txtSystemName.Text = "StoM"
        '
        'lblCreate_Title
        '
        Me.lblCreate_Title.AutoEllipsis = True
        Me.lblCreate_Title.AutoSize = True
        Me.lblCreate_Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCreate_Title.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCreate_Title.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblCreate_Title.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblCreate_Title.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblCreate_Title.GradationFlag = False
        Me.lblCreate_Title.Location = New System.Drawing.Point(9, 61)
        Me.lblCreate_Title.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCreate_Title.MouseLeaveChangeFlag = False
        Me.lblCreate_Title.MouseLeaveChangeFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCreate_Title.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblCreate_Title.MouseLeaveChangeText = ""
        Me.lblCreate_Title.Name = "lblCreate_Title"
        Me.lblCreate_Title.Size = New System.Drawing.Size(49, 13)
        Me.lblCreate_Title.TabIndex = 12
        Me.lblCreate_Title.Text = "作成者"
        '
        'lblVersion_Title
        '
        Me.lblVersion_Title.AutoEllipsis = True
        Me.lblVersion_Title.AutoSize = True
        Me.lblVersion_Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVersion_Title.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVersion_Title.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblVersion_Title.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblVersion_Title.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblVersion_Title.GradationFlag = False
        Me.lblVersion_Title.Location = New System.Drawing.Point(9, 35)
        Me.lblVersion_Title.Margin = New System.Windows.Forms.Padding(0)
        Me.lblVersion_Title.MouseLeaveChangeFlag = False
        Me.lblVersion_Title.MouseLeaveChangeFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVersion_Title.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion_Title.MouseLeaveChangeText = ""
        Me.lblVersion_Title.Name = "lblVersion_Title"
        Me.lblVersion_Title.Size = New System.Drawing.Size(77, 13)
        Me.lblVersion_Title.TabIndex = 10
        Me.lblVersion_Title.Text = "バージョン"
        '
        'lblSystemName_Title
        '
        Me.lblSystemName_Title.AutoEllipsis = True
        Me.lblSystemName_Title.AutoSize = True
        Me.lblSystemName_Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSystemName_Title.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblSystemName_Title.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblSystemName_Title.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblSystemName_Title.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblSystemName_Title.GradationFlag = False
        Me.lblSystemName_Title.Location = New System.Drawing.Point(9, 10)
        Me.lblSystemName_Title.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSystemName_Title.MouseLeaveChangeFlag = False
        Me.lblSystemName_Title.MouseLeaveChangeFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSystemName_Title.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemName_Title.MouseLeaveChangeText = ""
        Me.lblSystemName_Title.Name = "lblSystemName_Title"
        Me.lblSystemName_Title.Size = New System.Drawing.Size(35, 13)
        Me.lblSystemName_Title.TabIndex = 8
        Me.lblSystemName_Title.Text = "名前"
        '
        'VersionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 131)
        Me.Controls.Add(Me.pnlVersion)
        Me.Name = "VersionForm"
        Me.Text = "バージョン"
        Me.pnlVersion.ResumeLayout(False)
        Me.pnlVersion.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSystemName_Title As StoM.AppLabel
    Friend WithEvents lblVersion_Title As StoM.AppLabel
    Friend WithEvents lblCreate_Title As StoM.AppLabel
    Friend WithEvents lblHomepage_Title As StoM.AppLabel
    Friend WithEvents pnlVersion As StoM.AppPanel
    Friend WithEvents txtCreate As StoM.AppTextBox
    Friend WithEvents txtVersion As StoM.AppTextBox
    Friend WithEvents txtSystemName As StoM.AppTextBox
    Friend WithEvents txtHomepage As StoM.AppTextBox
End Class

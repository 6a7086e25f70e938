<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetEditForm
    Inherits BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuComMenu = New StoM.AppMenu(Me.components)
        Me.mnuMenu = New StoM.AppMenuItem(Me.components)
        Me.mnuUpdate = New StoM.AppMenuItem(Me.components)
        Me.mnuInOutDelete = New StoM.AppMenuItem(Me.components)
        Me.mnuAllDelete = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine3 = New StoM.AppMenuLine(Me.components)
        Me.mnuMainMenu = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine1 = New StoM.AppMenuLine(Me.components)
        Me.mnuReadme = New StoM.AppMenuItem(Me.components)
        Me.mnuVersion = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine2 = New StoM.AppMenuLine(Me.components)
        Me.mnuEnd = New StoM.AppMenuItem(Me.components)
        Me.lblTitle = New StoM.AppLabel(Me.components)
        Me.pnlEdit = New StoM.AppPanel(Me.components)
        Me.AppPanel2 = New StoM.AppPanel(Me.components)
        Me.AppLabel7 = New StoM.AppLabel(Me.components)
        Me.btnAllDelete = New StoM.AppButton(Me.components)
        Me.pnlInOutDelete = New StoM.AppPanel(Me.components)
        Me.AppLabel9 = New StoM.AppLabel(Me.components)
        Me.AppLabel8 = New StoM.AppLabel(Me.components)
        Me.dtbDeleteDate = New StoM.AppDateBox(Me.components)
        Me.AppLabel6 = New StoM.AppLabel(Me.components)
        Me.btnDelete = New StoM.AppButton(Me.components)
        Me.pnlDefault = New StoM.AppPanel(Me.components)
        Me.AppLabel3 = New StoM.AppLabel(Me.components)
        Me.btnUpdate = New StoM.AppButton(Me.components)
        Me.AppLabel2 = New StoM.AppLabel(Me.components)
        Me.txtInOutFileName = New StoM.AppTextBox(Me.components)
        Me.AppLabel1 = New StoM.AppLabel(Me.components)
        Me.txtItemFileName = New StoM.AppTextBox(Me.components)
        Me.btnSaveFilePathRefer = New StoM.AppButton(Me.components)
        Me.AppLabel5 = New StoM.AppLabel(Me.components)
        Me.AppLabel4 = New StoM.AppLabel(Me.components)
        Me.txtStockFileName = New StoM.AppTextBox(Me.components)
        Me.txtSaveFilePath = New StoM.AppTextBox(Me.components)
        Me.btnBack = New StoM.AppButton(Me.components)
        Me.mnuComMenu.SuspendLayout()
        Me.pnlEdit.SuspendLayout()
        Me.AppPanel2.SuspendLayout()
        Me.pnlInOutDelete.SuspendLayout()
        Me.pnlDefault.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuComMenu
        '
        Me.mnuComMenu.BackColor = System.Drawing.Color.LightGray
        Me.mnuComMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuComMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMenu})
        Me.mnuComMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuComMenu.Name = "mnuComMenu"
        Me.mnuComMenu.Size = New System.Drawing.Size(514, 24)
        Me.mnuComMenu.TabIndex = 1
        Me.mnuComMenu.Text = "AppMenu1"
        '
        'mnuMenu
        '
        Me.mnuMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUpdate, Me.mnuInOutDelete, Me.mnuAllDelete, Me.AppMenuLine3, Me.mnuMainMenu, Me.AppMenuLine1, Me.mnuReadme, Me.mnuVersion, Me.AppMenuLine2, Me.mnuEnd})
        Me.mnuMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(75, 20)
        Me.mnuMenu.Text = "メニュー"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuUpdate.Size = New System.Drawing.Size(249, 22)
        Me.mnuUpdate.Text = "初期値の更新"
        '
        'mnuInOutDelete
        '
        Me.mnuInOutDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuInOutDelete.Name = "mnuInOutDelete"
        Me.mnuInOutDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuInOutDelete.Size = New System.Drawing.Size(249, 22)
        Me.mnuInOutDelete.Text = "入出庫データの削除"
        '
        'mnuAllDelete
        '
        Me.mnuAllDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuAllDelete.Name = "mnuAllDelete"
        Me.mnuAllDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuAllDelete.Size = New System.Drawing.Size(249, 22)
        Me.mnuAllDelete.Text = "全データの削除"
        '
        'AppMenuLine3
        '
        Me.AppMenuLine3.Name = "AppMenuLine3"
        Me.AppMenuLine3.Size = New System.Drawing.Size(246, 6)
        '
        'mnuMainMenu
        '
        Me.mnuMainMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuMainMenu.Name = "mnuMainMenu"
        Me.mnuMainMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuMainMenu.Size = New System.Drawing.Size(249, 22)
        Me.mnuMainMenu.Text = "戻る"
        '
        'AppMenuLine1
        '
        Me.AppMenuLine1.Name = "AppMenuLine1"
        Me.AppMenuLine1.Size = New System.Drawing.Size(246, 6)
        '
        'mnuReadme
        '
        Me.mnuReadme.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuReadme.Name = "mnuReadme"
        Me.mnuReadme.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuReadme.Size = New System.Drawing.Size(249, 22)
        Me.mnuReadme.Text = "ReadMeを開く"
        '
        'mnuVersion
        '
        Me.mnuVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuVersion.Name = "mnuVersion"
        Me.mnuVersion.Size = New System.Drawing.Size(249, 22)
        Me.mnuVersion.Text = "バージョン表示"
        '
        'AppMenuLine2
        '
        Me.AppMenuLine2.Name = "AppMenuLine2"
        Me.AppMenuLine2.Size = New System.Drawing.Size(246, 6)
        '
        'mnuEnd
        '
        Me.mnuEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuEnd.Name = "mnuEnd"
        Me.mnuEnd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.[End]), System.Windows.Forms.Keys)
        Me.mnuEnd.Size = New System.Drawing.Size(249, 22)
        Me.mnuEnd.Text = "終了"
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblTitle.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblTitle.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblTitle.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTitle.GradationFlag = False
        Me.lblTitle.Location = New System.Drawing.Point(6, 33)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitle.MouseLeaveChangeFlag = False
        Me.lblTitle.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblTitle.MouseLeaveChangeText = ""
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(76, 16)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "設定変更"
        '
        'pnlEdit
        '
        Me.pnlEdit.BackColor = System.Drawing.Color.White
        Me.pnlEdit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEdit.Controls.Add(Me.AppPanel2)
        Me.pnlEdit.Controls.Add(Me.pnlInOutDelete)
        Me.pnlEdit.Controls.Add(Me.pnlDefault)
        Me.pnlEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlEdit.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlEdit.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlEdit.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlEdit.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlEdit.GradationFlag = False
        Me.pnlEdit.Location = New System.Drawing.Point(11, 58)
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(490, 305)
        Me.pnlEdit.TabIndex = 0
        '
        'AppPanel2
        '
        Me.AppPanel2.BackColor = System.Drawing.Color.White
        Me.AppPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AppPanel2.Controls.Add(Me.AppLabel7)
        Me.AppPanel2.Controls.Add(Me.btnAllDelete)
        Me.AppPanel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppPanel2.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppPanel2.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppPanel2.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppPanel2.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppPanel2.GradationFlag = False
        Me.AppPanel2.Location = New System.Drawing.Point(259, 174)
        Me.AppPanel2.Name = "AppPanel2"
        Me.AppPanel2.Size = New System.Drawing.Size(220, 120)
        Me.AppPanel2.TabIndex = 2
        '
        'AppLabel7
        '
        Me.AppLabel7.AutoEllipsis = True
        Me.AppLabel7.AutoSize = True
        Me.AppLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel7.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel7.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel7.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel7.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel7.GradationFlag = False
        Me.AppLabel7.Location = New System.Drawing.Point(5, 6)
        Me.AppLabel7.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel7.MouseLeaveChangeFlag = False
        Me.AppLabel7.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel7.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel7.MouseLeaveChangeText = ""
        Me.AppLabel7.Name = "AppLabel7"
        Me.AppLabel7.Size = New System.Drawing.Size(127, 13)
        Me.AppLabel7.TabIndex = 50
        Me.AppLabel7.Text = "全データの初期化"
        '
        'btnAllDelete
        '
        Me.btnAllDelete.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnAllDelete.AutoEllipsis = True
        Me.btnAllDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllDelete.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnAllDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAllDelete.Location = New System.Drawing.Point(88, 78)
        Me.btnAllDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAllDelete.MouseLeaveChangeFlag = False
        Me.btnAllDelete.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAllDelete.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnAllDelete.MouseLeaveChangeText = ""
        Me.btnAllDelete.Name = "btnAllDelete"
        Me.btnAllDelete.Size = New System.Drawing.Size(120, 30)
        Me.btnAllDelete.TabIndex = 0
        Me.btnAllDelete.Text = "初期化"
        Me.btnAllDelete.UseVisualStyleBackColor = True
        '
        'pnlInOutDelete
        '
        Me.pnlInOutDelete.BackColor = System.Drawing.Color.White
        Me.pnlInOutDelete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInOutDelete.Controls.Add(Me.AppLabel9)
        Me.pnlInOutDelete.Controls.Add(Me.AppLabel8)
        Me.pnlInOutDelete.Controls.Add(Me.dtbDeleteDate)
        Me.pnlInOutDelete.Controls.Add(Me.AppLabel6)
        Me.pnlInOutDelete.Controls.Add(Me.btnDelete)
        Me.pnlInOutDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlInOutDelete.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlInOutDelete.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlInOutDelete.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlInOutDelete.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlInOutDelete.GradationFlag = False
        Me.pnlInOutDelete.Location = New System.Drawing.Point(9, 174)
        Me.pnlInOutDelete.Name = "pnlInOutDelete"
        Me.pnlInOutDelete.Size = New System.Drawing.Size(240, 120)
        Me.pnlInOutDelete.TabIndex = 1
        '
        'AppLabel9
        '
        Me.AppLabel9.AutoEllipsis = True
        Me.AppLabel9.AutoSize = True
        Me.AppLabel9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel9.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel9.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel9.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel9.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel9.GradationFlag = False
        Me.AppLabel9.Location = New System.Drawing.Point(6, 56)
        Me.AppLabel9.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel9.MouseLeaveChangeFlag = False
        Me.AppLabel9.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel9.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel9.MouseLeaveChangeText = ""
        Me.AppLabel9.Name = "AppLabel9"
        Me.AppLabel9.Size = New System.Drawing.Size(119, 13)
        Me.AppLabel9.TabIndex = 53
        Me.AppLabel9.Text = "(yyyy/MM/dd形式)"
        '
        'AppLabel8
        '
        Me.AppLabel8.AutoEllipsis = True
        Me.AppLabel8.AutoSize = True
        Me.AppLabel8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel8.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel8.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel8.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel8.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel8.GradationFlag = False
        Me.AppLabel8.Location = New System.Drawing.Point(93, 32)
        Me.AppLabel8.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel8.MouseLeaveChangeFlag = False
        Me.AppLabel8.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel8.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel8.MouseLeaveChangeText = ""
        Me.AppLabel8.Name = "AppLabel8"
        Me.AppLabel8.Size = New System.Drawing.Size(133, 13)
        Me.AppLabel8.TabIndex = 52
        Me.AppLabel8.Text = "以前のデータを削除"
        '
        'dtbDeleteDate
        '
        Me.dtbDeleteDate.ActiveBackColor = System.Drawing.Color.LightPink
        Me.dtbDeleteDate.BackColor = System.Drawing.Color.White
        Me.dtbDeleteDate.BaseBackColor = System.Drawing.Color.White
        Me.dtbDeleteDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dtbDeleteDate.DateFormat = "yyyy/MM/dd"
        Me.dtbDeleteDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtbDeleteDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dtbDeleteDate.Location = New System.Drawing.Point(8, 29)
        Me.dtbDeleteDate.Margin = New System.Windows.Forms.Padding(0)
        Me.dtbDeleteDate.Name = "dtbDeleteDate"
        Me.dtbDeleteDate.Size = New System.Drawing.Size(80, 20)
        Me.dtbDeleteDate.TabIndex = 0
        Me.dtbDeleteDate.Text = "9999/99/99"
        '
        'AppLabel6
        '
        Me.AppLabel6.AutoEllipsis = True
        Me.AppLabel6.AutoSize = True
        Me.AppLabel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel6.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel6.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel6.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel6.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel6.GradationFlag = False
        Me.AppLabel6.Location = New System.Drawing.Point(5, 6)
        Me.AppLabel6.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel6.MouseLeaveChangeFlag = False
        Me.AppLabel6.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel6.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel6.MouseLeaveChangeText = ""
        Me.AppLabel6.Name = "AppLabel6"
        Me.AppLabel6.Size = New System.Drawing.Size(142, 13)
        Me.AppLabel6.TabIndex = 50
        Me.AppLabel6.Text = "入出庫データの削除"
        '
        'btnDelete
        '
        Me.btnDelete.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(106, 78)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.MouseLeaveChangeFlag = False
        Me.btnDelete.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnDelete.MouseLeaveChangeText = ""
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(120, 30)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "削除"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'pnlDefault
        '
        Me.pnlDefault.BackColor = System.Drawing.Color.White
        Me.pnlDefault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDefault.Controls.Add(Me.AppLabel3)
        Me.pnlDefault.Controls.Add(Me.btnUpdate)
        Me.pnlDefault.Controls.Add(Me.AppLabel2)
        Me.pnlDefault.Controls.Add(Me.txtInOutFileName)
        Me.pnlDefault.Controls.Add(Me.AppLabel1)
        Me.pnlDefault.Controls.Add(Me.txtItemFileName)
        Me.pnlDefault.Controls.Add(Me.btnSaveFilePathRefer)
        Me.pnlDefault.Controls.Add(Me.AppLabel5)
        Me.pnlDefault.Controls.Add(Me.AppLabel4)
        Me.pnlDefault.Controls.Add(Me.txtStockFileName)
        Me.pnlDefault.Controls.Add(Me.txtSaveFilePath)
        Me.pnlDefault.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlDefault.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlDefault.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlDefault.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlDefault.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlDefault.GradationFlag = False
        Me.pnlDefault.Location = New System.Drawing.Point(9, 8)
        Me.pnlDefault.Name = "pnlDefault"
        Me.pnlDefault.Size = New System.Drawing.Size(470, 155)
        Me.pnlDefault.TabIndex = 0
        '
        'AppLabel3
        '
        Me.AppLabel3.AutoEllipsis = True
        Me.AppLabel3.AutoSize = True
        Me.AppLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel3.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel3.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel3.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel3.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel3.GradationFlag = False
        Me.AppLabel3.Location = New System.Drawing.Point(6, 7)
        Me.AppLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel3.MouseLeaveChangeFlag = False
        Me.AppLabel3.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel3.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel3.MouseLeaveChangeText = ""
        Me.AppLabel3.Name = "AppLabel3"
        Me.AppLabel3.Size = New System.Drawing.Size(97, 13)
        Me.AppLabel3.TabIndex = 47
        Me.AppLabel3.Text = "初期値の設定"
        '
        'btnUpdate
        '
        Me.btnUpdate.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.AutoEllipsis = True
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(340, 115)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpdate.MouseLeaveChangeFlag = False
        Me.btnUpdate.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdate.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnUpdate.MouseLeaveChangeText = ""
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(120, 30)
        Me.btnUpdate.TabIndex = 46
        Me.btnUpdate.Text = "更新"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'AppLabel2
        '
        Me.AppLabel2.AutoEllipsis = True
        Me.AppLabel2.AutoSize = True
        Me.AppLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel2.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel2.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel2.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel2.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel2.GradationFlag = False
        Me.AppLabel2.Location = New System.Drawing.Point(315, 70)
        Me.AppLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel2.MouseLeaveChangeFlag = False
        Me.AppLabel2.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel2.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel2.MouseLeaveChangeText = ""
        Me.AppLabel2.Name = "AppLabel2"
        Me.AppLabel2.Size = New System.Drawing.Size(119, 13)
        Me.AppLabel2.TabIndex = 45
        Me.AppLabel2.Text = "入出庫エクセル名"
        '
        'txtInOutFileName
        '
        Me.txtInOutFileName.ActiveBackColor = System.Drawing.Color.LightPink
        Me.txtInOutFileName.BackColor = System.Drawing.Color.White
        Me.txtInOutFileName.BaseBackColor = System.Drawing.Color.White
        Me.txtInOutFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInOutFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtInOutFileName.Location = New System.Drawing.Point(318, 88)
        Me.txtInOutFileName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtInOutFileName.Name = "txtInOutFileName"
        Me.txtInOutFileName.Size = New System.Drawing.Size(140, 20)
        Me.txtInOutFileName.TabIndex = 4
        '
        'AppLabel1
        '
        Me.AppLabel1.AutoEllipsis = True
        Me.AppLabel1.AutoSize = True
        Me.AppLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel1.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel1.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel1.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel1.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel1.GradationFlag = False
        Me.AppLabel1.Location = New System.Drawing.Point(161, 70)
        Me.AppLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel1.MouseLeaveChangeFlag = False
        Me.AppLabel1.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel1.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel1.MouseLeaveChangeText = ""
        Me.AppLabel1.Name = "AppLabel1"
        Me.AppLabel1.Size = New System.Drawing.Size(105, 13)
        Me.AppLabel1.TabIndex = 43
        Me.AppLabel1.Text = "商品エクセル名"
        '
        'txtItemFileName
        '
        Me.txtItemFileName.ActiveBackColor = System.Drawing.Color.LightPink
        Me.txtItemFileName.BackColor = System.Drawing.Color.White
        Me.txtItemFileName.BaseBackColor = System.Drawing.Color.White
        Me.txtItemFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemFileName.Location = New System.Drawing.Point(164, 88)
        Me.txtItemFileName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtItemFileName.Name = "txtItemFileName"
        Me.txtItemFileName.Size = New System.Drawing.Size(140, 20)
        Me.txtItemFileName.TabIndex = 3
        '
        'btnSaveFilePathRefer
        '
        Me.btnSaveFilePathRefer.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnSaveFilePathRefer.AutoEllipsis = True
        Me.btnSaveFilePathRefer.BackColor = System.Drawing.SystemColors.Control
        Me.btnSaveFilePathRefer.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnSaveFilePathRefer.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSaveFilePathRefer.Location = New System.Drawing.Point(213, 43)
        Me.btnSaveFilePathRefer.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSaveFilePathRefer.MouseLeaveChangeFlag = False
        Me.btnSaveFilePathRefer.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSaveFilePathRefer.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveFilePathRefer.MouseLeaveChangeText = ""
        Me.btnSaveFilePathRefer.Name = "btnSaveFilePathRefer"
        Me.btnSaveFilePathRefer.Size = New System.Drawing.Size(50, 24)
        Me.btnSaveFilePathRefer.TabIndex = 1
        Me.btnSaveFilePathRefer.Text = "参照"
        Me.btnSaveFilePathRefer.UseVisualStyleBackColor = True
        '
        'AppLabel5
        '
        Me.AppLabel5.AutoEllipsis = True
        Me.AppLabel5.AutoSize = True
        Me.AppLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel5.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel5.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel5.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel5.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel5.GradationFlag = False
        Me.AppLabel5.Location = New System.Drawing.Point(6, 70)
        Me.AppLabel5.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel5.MouseLeaveChangeFlag = False
        Me.AppLabel5.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel5.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel5.MouseLeaveChangeText = ""
        Me.AppLabel5.Name = "AppLabel5"
        Me.AppLabel5.Size = New System.Drawing.Size(105, 13)
        Me.AppLabel5.TabIndex = 41
        Me.AppLabel5.Text = "在庫エクセル名"
        '
        'AppLabel4
        '
        Me.AppLabel4.AutoEllipsis = True
        Me.AppLabel4.AutoSize = True
        Me.AppLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel4.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel4.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel4.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel4.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel4.GradationFlag = False
        Me.AppLabel4.Location = New System.Drawing.Point(6, 26)
        Me.AppLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel4.MouseLeaveChangeFlag = False
        Me.AppLabel4.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel4.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel4.MouseLeaveChangeText = ""
        Me.AppLabel4.Name = "AppLabel4"
        Me.AppLabel4.Size = New System.Drawing.Size(231, 13)
        Me.AppLabel4.TabIndex = 40
        Me.AppLabel4.Text = "結果のエクセルを保存するフォルダ"
        '
        'txtStockFileName
        '
        Me.txtStockFileName.ActiveBackColor = System.Drawing.Color.LightPink
        Me.txtStockFileName.BackColor = System.Drawing.Color.White
        Me.txtStockFileName.BaseBackColor = System.Drawing.Color.White
        Me.txtStockFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStockFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtStockFileName.Location = New System.Drawing.Point(9, 88)
        Me.txtStockFileName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtStockFileName.Name = "txtStockFileName"
        Me.txtStockFileName.Size = New System.Drawing.Size(140, 20)
        Me.txtStockFileName.TabIndex = 2
        '
        'txtSaveFilePath
        '
        Me.txtSaveFilePath.ActiveBackColor = System.Drawing.Color.LightPink
        Me.txtSaveFilePath.BackColor = System.Drawing.Color.White
        Me.txtSaveFilePath.BaseBackColor = System.Drawing.Color.White
        Me.txtSaveFilePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSaveFilePath.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSaveFilePath.Location = New System.Drawing.Point(9, 45)
        Me.txtSaveFilePath.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSaveFilePath.Name = "txtSaveFilePath"
        Me.txtSaveFilePath.Size = New System.Drawing.Size(200, 20)
        Me.txtSaveFilePath.TabIndex = 0
        '
        'btnBack
        '
        Me.btnBack.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnBack.AutoEllipsis = True
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBack.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Location = New System.Drawing.Point(381, 375)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBack.MouseLeaveChangeFlag = False
        Me.btnBack.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.MouseLeaveChangeText = ""
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(120, 30)
        Me.btnBack.TabIndex = 1
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'SetEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 418)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.pnlEdit)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.mnuComMenu)
        Me.Name = "SetEditForm"
        Me.Text = "設定変更"
        Me.mnuComMenu.ResumeLayout(False)
        Me.mnuComMenu.PerformLayout()
        Me.pnlEdit.ResumeLayout(False)
        Me.AppPanel2.ResumeLayout(False)
        Me.AppPanel2.PerformLayout()
        Me.pnlInOutDelete.ResumeLayout(False)
        Me.pnlInOutDelete.PerformLayout()
        Me.pnlDefault.ResumeLayout(False)
        Me.pnlDefault.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuComMenu As StoM.AppMenu
    Friend WithEvents メニューToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpdate As StoM.AppMenuItem
    Friend WithEvents AppMenuLine1 As StoM.AppMenuLine
    Friend WithEvents mnuVersion As StoM.AppMenuItem
    Friend WithEvents AppMenuLine2 As StoM.AppMenuLine
    Friend WithEvents mnuEnd As StoM.AppMenuItem
    Friend WithEvents mnuMainMenu As StoM.AppMenuItem
    Friend WithEvents lblTitle As StoM.AppLabel
    Friend WithEvents pnlEdit As StoM.AppPanel
    Friend WithEvents btnBack As StoM.AppButton
    Friend WithEvents mnuMenu As StoM.AppMenuItem
    Friend WithEvents AppMenuLine3 As StoM.AppMenuLine
    Friend WithEvents pnlDefault As StoM.AppPanel
    Friend WithEvents mnuReadme As StoM.AppMenuItem
    Friend WithEvents btnSaveFilePathRefer As StoM.AppButton
    Friend WithEvents AppLabel5 As StoM.AppLabel
    Friend WithEvents AppLabel4 As StoM.AppLabel
    Friend WithEvents txtStockFileName As StoM.AppTextBox
    Friend WithEvents txtSaveFilePath As StoM.AppTextBox
    Friend WithEvents AppLabel2 As StoM.AppLabel
    Friend WithEvents txtInOutFileName As StoM.AppTextBox
    Friend WithEvents AppLabel1 As StoM.AppLabel
    Friend WithEvents txtItemFileName As StoM.AppTextBox
    Friend WithEvents btnUpdate As StoM.AppButton
    Friend WithEvents pnlInOutDelete As StoM.AppPanel
    Friend WithEvents AppLabel6 As StoM.AppLabel
    Friend WithEvents btnDelete As StoM.AppButton
    Friend WithEvents AppLabel3 As StoM.AppLabel
    Friend WithEvents AppPanel2 As StoM.AppPanel
    Friend WithEvents AppLabel7 As StoM.AppLabel
    Friend WithEvents btnAllDelete As StoM.AppButton
    Friend WithEvents mnuInOutDelete As StoM.AppMenuItem
    Friend WithEvents mnuAllDelete As StoM.AppMenuItem
    Friend WithEvents AppLabel8 As StoM.AppLabel
    Friend WithEvents dtbDeleteDate As StoM.AppDateBox
    Friend WithEvents AppLabel9 As StoM.AppLabel
End Class

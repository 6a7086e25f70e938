<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InOutForm
    Inherits StoM.BaseForm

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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.mnuComMenu = New StoM.AppMenu(Me.components)
        Me.mnuMenu = New StoM.AppMenuItem(Me.components)
        Me.mnuExcel = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine3 = New StoM.AppMenuLine(Me.components)
        Me.mnuMainMenu = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine1 = New StoM.AppMenuLine(Me.components)
        Me.mnuReadme = New StoM.AppMenuItem(Me.components)
        Me.mnuVersion = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine2 = New StoM.AppMenuLine(Me.components)
        Me.mnuEnd = New StoM.AppMenuItem(Me.components)
        Me.pnlSearch = New StoM.AppPanel(Me.components)
        Me.cboInOutType_Sch = New StoM.AppComboBox(Me.components)
        Me.AppLabel3 = New StoM.AppLabel(Me.components)
        Me.AppLabel2 = New StoM.AppLabel(Me.components)
        Me.dtbDateTo_Sch = New StoM.AppDateBox(Me.components)
        Me.AppLabel1 = New StoM.AppLabel(Me.components)
        Me.dtbDateFrom_Sch = New StoM.AppDateBox(Me.components)
        Me.btnReset = New StoM.AppButton(Me.components)
        Me.AppLabel4 = New StoM.AppLabel(Me.components)
        Me.txtItemName_Sch = New StoM.AppTextBox(Me.components)
        Me.btnSearch = New StoM.AppButton(Me.components)
        Me.AppLabel5 = New StoM.AppLabel(Me.components)
        Me.txtItemCode_Sch = New StoM.AppTextBox(Me.components)
        Me.lblSearch = New StoM.AppLabel(Me.components)
        Me.btnBack = New StoM.AppButton(Me.components)
        Me.btnExcel = New StoM.AppButton(Me.components)
        Me.dgvInOut = New StoM.AppDataGridView(Me.components)
        Me.mnuComMenu.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        CType(Me.dgvInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuComMenu
        '
        Me.mnuComMenu.BackColor = System.Drawing.Color.LightGray
        Me.mnuComMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuComMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMenu})
        Me.mnuComMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuComMenu.Name = "mnuComMenu"
        Me.mnuComMenu.Size = New System.Drawing.Size(694, 24)
        Me.mnuComMenu.TabIndex = 2
        Me.mnuComMenu.Text = "AppMenu1"
        '
        'mnuMenu
        '
        Me.mnuMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExcel, Me.AppMenuLine3, Me.mnuMainMenu, Me.AppMenuLine1, Me.mnuReadme, Me.mnuVersion, Me.AppMenuLine2, Me.mnuEnd})
        Me.mnuMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(75, 20)
        Me.mnuMenu.Text = "メニュー"
        '
        'mnuExcel
        '
        Me.mnuExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuExcel.Name = "mnuExcel"
        Me.mnuExcel.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExcel.Size = New System.Drawing.Size(263, 22)
        Me.mnuExcel.Text = "Excelに出力"
        '
        'AppMenuLine3
        '
        Me.AppMenuLine3.Name = "AppMenuLine3"
        Me.AppMenuLine3.Size = New System.Drawing.Size(260, 6)
        '
        'mnuMainMenu
        '
        Me.mnuMainMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuMainMenu.Name = "mnuMainMenu"
        Me.mnuMainMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuMainMenu.Size = New System.Drawing.Size(263, 22)
        Me.mnuMainMenu.Text = "メインメニューへ戻る"
        '
        'AppMenuLine1
        '
        Me.AppMenuLine1.Name = "AppMenuLine1"
        Me.AppMenuLine1.Size = New System.Drawing.Size(260, 6)
        '
        'mnuReadme
        '
        Me.mnuReadme.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuReadme.Name = "mnuReadme"
        Me.mnuReadme.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuReadme.Size = New System.Drawing.Size(263, 22)
        Me.mnuReadme.Text = "ReadMeを開く"
        '
        'mnuVersion
        '
        Me.mnuVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuVersion.Name = "mnuVersion"
        Me.mnuVersion.Size = New System.Drawing.Size(263, 22)
        Me.mnuVersion.Text = "バージョン表示"
        '
        'AppMenuLine2
        '
        Me.AppMenuLine2.Name = "AppMenuLine2"
        Me.AppMenuLine2.Size = New System.Drawing.Size(260, 6)
        '
        'mnuEnd
        '
        Me.mnuEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuEnd.Name = "mnuEnd"
        Me.mnuEnd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.[End]), System.Windows.Forms.Keys)
        Me.mnuEnd.Size = New System.Drawing.Size(263, 22)
        Me.mnuEnd.Text = "終了"
        '
        'pnlSearch
        '
        Me.pnlSearch.BackColor = System.Drawing.Color.White
        Me.pnlSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSearch.Controls.Add(Me.cboInOutType_Sch)
        Me.pnlSearch.Controls.Add(Me.AppLabel3)
        Me.pnlSearch.Controls.Add(Me.AppLabel2)
        Me.pnlSearch.Controls.Add(Me.dtbDateTo_Sch)
        Me.pnlSearch.Controls.Add(Me.AppLabel1)
        Me.pnlSearch.Controls.Add(Me.dtbDateFrom_Sch)
        Me.pnlSearch.Controls.Add(Me.btnReset)
        Me.pnlSearch.Controls.Add(Me.AppLabel4)
        Me.pnlSearch.Controls.Add(Me.txtItemName_Sch)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.AppLabel5)
        Me.pnlSearch.Controls.Add(Me.txtItemCode_Sch)
        Me.pnlSearch.Controls.Add(Me.lblSearch)
        Me.pnlSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlSearch.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlSearch.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlSearch.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlSearch.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSearch.GradationFlag = False
        Me.pnlSearch.Location = New System.Drawing.Point(10, 33)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(675, 85)
        Me.pnlSearch.TabIndex = 1
        '
        'cboInOutType_Sch
        '
        Me.cboInOutType_Sch.ActiveBackColor = System.Drawing.Color.White
        Me.cboInOutType_Sch.BackColor = System.Drawing.Color.White
        Me.cboInOutType_Sch.BaseBackColor = System.Drawing.Color.White
        Me.cboInOutType_Sch.BoundColumn = 1
        Me.cboInOutType_Sch.ColumnWidth = "55"
        Me.cboInOutType_Sch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboInOutType_Sch.DropDownWidth = 55
        Me.cboInOutType_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboInOutType_Sch.FormattingEnabled = True
        Me.cboInOutType_Sch.LimitToList = True
        Me.cboInOutType_Sch.Location = New System.Drawing.Point(72, 55)
        Me.cboInOutType_Sch.Margin = New System.Windows.Forms.Padding(0)
        Me.cboInOutType_Sch.MaxColCount = 1
        Me.cboInOutType_Sch.Name = "cboInOutType_Sch"
        Me.cboInOutType_Sch.Size = New System.Drawing.Size(55, 21)
        Me.cboInOutType_Sch.TabIndex = 2
        Me.cboInOutType_Sch.Text = "入庫"
        '
        'AppLabel3
        '
        Me.AppLabel3.AutoEllipsis = True
        Me.AppLabel3.AutoSize = True
        Me.AppLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel3.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel3.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel3.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel3.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel3.GradationFlag = False
        Me.AppLabel3.Location = New System.Drawing.Point(4, 58)
        Me.AppLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel3.MouseLeaveChangeFlag = False
        Me.AppLabel3.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel3.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel3.MouseLeaveChangeText = ""
        Me.AppLabel3.Name = "AppLabel3"
        Me.AppLabel3.Size = New System.Drawing.Size(63, 13)
        Me.AppLabel3.TabIndex = 26
        Me.AppLabel3.Text = "処理区分"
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
        Me.AppLabel2.Location = New System.Drawing.Point(304, 58)
        Me.AppLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel2.MouseLeaveChangeFlag = False
        Me.AppLabel2.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel2.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel2.MouseLeaveChangeText = ""
        Me.AppLabel2.Name = "AppLabel2"
        Me.AppLabel2.Size = New System.Drawing.Size(21, 13)
        Me.AppLabel2.TabIndex = 24
        Me.AppLabel2.Text = "～"
        Me.AppLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtbDateTo_Sch
        '
        Me.dtbDateTo_Sch.ActiveBackColor = System.Drawing.Color.LightPink
        Me.dtbDateTo_Sch.BackColor = System.Drawing.Color.White
        Me.dtbDateTo_Sch.BaseBackColor = System.Drawing.Color.White
        Me.dtbDateTo_Sch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dtbDateTo_Sch.DateFormat = "yyyy/MM/dd"
        Me.dtbDateTo_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtbDateTo_Sch.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dtbDateTo_Sch.Location = New System.Drawing.Point(334, 56)
        Me.dtbDateTo_Sch.Margin = New System.Windows.Forms.Padding(0)
        Me.dtbDateTo_Sch.Name = "dtbDateTo_Sch"
        Me.dtbDateTo_Sch.Size = New System.Drawing.Size(80, 20)
        Me.dtbDateTo_Sch.TabIndex = 4
        Me.dtbDateTo_Sch.Text = "9999/12/31"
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
        Me.AppLabel1.Location = New System.Drawing.Point(161, 58)
        Me.AppLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel1.MouseLeaveChangeFlag = False
        Me.AppLabel1.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel1.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel1.MouseLeaveChangeText = ""
        Me.AppLabel1.Name = "AppLabel1"
        Me.AppLabel1.Size = New System.Drawing.Size(49, 13)
        Me.AppLabel1.TabIndex = 22
        Me.AppLabel1.Text = "処理日"
        '
        'dtbDateFrom_Sch
        '
        Me.dtbDateFrom_Sch.ActiveBackColor = System.Drawing.Color.LightPink
        Me.dtbDateFrom_Sch.BackColor = System.Drawing.Color.White
        Me.dtbDateFrom_Sch.BaseBackColor = System.Drawing.Color.White
        Me.dtbDateFrom_Sch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dtbDateFrom_Sch.DateFormat = "yyyy/MM/dd"
        Me.dtbDateFrom_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtbDateFrom_Sch.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dtbDateFrom_Sch.Location = New System.Drawing.Point(215, 56)
        Me.dtbDateFrom_Sch.Margin = New System.Windows.Forms.Padding(0)
        Me.dtbDateFrom_Sch.Name = "dtbDateFrom_Sch"
        Me.dtbDateFrom_Sch.Size = New System.Drawing.Size(80, 20)
        Me.dtbDateFrom_Sch.TabIndex = 3
        Me.dtbDateFrom_Sch.Text = "9999/12/31"
        '
        'btnReset
        '
        Me.btnReset.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnReset.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnReset.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnReset.Location = New System.Drawing.Point(592, 52)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReset.MouseLeaveChangeFlag = False
        Me.btnReset.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnReset.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnReset.MouseLeaveChangeText = ""
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 25)
        Me.btnReset.TabIndex = 6
        Me.btnReset.Text = "リセット"
        Me.btnReset.UseVisualStyleBackColor = True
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
        Me.AppLabel4.Location = New System.Drawing.Point(161, 32)
        Me.AppLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel4.MouseLeaveChangeFlag = False
        Me.AppLabel4.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel4.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel4.MouseLeaveChangeText = ""
        Me.AppLabel4.Name = "AppLabel4"
        Me.AppLabel4.Size = New System.Drawing.Size(49, 13)
        Me.AppLabel4.TabIndex = 20
        Me.AppLabel4.Text = "商品名"
        '
        'txtItemName_Sch
        '
        Me.txtItemName_Sch.ActiveBackColor = System.Drawing.Color.White
        Me.txtItemName_Sch.BackColor = System.Drawing.Color.White
        Me.txtItemName_Sch.BaseBackColor = System.Drawing.Color.White
        Me.txtItemName_Sch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemName_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemName_Sch.Location = New System.Drawing.Point(215, 30)
        Me.txtItemName_Sch.Margin = New System.Windows.Forms.Padding(0)
        Me.txtItemName_Sch.Name = "txtItemName_Sch"
        Me.txtItemName_Sch.Size = New System.Drawing.Size(150, 20)
        Me.txtItemName_Sch.TabIndex = 1
        Me.txtItemName_Sch.Text = "12345678901234567890"
        '
        'btnSearch
        '
        Me.btnSearch.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.AutoEllipsis = True
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(509, 52)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.MouseLeaveChangeFlag = False
        Me.btnSearch.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnSearch.MouseLeaveChangeText = ""
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 25)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "検索"
        Me.btnSearch.UseVisualStyleBackColor = True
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
        Me.AppLabel5.Location = New System.Drawing.Point(18, 33)
        Me.AppLabel5.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel5.MouseLeaveChangeFlag = False
        Me.AppLabel5.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel5.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel5.MouseLeaveChangeText = ""
        Me.AppLabel5.Name = "AppLabel5"
        Me.AppLabel5.Size = New System.Drawing.Size(49, 13)
        Me.AppLabel5.TabIndex = 12
        Me.AppLabel5.Text = "商品CD"
        '
        'txtItemCode_Sch
        '
        Me.txtItemCode_Sch.ActiveBackColor = System.Drawing.Color.White
        Me.txtItemCode_Sch.BackColor = System.Drawing.Color.White
        Me.txtItemCode_Sch.BaseBackColor = System.Drawing.Color.White
        Me.txtItemCode_Sch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemCode_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemCode_Sch.Location = New System.Drawing.Point(72, 30)
        Me.txtItemCode_Sch.Margin = New System.Windows.Forms.Padding(0)
        Me.txtItemCode_Sch.Name = "txtItemCode_Sch"
        Me.txtItemCode_Sch.Size = New System.Drawing.Size(70, 20)
        Me.txtItemCode_Sch.TabIndex = 0
        Me.txtItemCode_Sch.Text = "99999999"
        '
        'lblSearch
        '
        Me.lblSearch.AutoEllipsis = True
        Me.lblSearch.BackColor = System.Drawing.Color.LightCyan
        Me.lblSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSearch.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblSearch.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblSearch.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblSearch.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblSearch.GradationFlag = False
        Me.lblSearch.Location = New System.Drawing.Point(4, 4)
        Me.lblSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSearch.MouseLeaveChangeFlag = False
        Me.lblSearch.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSearch.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblSearch.MouseLeaveChangeText = ""
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Padding = New System.Windows.Forms.Padding(2)
        Me.lblSearch.Size = New System.Drawing.Size(125, 20)
        Me.lblSearch.TabIndex = 10
        Me.lblSearch.Text = "入出庫履歴検索"
        '
        'btnBack
        '
        Me.btnBack.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnBack.AutoEllipsis = True
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBack.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Location = New System.Drawing.Point(610, 457)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBack.MouseLeaveChangeFlag = False
        Me.btnBack.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.MouseLeaveChangeText = ""
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 25)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnExcel
        '
        Me.btnExcel.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.AutoEllipsis = True
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(525, 457)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcel.MouseLeaveChangeFlag = False
        Me.btnExcel.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExcel.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnExcel.MouseLeaveChangeText = ""
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(75, 25)
        Me.btnExcel.TabIndex = 3
        Me.btnExcel.Text = "Excel"
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'dgvInOut
        '
        Me.dgvInOut.AllowUserToAddRows = False
        Me.dgvInOut.AllowUserToDeleteRows = False
        Me.dgvInOut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInOut.Location = New System.Drawing.Point(10, 117)
        Me.dgvInOut.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvInOut.Name = "dgvInOut"
        Me.dgvInOut.ReadOnly = True
        Me.dgvInOut.RowTemplate.Height = 21
        Me.dgvInOut.Size = New System.Drawing.Size(675, 330)
        Me.dgvInOut.TabIndex = 2
        '
        'InOutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(694, 493)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.dgvInOut)
        Me.Controls.Add(Me.mnuComMenu)
        Me.Name = "InOutForm"
        Me.Text = "入出庫履歴"
        Me.mnuComMenu.ResumeLayout(False)
        Me.mnuComMenu.PerformLayout()
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        CType(Me.dgvInOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuComMenu As StoM.AppMenu
    Friend WithEvents mnuMenu As StoM.AppMenuItem
    Friend WithEvents AppMenuLine3 As StoM.AppMenuLine
    Friend WithEvents mnuMainMenu As StoM.AppMenuItem
    Friend WithEvents AppMenuLine1 As StoM.AppMenuLine
    Friend WithEvents mnuReadme As StoM.AppMenuItem
    Friend WithEvents mnuVersion As StoM.AppMenuItem
    Friend WithEvents AppMenuLine2 As StoM.AppMenuLine
    Friend WithEvents mnuEnd As StoM.AppMenuItem
    Friend WithEvents pnlSearch As StoM.AppPanel
    Friend WithEvents btnReset As StoM.AppButton
    Friend WithEvents AppLabel4 As StoM.AppLabel
    Friend WithEvents txtItemName_Sch As StoM.AppTextBox
    Friend WithEvents btnSearch As StoM.AppButton
    Friend WithEvents AppLabel5 As StoM.AppLabel
    Friend WithEvents txtItemCode_Sch As StoM.AppTextBox
    Friend WithEvents lblSearch As StoM.AppLabel
    Friend WithEvents btnBack As StoM.AppButton
    Friend WithEvents btnExcel As StoM.AppButton
    Friend WithEvents dgvInOut As StoM.AppDataGridView
    Friend WithEvents mnuExcel As StoM.AppMenuItem
    Friend WithEvents AppLabel1 As StoM.AppLabel
    Friend WithEvents dtbDateFrom_Sch As StoM.AppDateBox
    Friend WithEvents AppLabel2 As StoM.AppLabel
    Friend WithEvents dtbDateTo_Sch As StoM.AppDateBox
    Friend WithEvents cboInOutType_Sch As StoM.AppComboBox
    Friend WithEvents AppLabel3 As StoM.AppLabel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuComMenu = New StoM.AppMenu(Me.components)
        Me.mnuMenu = New StoM.AppMenuItem(Me.components)
        Me.mnuUpdate = New StoM.AppMenuItem(Me.components)
        Me.mnuUpdateClear = New StoM.AppMenuItem(Me.components)
        Me.mnuExcel = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine3 = New StoM.AppMenuLine(Me.components)
        Me.mnuInOut = New StoM.AppMenuItem(Me.components)
        Me.mnuItem = New StoM.AppMenuItem(Me.components)
        Me.mnuSetEdit = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine1 = New StoM.AppMenuLine(Me.components)
        Me.mnuReadme = New StoM.AppMenuItem(Me.components)
        Me.mnuVersion = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine2 = New StoM.AppMenuLine(Me.components)
        Me.mnuEnd = New StoM.AppMenuItem(Me.components)
        Me.pnlSearch = New StoM.AppPanel(Me.components)
        Me.btnReset = New StoM.AppButton(Me.components)
        Me.AppLabel1 = New StoM.AppLabel(Me.components)
        Me.txtItemName_Sch = New StoM.AppTextBox(Me.components)
        Me.btnSearch = New StoM.AppButton(Me.components)
        Me.lblItemCode_Sch = New StoM.AppLabel(Me.components)
        Me.txtItemCode_Sch = New StoM.AppTextBox(Me.components)
        Me.lblSearch = New StoM.AppLabel(Me.components)
        Me.lblTitle = New StoM.AppLabel(Me.components)
        Me.dgvStock = New StoM.AppDataGridView(Me.components)
        Me.pnlMenu = New StoM.AppPanel(Me.components)
        Me.btnEnd = New StoM.AppButton(Me.components)
        Me.btnSetEdit = New StoM.AppButton(Me.components)
        Me.btnInOut = New StoM.AppButton(Me.components)
        Me.btnItem = New StoM.AppButton(Me.components)
        Me.lblMenu = New StoM.AppLabel(Me.components)
        Me.btnExcel = New StoM.AppButton(Me.components)
        Me.pnlUpdate = New StoM.AppPanel(Me.components)
        Me.btnUpdateClear = New StoM.AppButton(Me.components)
        Me.AppLabel3 = New StoM.AppLabel(Me.components)
        Me.cboItemCode = New StoM.AppComboBox(Me.components)
        Me.cboInOutType = New StoM.AppComboBox(Me.components)
        Me.AppLabel2 = New StoM.AppLabel(Me.components)
        Me.nudCount = New StoM.AppNumericUpDown(Me.components)
        Me.btnUpdate = New StoM.AppButton(Me.components)
        Me.AppLabel4 = New StoM.AppLabel(Me.components)
        Me.AppLabel5 = New StoM.AppLabel(Me.components)
        Me.mnuComMenu.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        CType(Me.dgvStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.pnlUpdate.SuspendLayout()
        CType(Me.nudCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuComMenu
        '
        Me.mnuComMenu.BackColor = System.Drawing.Color.LightGray
        Me.mnuComMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuComMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMenu})
        Me.mnuComMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuComMenu.Name = "mnuComMenu"
        Me.mnuComMenu.Size = New System.Drawing.Size(692, 24)
        Me.mnuComMenu.TabIndex = 0
        Me.mnuComMenu.Text = "AppMenu1"
        '
        'mnuMenu
        '
        Me.mnuMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUpdate, Me.mnuUpdateClear, Me.mnuExcel, Me.AppMenuLine3, Me.mnuInOut, Me.mnuItem, Me.mnuSetEdit, Me.AppMenuLine1, Me.mnuReadme, Me.mnuVersion, Me.AppMenuLine2, Me.mnuEnd})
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
        Me.mnuUpdate.Size = New System.Drawing.Size(221, 22)
        Me.mnuUpdate.Text = "入出庫の登録"
        '
        'mnuUpdateClear
        '
        Me.mnuUpdateClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuUpdateClear.Name = "mnuUpdateClear"
        Me.mnuUpdateClear.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuUpdateClear.Size = New System.Drawing.Size(221, 22)
        Me.mnuUpdateClear.Text = "入出庫のクリア"
        '
        'mnuExcel
        '
        Me.mnuExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuExcel.Name = "mnuExcel"
        Me.mnuExcel.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExcel.Size = New System.Drawing.Size(221, 22)
        Me.mnuExcel.Text = "Excelに出力"
        '
        'AppMenuLine3
        '
        Me.AppMenuLine3.Name = "AppMenuLine3"
        Me.AppMenuLine3.Size = New System.Drawing.Size(218, 6)
        '
        'mnuInOut
        '
        Me.mnuInOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuInOut.Name = "mnuInOut"
        Me.mnuInOut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuInOut.Size = New System.Drawing.Size(221, 22)
        Me.mnuInOut.Text = "入出庫履歴"
        '
        'mnuItem
        '
        Me.mnuItem.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuItem.Name = "mnuItem"
        Me.mnuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuItem.Size = New System.Drawing.Size(221, 22)
        Me.mnuItem.Text = "商品マスタ"
        '
        'mnuSetEdit
        '
        Me.mnuSetEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuSetEdit.Name = "mnuSetEdit"
        Me.mnuSetEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuSetEdit.Size = New System.Drawing.Size(221, 22)
        Me.mnuSetEdit.Text = "設定変更"
        '
        'AppMenuLine1
        '
        Me.AppMenuLine1.Name = "AppMenuLine1"
        Me.AppMenuLine1.Size = New System.Drawing.Size(218, 6)
        '
        'mnuReadme
        '
        Me.mnuReadme.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuReadme.Name = "mnuReadme"
        Me.mnuReadme.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuReadme.Size = New System.Drawing.Size(221, 22)
        Me.mnuReadme.Text = "ReadMeを開く"
        '
        'mnuVersion
        '
        Me.mnuVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuVersion.Name = "mnuVersion"
        Me.mnuVersion.Size = New System.Drawing.Size(221, 22)
        Me.mnuVersion.Text = "バージョン表示"
        '
        'AppMenuLine2
        '
        Me.AppMenuLine2.Name = "AppMenuLine2"
        Me.AppMenuLine2.Size = New System.Drawing.Size(218, 6)
        '
        'mnuEnd
        '
        Me.mnuEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuEnd.Name = "mnuEnd"
        Me.mnuEnd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.End), System.Windows.Forms.Keys)
        Me.mnuEnd.Size = New System.Drawing.Size(221, 22)
        Me.mnuEnd.Text = "終了"
        '
        'pnlSearch
        '
        Me.pnlSearch.BackColor = System.Drawing.Color.White
        Me.pnlSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSearch.Controls.Add(Me.btnReset)
        Me.pnlSearch.Controls.Add(Me.AppLabel1)
        Me.pnlSearch.Controls.Add(Me.txtItemName_Sch)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.lblItemCode_Sch)
        Me.pnlSearch.Controls.Add(Me.txtItemCode_Sch)
        Me.pnlSearch.Controls.Add(Me.lblSearch)
        Me.pnlSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlSearch.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlSearch.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlSearch.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlSearch.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSearch.GradationFlag = False
        Me.pnlSearch.Location = New System.Drawing.Point(138, 110)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(545, 80)
        Me.pnlSearch.TabIndex = 1
        '
        'btnReset
        '
        Me.btnReset.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnReset.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnReset.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnReset.Location = New System.Drawing.Point(461, 48)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReset.MouseLeaveChangeFlag = False
        Me.btnReset.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnReset.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnReset.MouseLeaveChangeText = ""
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 25)
        Me.btnReset.TabIndex = 3
        Me.btnReset.Text = "リセット"
        Me.btnReset.UseVisualStyleBackColor = True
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
        Me.AppLabel1.Location = New System.Drawing.Point(4, 56)
        Me.AppLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel1.MouseLeaveChangeFlag = False
        Me.AppLabel1.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel1.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel1.MouseLeaveChangeText = ""
        Me.AppLabel1.Name = "AppLabel1"
        Me.AppLabel1.Size = New System.Drawing.Size(49, 13)
        Me.AppLabel1.TabIndex = 20
        Me.AppLabel1.Text = "商品名"
        '
        'txtItemName_Sch
        '
        Me.txtItemName_Sch.ActiveBackColor = System.Drawing.Color.White
        Me.txtItemName_Sch.BackColor = System.Drawing.Color.White
        Me.txtItemName_Sch.BaseBackColor = System.Drawing.Color.White
        Me.txtItemName_Sch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemName_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemName_Sch.Location = New System.Drawing.Point(58, 54)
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
        Me.btnSearch.Location = New System.Drawing.Point(382, 48)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.MouseLeaveChangeFlag = False
        Me.btnSearch.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnSearch.MouseLeaveChangeText = ""
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 25)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "検索"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lblItemCode_Sch
        '
        Me.lblItemCode_Sch.AutoEllipsis = True
        Me.lblItemCode_Sch.AutoSize = True
        Me.lblItemCode_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblItemCode_Sch.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblItemCode_Sch.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblItemCode_Sch.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblItemCode_Sch.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblItemCode_Sch.GradationFlag = False
        Me.lblItemCode_Sch.Location = New System.Drawing.Point(4, 32)
        Me.lblItemCode_Sch.Margin = New System.Windows.Forms.Padding(0)
        Me.lblItemCode_Sch.MouseLeaveChangeFlag = False
        Me.lblItemCode_Sch.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblItemCode_Sch.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblItemCode_Sch.MouseLeaveChangeText = ""
        Me.lblItemCode_Sch.Name = "lblItemCode_Sch"
        Me.lblItemCode_Sch.Size = New System.Drawing.Size(49, 13)
        Me.lblItemCode_Sch.TabIndex = 12
        Me.lblItemCode_Sch.Text = "商品CD"
        '
        'txtItemCode_Sch
        '
        Me.txtItemCode_Sch.ActiveBackColor = System.Drawing.Color.White
        Me.txtItemCode_Sch.BackColor = System.Drawing.Color.White
        Me.txtItemCode_Sch.BaseBackColor = System.Drawing.Color.White
        Me.txtItemCode_Sch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemCode_Sch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemCode_Sch.Location = New System.Drawing.Point(58, 29)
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
        Me.lblSearch.Text = "在庫検索"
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
        Me.lblTitle.Location = New System.Drawing.Point(5, 31)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitle.MouseLeaveChangeFlag = False
        Me.lblTitle.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblTitle.MouseLeaveChangeText = ""
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(195, 16)
        Me.lblTitle.TabIndex = 11
        Me.lblTitle.Text = "在庫管理ツール「在子」"
        '
        'dgvStock
        '
        Me.dgvStock.AllowUserToAddRows = False
        Me.dgvStock.AllowUserToDeleteRows = False
        Me.dgvStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStock.Location = New System.Drawing.Point(138, 189)
        Me.dgvStock.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvStock.Name = "dgvStock"
        Me.dgvStock.ReadOnly = True
        Me.dgvStock.RowTemplate.Height = 21
        Me.dgvStock.Size = New System.Drawing.Size(545, 260)
        Me.dgvStock.TabIndex = 2
        '
        'pnlMenu
        '
        Me.pnlMenu.BackColor = System.Drawing.Color.White
        Me.pnlMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMenu.Controls.Add(Me.btnEnd)
        Me.pnlMenu.Controls.Add(Me.btnSetEdit)
        Me.pnlMenu.Controls.Add(Me.btnInOut)
        Me.pnlMenu.Controls.Add(Me.btnItem)
        Me.pnlMenu.Controls.Add(Me.lblMenu)
        Me.pnlMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlMenu.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlMenu.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlMenu.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlMenu.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlMenu.GradationFlag = False
        Me.pnlMenu.Location = New System.Drawing.Point(9, 56)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(130, 423)
        Me.pnlMenu.TabIndex = 4
        '
        'btnEnd
        '
        Me.btnEnd.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnEnd.AutoEllipsis = True
        Me.btnEnd.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnd.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(4, 128)
        Me.btnEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEnd.MouseLeaveChangeFlag = False
        Me.btnEnd.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEnd.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnEnd.MouseLeaveChangeText = ""
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(120, 30)
        Me.btnEnd.TabIndex = 3
        Me.btnEnd.Text = "終了"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'btnSetEdit
        '
        Me.btnSetEdit.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnSetEdit.AutoEllipsis = True
        Me.btnSetEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnSetEdit.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnSetEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSetEdit.Location = New System.Drawing.Point(4, 95)
        Me.btnSetEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSetEdit.MouseLeaveChangeFlag = False
        Me.btnSetEdit.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSetEdit.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnSetEdit.MouseLeaveChangeText = ""
        Me.btnSetEdit.Name = "btnSetEdit"
        Me.btnSetEdit.Size = New System.Drawing.Size(120, 30)
        Me.btnSetEdit.TabIndex = 2
        Me.btnSetEdit.Text = "設定変更"
        Me.btnSetEdit.UseVisualStyleBackColor = True
        '
        'btnInOut
        '
        Me.btnInOut.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnInOut.AutoEllipsis = True
        Me.btnInOut.BackColor = System.Drawing.SystemColors.Control
        Me.btnInOut.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnInOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInOut.Location = New System.Drawing.Point(4, 29)
        Me.btnInOut.Margin = New System.Windows.Forms.Padding(0)
        Me.btnInOut.MouseLeaveChangeFlag = False
        Me.btnInOut.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInOut.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnInOut.MouseLeaveChangeText = ""
        Me.btnInOut.Name = "btnInOut"
        Me.btnInOut.Size = New System.Drawing.Size(120, 30)
        Me.btnInOut.TabIndex = 0
        Me.btnInOut.Text = "入出庫履歴"
        Me.btnInOut.UseVisualStyleBackColor = True
        '
        'btnItem
        '
        Me.btnItem.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnItem.AutoEllipsis = True
        Me.btnItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnItem.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnItem.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnItem.Location = New System.Drawing.Point(4, 62)
        Me.btnItem.Margin = New System.Windows.Forms.Padding(0)
        Me.btnItem.MouseLeaveChangeFlag = False
        Me.btnItem.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnItem.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnItem.MouseLeaveChangeText = ""
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(120, 30)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "商品マスタ"
        Me.btnItem.UseVisualStyleBackColor = True
        '
        'lblMenu
        '
        Me.lblMenu.AutoEllipsis = True
        Me.lblMenu.BackColor = System.Drawing.Color.LightCyan
        Me.lblMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenu.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMenu.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblMenu.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblMenu.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblMenu.GradationFlag = False
        Me.lblMenu.Location = New System.Drawing.Point(4, 4)
        Me.lblMenu.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMenu.MouseLeaveChangeFlag = False
        Me.lblMenu.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenu.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblMenu.MouseLeaveChangeText = ""
        Me.lblMenu.Name = "lblMenu"
        Me.lblMenu.Padding = New System.Windows.Forms.Padding(2)
        Me.lblMenu.Size = New System.Drawing.Size(120, 20)
        Me.lblMenu.TabIndex = 10
        Me.lblMenu.Text = "メニュー"
        '
        'btnExcel
        '
        Me.btnExcel.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.AutoEllipsis = True
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(608, 457)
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
        'pnlUpdate
        '
        Me.pnlUpdate.BackColor = System.Drawing.Color.White
        Me.pnlUpdate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUpdate.Controls.Add(Me.btnUpdateClear)
        Me.pnlUpdate.Controls.Add(Me.AppLabel3)
        Me.pnlUpdate.Controls.Add(Me.cboItemCode)
        Me.pnlUpdate.Controls.Add(Me.cboInOutType)
        Me.pnlUpdate.Controls.Add(Me.AppLabel2)
        Me.pnlUpdate.Controls.Add(Me.nudCount)
        Me.pnlUpdate.Controls.Add(Me.btnUpdate)
        Me.pnlUpdate.Controls.Add(Me.AppLabel4)
        Me.pnlUpdate.Controls.Add(Me.AppLabel5)
        Me.pnlUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlUpdate.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlUpdate.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlUpdate.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlUpdate.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlUpdate.GradationFlag = False
        Me.pnlUpdate.Location = New System.Drawing.Point(138, 56)
        Me.pnlUpdate.Name = "pnlUpdate"
        Me.pnlUpdate.Size = New System.Drawing.Size(545, 55)
        Me.pnlUpdate.TabIndex = 0
        '
        'btnUpdateClear
        '
        Me.btnUpdateClear.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdateClear.AutoEllipsis = True
        Me.btnUpdateClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdateClear.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdateClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdateClear.Location = New System.Drawing.Point(461, 25)
        Me.btnUpdateClear.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpdateClear.MouseLeaveChangeFlag = False
        Me.btnUpdateClear.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdateClear.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnUpdateClear.MouseLeaveChangeText = ""
        Me.btnUpdateClear.Name = "btnUpdateClear"
        Me.btnUpdateClear.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdateClear.TabIndex = 4
        Me.btnUpdateClear.Text = "クリア"
        Me.btnUpdateClear.UseVisualStyleBackColor = True
        '
        'AppLabel3
        '
        Me.AppLabel3.AutoEllipsis = True
        Me.AppLabel3.BackColor = System.Drawing.Color.LightCyan
        Me.AppLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AppLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel3.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AppLabel3.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.AppLabel3.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.AppLabel3.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AppLabel3.GradationFlag = False
        Me.AppLabel3.Location = New System.Drawing.Point(5, 3)
        Me.AppLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel3.MouseLeaveChangeFlag = False
        Me.AppLabel3.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel3.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel3.MouseLeaveChangeText = ""
        Me.AppLabel3.Name = "AppLabel3"
        Me.AppLabel3.Padding = New System.Windows.Forms.Padding(2)
        Me.AppLabel3.Size = New System.Drawing.Size(125, 20)
        Me.AppLabel3.TabIndex = 28
        Me.AppLabel3.Text = "入出庫"
        '
        'cboItemCode
        '
        Me.cboItemCode.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.cboItemCode.BackColor = System.Drawing.Color.Cornsilk
        Me.cboItemCode.BaseBackColor = System.Drawing.Color.Cornsilk
        Me.cboItemCode.BoundColumn = 1
        Me.cboItemCode.ColumnWidth = "80;200"
        Me.cboItemCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboItemCode.DropDownWidth = 280
        Me.cboItemCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboItemCode.FormattingEnabled = True
        Me.cboItemCode.LimitToList = False
        Me.cboItemCode.Location = New System.Drawing.Point(185, 26)
        Me.cboItemCode.Margin = New System.Windows.Forms.Padding(0)
        Me.cboItemCode.MaxColCount = 2
        Me.cboItemCode.Name = "cboItemCode"
        Me.cboItemCode.Size = New System.Drawing.Size(80, 21)
        Me.cboItemCode.TabIndex = 1
        Me.cboItemCode.Text = "99999999"
        '
        'cboInOutType
        '
        Me.cboInOutType.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.cboInOutType.BackColor = System.Drawing.Color.Cornsilk
        Me.cboInOutType.BaseBackColor = System.Drawing.Color.Cornsilk
        Me.cboInOutType.BoundColumn = 1
        Me.cboInOutType.ColumnWidth = "55"
        Me.cboInOutType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboInOutType.DropDownWidth = 55
        Me.cboInOutType.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboInOutType.FormattingEnabled = True
        Me.cboInOutType.LimitToList = True
        Me.cboInOutType.Location = New System.Drawing.Point(72, 27)
        Me.cboInOutType.Margin = New System.Windows.Forms.Padding(0)
        Me.cboInOutType.MaxColCount = 1
        Me.cboInOutType.Name = "cboInOutType"
        Me.cboInOutType.Size = New System.Drawing.Size(55, 21)
        Me.cboInOutType.TabIndex = 0
        Me.cboInOutType.Text = "入庫"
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
        Me.AppLabel2.Location = New System.Drawing.Point(270, 30)
        Me.AppLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel2.MouseLeaveChangeFlag = False
        Me.AppLabel2.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel2.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel2.MouseLeaveChangeText = ""
        Me.AppLabel2.Name = "AppLabel2"
        Me.AppLabel2.Size = New System.Drawing.Size(35, 13)
        Me.AppLabel2.TabIndex = 24
        Me.AppLabel2.Text = "数量"
        '
        'nudCount
        '
        Me.nudCount.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.nudCount.BackColor = System.Drawing.Color.Cornsilk
        Me.nudCount.BaseBackColor = System.Drawing.Color.Cornsilk
        Me.nudCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudCount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nudCount.Location = New System.Drawing.Point(309, 27)
        Me.nudCount.Margin = New System.Windows.Forms.Padding(0)
        Me.nudCount.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCount.Name = "nudCount"
        Me.nudCount.Size = New System.Drawing.Size(65, 20)
        Me.nudCount.TabIndex = 2
        Me.nudCount.TextActiveSelect = True
        Me.nudCount.Value = New Decimal(New Integer() {999999, 0, 0, 0})
        '
        'btnUpdate
        '
        Me.btnUpdate.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.AutoEllipsis = True
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(382, 25)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpdate.MouseLeaveChangeFlag = False
        Me.btnUpdate.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdate.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnUpdate.MouseLeaveChangeText = ""
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "登録"
        Me.btnUpdate.UseVisualStyleBackColor = True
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
        Me.AppLabel4.Location = New System.Drawing.Point(4, 31)
        Me.AppLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel4.MouseLeaveChangeFlag = False
        Me.AppLabel4.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel4.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel4.MouseLeaveChangeText = ""
        Me.AppLabel4.Name = "AppLabel4"
        Me.AppLabel4.Size = New System.Drawing.Size(63, 13)
        Me.AppLabel4.TabIndex = 20
        Me.AppLabel4.Text = "処理区分"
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
        Me.AppLabel5.Location = New System.Drawing.Point(131, 31)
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
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 491)
        Me.Controls.Add(Me.pnlUpdate)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.dgvStock)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.mnuComMenu)
        Me.MainMenuStrip = Me.mnuComMenu
        Me.Name = "MainForm"
        Me.Text = "在庫管理"
        Me.mnuComMenu.ResumeLayout(False)
        Me.mnuComMenu.PerformLayout()
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        CType(Me.dgvStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlUpdate.ResumeLayout(False)
        Me.pnlUpdate.PerformLayout()
        CType(Me.nudCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuComMenu As StoM.AppMenu
    Friend WithEvents メニューToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlSearch As StoM.AppPanel
    Friend WithEvents mnuItem As StoM.AppMenuItem
    Friend WithEvents AppMenuLine1 As StoM.AppMenuLine
    Friend WithEvents mnuVersion As StoM.AppMenuItem
    Friend WithEvents AppMenuLine2 As StoM.AppMenuLine
    Friend WithEvents mnuEnd As StoM.AppMenuItem
    Friend WithEvents AppMenuLine3 As StoM.AppMenuLine
    Friend WithEvents mnuSetEdit As StoM.AppMenuItem
    Friend WithEvents lblTitle As StoM.AppLabel
    Friend WithEvents mnuMenu As StoM.AppMenuItem
    Friend WithEvents lblSearch As StoM.AppLabel
    Friend WithEvents mnuReadme As StoM.AppMenuItem
    Friend WithEvents dgvStock As StoM.AppDataGridView
    Friend WithEvents mnuInOut As StoM.AppMenuItem
    Friend WithEvents pnlMenu As StoM.AppPanel
    Friend WithEvents btnInOut As StoM.AppButton
    Friend WithEvents btnItem As StoM.AppButton
    Friend WithEvents lblMenu As StoM.AppLabel
    Friend WithEvents btnSearch As StoM.AppButton
    Friend WithEvents lblItemCode_Sch As StoM.AppLabel
    Friend WithEvents txtItemCode_Sch As StoM.AppTextBox
    Friend WithEvents AppLabel1 As StoM.AppLabel
    Friend WithEvents txtItemName_Sch As StoM.AppTextBox
    Friend WithEvents btnReset As StoM.AppButton
    Friend WithEvents btnExcel As StoM.AppButton
    Friend WithEvents mnuExcel As StoM.AppMenuItem
    Friend WithEvents btnEnd As StoM.AppButton
    Friend WithEvents btnSetEdit As StoM.AppButton
    Friend WithEvents pnlUpdate As StoM.AppPanel
    Friend WithEvents btnUpdateClear As StoM.AppButton
    Friend WithEvents AppLabel3 As StoM.AppLabel
    Friend WithEvents cboItemCode As StoM.AppComboBox
    Friend WithEvents cboInOutType As StoM.AppComboBox
    Friend WithEvents AppLabel2 As StoM.AppLabel
    Friend WithEvents nudCount As StoM.AppNumericUpDown
    Friend WithEvents btnUpdate As StoM.AppButton
    Friend WithEvents AppLabel4 As StoM.AppLabel
    Friend WithEvents AppLabel5 As StoM.AppLabel
    Friend WithEvents mnuUpdate As StoM.AppMenuItem
    Friend WithEvents mnuUpdateClear As StoM.AppMenuItem
End Class

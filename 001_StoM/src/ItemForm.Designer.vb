<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemForm
    Inherits BaseForm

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

#Region "Windows フォーム デザイナで生成されたコード"

    Private components As System.ComponentModel.IContainer

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuComMenu = New StoM.AppMenu(Me.components)
        Me.mnuMenu = New StoM.AppMenuItem(Me.components)
        Me.mnuNewData = New StoM.AppMenuItem(Me.components)
        Me.mnuUpdate = New StoM.AppMenuItem(Me.components)
        Me.mnuDelete = New StoM.AppMenuItem(Me.components)
        Me.mnuExcel = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine3 = New StoM.AppMenuLine(Me.components)
        Me.mnuMainMenu = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine1 = New StoM.AppMenuLine(Me.components)
        Me.mnuReadme = New StoM.AppMenuItem(Me.components)
        Me.mnuVersion = New StoM.AppMenuItem(Me.components)
        Me.AppMenuLine2 = New StoM.AppMenuLine(Me.components)
        Me.mnuEnd = New StoM.AppMenuItem(Me.components)
        Me.dgvItem = New StoM.AppDataGridView(Me.components)
        Me.pnlUpdate = New StoM.AppPanel(Me.components)
        Me.cboUnit = New StoM.AppComboBox(Me.components)
        Me.txtItemCode = New StoM.AppTextBox(Me.components)
        Me.AppLabel3 = New StoM.AppLabel(Me.components)
        Me.AppLabel2 = New StoM.AppLabel(Me.components)
        Me.nudOrderline = New StoM.AppNumericUpDown(Me.components)
        Me.btnUpdate = New StoM.AppButton(Me.components)
        Me.AppLabel1 = New StoM.AppLabel(Me.components)
        Me.txtItemName = New StoM.AppTextBox(Me.components)
        Me.btnDelete = New StoM.AppButton(Me.components)
        Me.lblItemCode_Sch = New StoM.AppLabel(Me.components)
        Me.lblmode = New StoM.AppLabel(Me.components)
        Me.btnBack = New StoM.AppButton(Me.components)
        Me.btnNewData = New StoM.AppButton(Me.components)
        Me.pnlSearch = New StoM.AppPanel(Me.components)
        Me.btnReset = New StoM.AppButton(Me.components)
        Me.AppLabel4 = New StoM.AppLabel(Me.components)
        Me.txtItemName_Sch = New StoM.AppTextBox(Me.components)
        Me.btnSearch = New StoM.AppButton(Me.components)
        Me.AppLabel5 = New StoM.AppLabel(Me.components)
        Me.txtItemCode_Sch = New StoM.AppTextBox(Me.components)
        Me.lblSearch = New StoM.AppLabel(Me.components)
        Me.btnExcel = New StoM.AppButton(Me.components)
        Me.mnuComMenu.SuspendLayout()
        CType(Me.dgvItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUpdate.SuspendLayout()
        CType(Me.nudOrderline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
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
        Me.mnuComMenu.TabIndex = 1
        Me.mnuComMenu.Text = "AppMenu1"
        '
        'mnuMenu
        '
        Me.mnuMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewData, Me.mnuUpdate, Me.mnuDelete, Me.mnuExcel, Me.AppMenuLine3, Me.mnuMainMenu, Me.AppMenuLine1, Me.mnuReadme, Me.mnuVersion, Me.AppMenuLine2, Me.mnuEnd})
        Me.mnuMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(75, 20)
        Me.mnuMenu.Text = "メニュー"
        '
        'mnuNewData
        '
        Me.mnuNewData.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNewData.Size = New System.Drawing.Size(263, 22)
        Me.mnuNewData.Text = "新規作成"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuUpdate.Size = New System.Drawing.Size(263, 22)
        Me.mnuUpdate.Text = "更新"
        '
        'mnuDelete
        '
        Me.mnuDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDelete.Size = New System.Drawing.Size(263, 22)
        Me.mnuDelete.Text = "削除"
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
        'dgvItem
        '
        Me.dgvItem.AllowUserToAddRows = False
        Me.dgvItem.AllowUserToDeleteRows = False
        Me.dgvItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvItem.Location = New System.Drawing.Point(10, 119)
        Me.dgvItem.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvItem.Name = "dgvItem"
        Me.dgvItem.ReadOnly = True
        Me.dgvItem.RowTemplate.Height = 21
        Me.dgvItem.Size = New System.Drawing.Size(435, 365)
        Me.dgvItem.TabIndex = 1
        '
        'pnlUpdate
        '
        Me.pnlUpdate.BackColor = System.Drawing.Color.White
        Me.pnlUpdate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUpdate.Controls.Add(Me.cboUnit)
        Me.pnlUpdate.Controls.Add(Me.txtItemCode)
        Me.pnlUpdate.Controls.Add(Me.AppLabel3)
        Me.pnlUpdate.Controls.Add(Me.AppLabel2)
        Me.pnlUpdate.Controls.Add(Me.nudOrderline)
        Me.pnlUpdate.Controls.Add(Me.btnUpdate)
        Me.pnlUpdate.Controls.Add(Me.AppLabel1)
        Me.pnlUpdate.Controls.Add(Me.txtItemName)
        Me.pnlUpdate.Controls.Add(Me.btnDelete)
        Me.pnlUpdate.Controls.Add(Me.lblItemCode_Sch)
        Me.pnlUpdate.Controls.Add(Me.lblmode)
        Me.pnlUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlUpdate.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlUpdate.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.pnlUpdate.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.pnlUpdate.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlUpdate.GradationFlag = False
        Me.pnlUpdate.Location = New System.Drawing.Point(444, 119)
        Me.pnlUpdate.Name = "pnlUpdate"
        Me.pnlUpdate.Size = New System.Drawing.Size(240, 335)
        Me.pnlUpdate.TabIndex = 2
        '
        'cboUnit
        '
        Me.cboUnit.ActiveBackColor = System.Drawing.Color.White
        Me.cboUnit.BackColor = System.Drawing.Color.White
        Me.cboUnit.BaseBackColor = System.Drawing.Color.White
        Me.cboUnit.BoundColumn = 1
        Me.cboUnit.ColumnWidth = "80"
        Me.cboUnit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboUnit.DropDownWidth = 80
        Me.cboUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboUnit.FormattingEnabled = True
        Me.cboUnit.LimitToList = False
        Me.cboUnit.Location = New System.Drawing.Point(73, 94)
        Me.cboUnit.Margin = New System.Windows.Forms.Padding(0)
        Me.cboUnit.MaxColCount = 1
        Me.cboUnit.Name = "cboUnit"
        Me.cboUnit.Size = New System.Drawing.Size(80, 21)
        Me.cboUnit.TabIndex = 5
        Me.cboUnit.Text = "99999999"
        '
        'txtItemCode
        '
        Me.txtItemCode.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.txtItemCode.BackColor = System.Drawing.Color.Cornsilk
        Me.txtItemCode.BaseBackColor = System.Drawing.Color.Cornsilk
        Me.txtItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemCode.Location = New System.Drawing.Point(73, 6)
        Me.txtItemCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(79, 20)
        Me.txtItemCode.TabIndex = 0
        Me.txtItemCode.Text = "12345678901234567890"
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
        Me.AppLabel3.Location = New System.Drawing.Point(32, 97)
        Me.AppLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel3.MouseLeaveChangeFlag = False
        Me.AppLabel3.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel3.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel3.MouseLeaveChangeText = ""
        Me.AppLabel3.Name = "AppLabel3"
        Me.AppLabel3.Size = New System.Drawing.Size(35, 13)
        Me.AppLabel3.TabIndex = 25
        Me.AppLabel3.Text = "単位"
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
        Me.AppLabel2.Location = New System.Drawing.Point(18, 66)
        Me.AppLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.AppLabel2.MouseLeaveChangeFlag = False
        Me.AppLabel2.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppLabel2.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.AppLabel2.MouseLeaveChangeText = ""
        Me.AppLabel2.Name = "AppLabel2"
        Me.AppLabel2.Size = New System.Drawing.Size(49, 13)
        Me.AppLabel2.TabIndex = 24
        Me.AppLabel2.Text = "注意点"
        '
        'nudOrderline
        '
        Me.nudOrderline.ActiveBackColor = System.Drawing.Color.White
        Me.nudOrderline.BackColor = System.Drawing.Color.White
        Me.nudOrderline.BaseBackColor = System.Drawing.Color.White
        Me.nudOrderline.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOrderline.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudOrderline.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nudOrderline.Location = New System.Drawing.Point(73, 64)
        Me.nudOrderline.Margin = New System.Windows.Forms.Padding(0)
        Me.nudOrderline.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudOrderline.Name = "nudOrderline"
        Me.nudOrderline.Size = New System.Drawing.Size(80, 20)
        Me.nudOrderline.TabIndex = 4
        Me.nudOrderline.TextActiveSelect = True
        Me.nudOrderline.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudOrderline.Value = New Decimal(New Integer() {99999999, 0, 0, 0})
        '
        'btnUpdate
        '
        Me.btnUpdate.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.AutoEllipsis = True
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(154, 299)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpdate.MouseLeaveChangeFlag = False
        Me.btnUpdate.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUpdate.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnUpdate.MouseLeaveChangeText = ""
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdate.TabIndex = 7
        Me.btnUpdate.Text = "更新"
        Me.btnUpdate.UseVisualStyleBackColor = True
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
        Me.AppLabel1.Location = New System.Drawing.Point(18, 37)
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
        'txtItemName
        '
        Me.txtItemName.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.txtItemName.BackColor = System.Drawing.Color.Cornsilk
        Me.txtItemName.BaseBackColor = System.Drawing.Color.Cornsilk
        Me.txtItemName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemName.Location = New System.Drawing.Point(73, 35)
        Me.txtItemName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(150, 20)
        Me.txtItemName.TabIndex = 1
        Me.txtItemName.Text = "12345678901234567890"
        '
        'btnDelete
        '
        Me.btnDelete.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Red
        Me.btnDelete.Location = New System.Drawing.Point(68, 299)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.MouseLeaveChangeFlag = False
        Me.btnDelete.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnDelete.MouseLeaveChangeText = ""
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 25)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "削除"
        Me.btnDelete.UseVisualStyleBackColor = True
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
        Me.lblItemCode_Sch.Location = New System.Drawing.Point(18, 9)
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
        'lblmode
        '
        Me.lblmode.AutoEllipsis = True
        Me.lblmode.BackColor = System.Drawing.Color.LightCyan
        Me.lblmode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblmode.GradationBorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblmode.GradationColor1 = System.Drawing.SystemColors.ControlLight
        Me.lblmode.GradationColor2 = System.Drawing.SystemColors.ControlDark
        Me.lblmode.GradationDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblmode.GradationFlag = False
        Me.lblmode.Location = New System.Drawing.Point(160, 6)
        Me.lblmode.Margin = New System.Windows.Forms.Padding(0)
        Me.lblmode.MouseLeaveChangeFlag = False
        Me.lblmode.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblmode.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.lblmode.MouseLeaveChangeText = ""
        Me.lblmode.Name = "lblmode"
        Me.lblmode.Padding = New System.Windows.Forms.Padding(2)
        Me.lblmode.Size = New System.Drawing.Size(48, 22)
        Me.lblmode.TabIndex = 10
        Me.lblmode.Text = "新規"
        '
        'btnBack
        '
        Me.btnBack.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnBack.AutoEllipsis = True
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBack.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Location = New System.Drawing.Point(609, 460)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBack.MouseLeaveChangeFlag = False
        Me.btnBack.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.MouseLeaveChangeText = ""
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 25)
        Me.btnBack.TabIndex = 5
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNewData
        '
        Me.btnNewData.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnNewData.AutoEllipsis = True
        Me.btnNewData.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewData.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnNewData.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNewData.Location = New System.Drawing.Point(452, 460)
        Me.btnNewData.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewData.MouseLeaveChangeFlag = False
        Me.btnNewData.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNewData.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnNewData.MouseLeaveChangeText = ""
        Me.btnNewData.Name = "btnNewData"
        Me.btnNewData.Size = New System.Drawing.Size(75, 25)
        Me.btnNewData.TabIndex = 3
        Me.btnNewData.Text = "新規作成"
        Me.btnNewData.UseVisualStyleBackColor = True
        '
        'pnlSearch
        '
        Me.pnlSearch.BackColor = System.Drawing.Color.White
        Me.pnlSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.pnlSearch.Location = New System.Drawing.Point(9, 35)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(675, 85)
        Me.pnlSearch.TabIndex = 0
        '
        'btnReset
        '
        Me.btnReset.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnReset.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnReset.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnReset.Location = New System.Drawing.Point(588, 49)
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
        Me.AppLabel4.Location = New System.Drawing.Point(4, 56)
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
        Me.txtItemName_Sch.Location = New System.Drawing.Point(59, 54)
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
        Me.btnSearch.Location = New System.Drawing.Point(504, 49)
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
        Me.AppLabel5.Location = New System.Drawing.Point(4, 32)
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
        Me.txtItemCode_Sch.Location = New System.Drawing.Point(59, 29)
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
        Me.lblSearch.Text = "商品検索"
        '
        'btnExcel
        '
        Me.btnExcel.ActiveBackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.AutoEllipsis = True
        Me.btnExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.BaseBackColor = System.Drawing.SystemColors.Control
        Me.btnExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(531, 460)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcel.MouseLeaveChangeFlag = False
        Me.btnExcel.MouseLeaveChangeFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExcel.MouseLeaveChangeFontColor = System.Drawing.SystemColors.ControlText
        Me.btnExcel.MouseLeaveChangeText = ""
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(75, 25)
        Me.btnExcel.TabIndex = 4
        Me.btnExcel.Text = "Excel"
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'ItemForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(694, 493)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.btnNewData)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.dgvItem)
        Me.Controls.Add(Me.pnlUpdate)
        Me.Controls.Add(Me.mnuComMenu)
        Me.Name = "ItemForm"
        Me.Text = "商品マスタ"
        Me.mnuComMenu.ResumeLayout(False)
        Me.mnuComMenu.PerformLayout()
        CType(Me.dgvItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUpdate.ResumeLayout(False)
        Me.pnlUpdate.PerformLayout()
        CType(Me.nudOrderline, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuComMenu As StoM.AppMenu
    Friend WithEvents mnuMenu As StoM.AppMenuItem
    Friend WithEvents mnuNewData As StoM.AppMenuItem
    Friend WithEvents AppMenuLine3 As StoM.AppMenuLine
    Friend WithEvents mnuUpdate As StoM.AppMenuItem
    Friend WithEvents mnuMainMenu As StoM.AppMenuItem
    Friend WithEvents AppMenuLine1 As StoM.AppMenuLine
    Friend WithEvents mnuReadme As StoM.AppMenuItem
    Friend WithEvents mnuVersion As StoM.AppMenuItem
    Friend WithEvents AppMenuLine2 As StoM.AppMenuLine
    Friend WithEvents mnuEnd As StoM.AppMenuItem
    Friend WithEvents dgvItem As StoM.AppDataGridView
    Friend WithEvents pnlUpdate As StoM.AppPanel
    Friend WithEvents btnUpdate As StoM.AppButton
    Friend WithEvents AppLabel1 As StoM.AppLabel
    Friend WithEvents txtItemName As StoM.AppTextBox
    Friend WithEvents btnDelete As StoM.AppButton
    Friend WithEvents lblItemCode_Sch As StoM.AppLabel
    Friend WithEvents lblmode As StoM.AppLabel
    Friend WithEvents AppLabel3 As StoM.AppLabel
    Friend WithEvents AppLabel2 As StoM.AppLabel
    Friend WithEvents nudOrderline As StoM.AppNumericUpDown
    Friend WithEvents mnuDelete As StoM.AppMenuItem
    Friend WithEvents btnBack As StoM.AppButton
    Friend WithEvents btnNewData As StoM.AppButton
    Friend WithEvents pnlSearch As StoM.AppPanel
    Friend WithEvents btnReset As StoM.AppButton
    Friend WithEvents AppLabel4 As StoM.AppLabel
    Friend WithEvents txtItemName_Sch As StoM.AppTextBox
    Friend WithEvents btnSearch As StoM.AppButton
    Friend WithEvents AppLabel5 As StoM.AppLabel
    Friend WithEvents txtItemCode_Sch As StoM.AppTextBox
    Friend WithEvents lblSearch As StoM.AppLabel
    Friend WithEvents btnExcel As StoM.AppButton
    Friend WithEvents txtItemCode As StoM.AppTextBox
    Friend WithEvents mnuExcel As StoM.AppMenuItem
    Friend WithEvents cboUnit As StoM.AppComboBox

#End Region

End Class

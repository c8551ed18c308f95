Partial Class mFrmSYOHN_SELECT
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim URITAXCellStyle As System.Windows.Forms.DataGridViewCellStyle
        Dim MIXCellStyle As System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CDCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim SYOHNNMCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim BUMONCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim MAKERCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CLASSECellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DKINCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim TEIKACellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim UKINCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        URITAXCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        MIXCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblTITLE = New System.Windows.Forms.Label
        Me.dgvBody = New System.Windows.Forms.DataGridView
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86
        Me.lbl部門 = New System.Windows.Forms.Label
        Me.lbl部門から = New System.Windows.Forms.Label
        Me.txt部門F = New NnsTextBox.NnsTextBox
        Me.lbl部門名F = New System.Windows.Forms.Label
        Me.txt部門T = New NnsTextBox.NnsTextBox
        Me.lbl部門名T = New System.Windows.Forms.Label
        Me.lblメーカー = New System.Windows.Forms.Label
        Me.lblメーカーから = New System.Windows.Forms.Label
        Me.txtメーカーF = New NnsTextBox.NnsTextBox
        Me.lblメーカー名F = New System.Windows.Forms.Label
        Me.txtメーカーT = New NnsTextBox.NnsTextBox
        Me.lblメーカー名T = New System.Windows.Forms.Label
        Me.lblクラス = New System.Windows.Forms.Label
        Me.lblクラスから = New System.Windows.Forms.Label
        Me.txtクラスF = New NnsTextBox.NnsTextBox
        Me.txtクラスT = New NnsTextBox.NnsTextBox
        Me.lbl登録日付 = New System.Windows.Forms.Label
        Me.lbl登録日付から = New System.Windows.Forms.Label
        Me.txt登録日付F = New NnsTextBox.NnsTextBox
        Me.txt登録日付T = New NnsTextBox.NnsTextBox
        Me.lbl棚番号 = New System.Windows.Forms.Label
        Me.lbl棚番号から = New System.Windows.Forms.Label
        Me.txt棚番号F = New NnsTextBox.NnsTextBox
        Me.txt棚番号T = New NnsTextBox.NnsTextBox
        Me.lblクラス名F = New System.Windows.Forms.Label
        Me.lblクラス名T = New System.Windows.Forms.Label
        Me.lbl店舗 = New System.Windows.Forms.Label
        Me.txt店舗 = New NnsTextBox.NnsTextBox
        Me.lbl店舗名 = New System.Windows.Forms.Label
        Me.cbo店舗 = New System.Windows.Forms.ComboBox
        Me.cbo部門F = New System.Windows.Forms.ComboBox
        Me.cboメーカーF = New System.Windows.Forms.ComboBox
        Me.cboクラスF = New System.Windows.Forms.ComboBox
        Me.cbo部門T = New System.Windows.Forms.ComboBox
        Me.cboメーカーT = New System.Windows.Forms.ComboBox
        Me.cboクラスT = New System.Windows.Forms.ComboBox
        Me.lbl商品名 = New System.Windows.Forms.Label
        Me.txt商品名 = New NnsTextBox.NnsTextBox
        Me.gbx検索方法 = New System.Windows.Forms.GroupBox
        Me.rbn部分一致 = New System.Windows.Forms.RadioButton
        Me.rbn前方一致 = New System.Windows.Forms.RadioButton
        Me.pnlHead = New System.Windows.Forms.Panel
        Me.cbo仕入 = New System.Windows.Forms.ComboBox
        Me.lblSiire_NM = New System.Windows.Forms.Label
        Me.txtSiire_CD = New NnsTextBox.NnsTextBox
        Me.lblSiire = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbn対象 = New System.Windows.Forms.RadioButton
        Me.rbn対象外 = New System.Windows.Forms.RadioButton
        Me.txtレポートT = New NnsTextBox.NnsTextBox
        Me.txt価格T = New NnsTextBox.NnsTextBox
        Me.txtレポートF = New NnsTextBox.NnsTextBox
        Me.lblレポートから = New System.Windows.Forms.Label
        Me.txt価格F = New NnsTextBox.NnsTextBox
        Me.lblレポート = New System.Windows.Forms.Label
        Me.lbl売単価から = New System.Windows.Forms.Label
        Me.pnl価格 = New System.Windows.Forms.Panel
        Me.rbn定価 = New System.Windows.Forms.RadioButton
        Me.rbn売単価 = New System.Windows.Forms.RadioButton
        Me.lblDummy = New System.Windows.Forms.Label
        Me.txt商品番号 = New NnsTextBox.NnsTextBox
        Me.lbl商品番号Memo = New System.Windows.Forms.Label
        Me.lbl商品番号 = New System.Windows.Forms.Label
        Me.lblMemo1 = New System.Windows.Forms.Label
        Me.CD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SyohnNm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bumon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Maker = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Classe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dkin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TEIKA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UKIN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.URITAX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DKINS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UKINS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DKINZ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UKINZ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEL = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx検索方法.SuspendLayout()
        Me.pnlHead.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl価格.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTITLE
        '
        Me.lblTITLE.BackColor = System.Drawing.Color.Blue
        Me.lblTITLE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTITLE.ForeColor = System.Drawing.Color.Yellow
        Me.lblTITLE.Location = New System.Drawing.Point(4, 4)
        Me.lblTITLE.Name = "lblTITLE"
        Me.lblTITLE.Size = New System.Drawing.Size(788, 28)
        Me.lblTITLE.TabIndex = 78
        Me.lblTITLE.Text = "商品マスタ選択"
        Me.lblTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvBody
        '
        Me.dgvBody.AllowUserToAddRows = False
        Me.dgvBody.AllowUserToDeleteRows = False
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        dataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBody.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.dgvBody.ColumnHeadersHeight = 24
        Me.dgvBody.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvBody.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CD, Me.SyohnNm, Me.Bumon, Me.Maker, Me.Classe, Me.Dkin, Me.TEIKA, Me.UKIN, Me.URITAX, Me.MIX, Me.DKINS, Me.UKINS, Me.DKINZ, Me.UKINZ, Me.SEL})
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBody.DefaultCellStyle = dataGridViewCellStyle2
        Me.dgvBody.Location = New System.Drawing.Point(4, 232)
        Me.dgvBody.Name = "dgvBody"
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        dataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBody.RowHeadersDefaultCellStyle = dataGridViewCellStyle3
        Me.dgvBody.RowHeadersVisible = False
        Me.dgvBody.RowHeadersWidth = 4
        Me.dgvBody.RowTemplate.Height = 21
        Me.dgvBody.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvBody.Size = New System.Drawing.Size(788, 342)
        Me.dgvBody.TabIndex = 7
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 608)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(796, 92)
        Me.CntFP.TabIndex = 95
        '
        'lbl部門
        '
        Me.lbl部門.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門.Enabled = False
        Me.lbl部門.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門.Location = New System.Drawing.Point(12, 26)
        Me.lbl部門.Name = "lbl部門"
        Me.lbl部門.Size = New System.Drawing.Size(120, 20)
        Me.lbl部門.TabIndex = 0
        Me.lbl部門.Text = "部門ｺｰﾄﾞ*:"
        Me.lbl部門.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl部門.Visible = False
        '
        'lbl部門から
        '
        Me.lbl部門から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門から.Enabled = False
        Me.lbl部門から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門から.Location = New System.Drawing.Point(416, 26)
        Me.lbl部門から.Name = "lbl部門から"
        Me.lbl部門から.Size = New System.Drawing.Size(20, 20)
        Me.lbl部門から.TabIndex = 2
        Me.lbl部門から.Text = "～"
        Me.lbl部門から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl部門から.Visible = False
        '
        'txt部門F
        '
        Me.txt部門F.Enabled = False
        Me.txt部門F.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門F.Location = New System.Drawing.Point(132, 26)
        Me.txt部門F.MaxLength = 4
        Me.txt部門F.Name = "txt部門F"
        Me.txt部門F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt部門F.NnsDecimal = 0
        Me.txt部門F.NnsDefault = ""
        Me.txt部門F.NnsErrValue = False
        Me.txt部門F.NnsExitCheck = True
        Me.txt部門F.NnsFormat = "#0"
        Me.txt部門F.NnsMaxByte = 4
        Me.txt部門F.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt部門F.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt部門F.NnsMsg = ""
        Me.txt部門F.NnsNextFocus = True
        Me.txt部門F.NnsOnlyChar = ""
        Me.txt部門F.NnsSelAll = True
        Me.txt部門F.Nnsﾏｲﾅｽ = False
        Me.txt部門F.Size = New System.Drawing.Size(92, 20)
        Me.txt部門F.TabIndex = 2
        Me.txt部門F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門F.Visible = False
        '
        'lbl部門名F
        '
        Me.lbl部門名F.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl部門名F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名F.Enabled = False
        Me.lbl部門名F.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名F.Location = New System.Drawing.Point(244, 26)
        Me.lbl部門名F.Name = "lbl部門名F"
        Me.lbl部門名F.Size = New System.Drawing.Size(172, 20)
        Me.lbl部門名F.TabIndex = 10
        Me.lbl部門名F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl部門名F.Visible = False
        '
        'txt部門T
        '
        Me.txt部門T.Enabled = False
        Me.txt部門T.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門T.Location = New System.Drawing.Point(436, 26)
        Me.txt部門T.MaxLength = 4
        Me.txt部門T.Name = "txt部門T"
        Me.txt部門T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt部門T.NnsDecimal = 0
        Me.txt部門T.NnsDefault = ""
        Me.txt部門T.NnsErrValue = False
        Me.txt部門T.NnsExitCheck = True
        Me.txt部門T.NnsFormat = "#0"
        Me.txt部門T.NnsMaxByte = 4
        Me.txt部門T.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt部門T.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt部門T.NnsMsg = ""
        Me.txt部門T.NnsNextFocus = True
        Me.txt部門T.NnsOnlyChar = ""
        Me.txt部門T.NnsSelAll = True
        Me.txt部門T.Nnsﾏｲﾅｽ = False
        Me.txt部門T.Size = New System.Drawing.Size(92, 20)
        Me.txt部門T.TabIndex = 3
        Me.txt部門T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門T.Visible = False
        '
        'lbl部門名T
        '
        Me.lbl部門名T.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl部門名T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名T.Enabled = False
        Me.lbl部門名T.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名T.Location = New System.Drawing.Point(548, 26)
        Me.lbl部門名T.Name = "lbl部門名T"
        Me.lbl部門名T.Size = New System.Drawing.Size(172, 20)
        Me.lbl部門名T.TabIndex = 13
        Me.lbl部門名T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl部門名T.Visible = False
        '
        'lblメーカー
        '
        Me.lblメーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカー.Enabled = False
        Me.lblメーカー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカー.Location = New System.Drawing.Point(12, 48)
        Me.lblメーカー.Name = "lblメーカー"
        Me.lblメーカー.Size = New System.Drawing.Size(120, 20)
        Me.lblメーカー.TabIndex = 14
        Me.lblメーカー.Text = "メーカーｺｰﾄﾞ*:"
        Me.lblメーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblメーカー.Visible = False
        '
        'lblメーカーから
        '
        Me.lblメーカーから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカーから.Enabled = False
        Me.lblメーカーから.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカーから.Location = New System.Drawing.Point(416, 48)
        Me.lblメーカーから.Name = "lblメーカーから"
        Me.lblメーカーから.Size = New System.Drawing.Size(20, 20)
        Me.lblメーカーから.TabIndex = 15
        Me.lblメーカーから.Text = "～"
        Me.lblメーカーから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblメーカーから.Visible = False
        '
        'txtメーカーF
        '
        Me.txtメーカーF.Enabled = False
        Me.txtメーカーF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカーF.Location = New System.Drawing.Point(132, 48)
        Me.txtメーカーF.MaxLength = 9
        Me.txtメーカーF.Name = "txtメーカーF"
        Me.txtメーカーF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtメーカーF.NnsDecimal = 0
        Me.txtメーカーF.NnsDefault = ""
        Me.txtメーカーF.NnsErrValue = False
        Me.txtメーカーF.NnsExitCheck = True
        Me.txtメーカーF.NnsFormat = "#0"
        Me.txtメーカーF.NnsMaxByte = 9
        Me.txtメーカーF.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtメーカーF.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカーF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txtメーカーF.NnsMsg = ""
        Me.txtメーカーF.NnsNextFocus = True
        Me.txtメーカーF.NnsOnlyChar = ""
        Me.txtメーカーF.NnsSelAll = True
        Me.txtメーカーF.Nnsﾏｲﾅｽ = False
        Me.txtメーカーF.Size = New System.Drawing.Size(92, 20)
        Me.txtメーカーF.TabIndex = 4
        Me.txtメーカーF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカーF.Visible = False
        '
        'lblメーカー名F
        '
        Me.lblメーカー名F.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblメーカー名F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカー名F.Enabled = False
        Me.lblメーカー名F.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカー名F.Location = New System.Drawing.Point(244, 48)
        Me.lblメーカー名F.Name = "lblメーカー名F"
        Me.lblメーカー名F.Size = New System.Drawing.Size(172, 20)
        Me.lblメーカー名F.TabIndex = 17
        Me.lblメーカー名F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblメーカー名F.Visible = False
        '
        'txtメーカーT
        '
        Me.txtメーカーT.Enabled = False
        Me.txtメーカーT.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカーT.Location = New System.Drawing.Point(436, 48)
        Me.txtメーカーT.MaxLength = 9
        Me.txtメーカーT.Name = "txtメーカーT"
        Me.txtメーカーT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtメーカーT.NnsDecimal = 0
        Me.txtメーカーT.NnsDefault = ""
        Me.txtメーカーT.NnsErrValue = False
        Me.txtメーカーT.NnsExitCheck = True
        Me.txtメーカーT.NnsFormat = "#0"
        Me.txtメーカーT.NnsMaxByte = 9
        Me.txtメーカーT.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtメーカーT.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカーT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txtメーカーT.NnsMsg = ""
        Me.txtメーカーT.NnsNextFocus = True
        Me.txtメーカーT.NnsOnlyChar = ""
        Me.txtメーカーT.NnsSelAll = True
        Me.txtメーカーT.Nnsﾏｲﾅｽ = False
        Me.txtメーカーT.Size = New System.Drawing.Size(92, 20)
        Me.txtメーカーT.TabIndex = 5
        Me.txtメーカーT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカーT.Visible = False
        '
        'lblメーカー名T
        '
        Me.lblメーカー名T.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblメーカー名T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカー名T.Enabled = False
        Me.lblメーカー名T.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカー名T.Location = New System.Drawing.Point(548, 48)
        Me.lblメーカー名T.Name = "lblメーカー名T"
        Me.lblメーカー名T.Size = New System.Drawing.Size(172, 20)
        Me.lblメーカー名T.TabIndex = 19
        Me.lblメーカー名T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblメーカー名T.Visible = False
        '
        'lblクラス
        '
        Me.lblクラス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス.Enabled = False
        Me.lblクラス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス.Location = New System.Drawing.Point(12, 70)
        Me.lblクラス.Name = "lblクラス"
        Me.lblクラス.Size = New System.Drawing.Size(120, 20)
        Me.lblクラス.TabIndex = 20
        Me.lblクラス.Text = "クラスｺｰﾄﾞ *:"
        Me.lblクラス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblクラス.Visible = False
        '
        'lblクラスから
        '
        Me.lblクラスから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラスから.Enabled = False
        Me.lblクラスから.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラスから.Location = New System.Drawing.Point(416, 70)
        Me.lblクラスから.Name = "lblクラスから"
        Me.lblクラスから.Size = New System.Drawing.Size(20, 20)
        Me.lblクラスから.TabIndex = 21
        Me.lblクラスから.Text = "～"
        Me.lblクラスから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblクラスから.Visible = False
        '
        'txtクラスF
        '
        Me.txtクラスF.Enabled = False
        Me.txtクラスF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラスF.Location = New System.Drawing.Point(132, 70)
        Me.txtクラスF.MaxLength = 4
        Me.txtクラスF.Name = "txtクラスF"
        Me.txtクラスF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtクラスF.NnsDecimal = 0
        Me.txtクラスF.NnsDefault = ""
        Me.txtクラスF.NnsErrValue = False
        Me.txtクラスF.NnsExitCheck = True
        Me.txtクラスF.NnsFormat = "#0"
        Me.txtクラスF.NnsMaxByte = 4
        Me.txtクラスF.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtクラスF.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtクラスF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txtクラスF.NnsMsg = ""
        Me.txtクラスF.NnsNextFocus = True
        Me.txtクラスF.NnsOnlyChar = ""
        Me.txtクラスF.NnsSelAll = True
        Me.txtクラスF.Nnsﾏｲﾅｽ = False
        Me.txtクラスF.Size = New System.Drawing.Size(92, 20)
        Me.txtクラスF.TabIndex = 6
        Me.txtクラスF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtクラスF.Visible = False
        '
        'txtクラスT
        '
        Me.txtクラスT.Enabled = False
        Me.txtクラスT.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラスT.Location = New System.Drawing.Point(436, 70)
        Me.txtクラスT.MaxLength = 4
        Me.txtクラスT.Name = "txtクラスT"
        Me.txtクラスT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtクラスT.NnsDecimal = 0
        Me.txtクラスT.NnsDefault = ""
        Me.txtクラスT.NnsErrValue = False
        Me.txtクラスT.NnsExitCheck = True
        Me.txtクラスT.NnsFormat = "#0"
        Me.txtクラスT.NnsMaxByte = 4
        Me.txtクラスT.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtクラスT.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtクラスT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txtクラスT.NnsMsg = ""
        Me.txtクラスT.NnsNextFocus = True
        Me.txtクラスT.NnsOnlyChar = ""
        Me.txtクラスT.NnsSelAll = True
        Me.txtクラスT.Nnsﾏｲﾅｽ = False
        Me.txtクラスT.Size = New System.Drawing.Size(92, 20)
        Me.txtクラスT.TabIndex = 7
        Me.txtクラスT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtクラスT.Visible = False
        '
        'lbl登録日付
        '
        Me.lbl登録日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日付.Enabled = False
        Me.lbl登録日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日付.Location = New System.Drawing.Point(12, 92)
        Me.lbl登録日付.Name = "lbl登録日付"
        Me.lbl登録日付.Size = New System.Drawing.Size(120, 20)
        Me.lbl登録日付.TabIndex = 25
        Me.lbl登録日付.Text = "登録日付 :"
        Me.lbl登録日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl登録日付.Visible = False
        '
        'lbl登録日付から
        '
        Me.lbl登録日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日付から.Enabled = False
        Me.lbl登録日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日付から.Location = New System.Drawing.Point(224, 92)
        Me.lbl登録日付から.Name = "lbl登録日付から"
        Me.lbl登録日付から.Size = New System.Drawing.Size(20, 20)
        Me.lbl登録日付から.TabIndex = 26
        Me.lbl登録日付から.Text = "～"
        Me.lbl登録日付から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl登録日付から.Visible = False
        '
        'txt登録日付F
        '
        Me.txt登録日付F.Enabled = False
        Me.txt登録日付F.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日付F.Location = New System.Drawing.Point(132, 92)
        Me.txt登録日付F.Name = "txt登録日付F"
        Me.txt登録日付F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt登録日付F.NnsDecimal = 0
        Me.txt登録日付F.NnsDefault = ""
        Me.txt登録日付F.NnsErrValue = False
        Me.txt登録日付F.NnsExitCheck = True
        Me.txt登録日付F.NnsFormat = ""
        Me.txt登録日付F.NnsMaxByte = 32767
        Me.txt登録日付F.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt登録日付F.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt登録日付F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DAY_TIME
        Me.txt登録日付F.NnsMsg = "入力は 日付 です。"
        Me.txt登録日付F.NnsNextFocus = True
        Me.txt登録日付F.NnsOnlyChar = ""
        Me.txt登録日付F.NnsSelAll = True
        Me.txt登録日付F.Nnsﾏｲﾅｽ = False
        Me.txt登録日付F.Size = New System.Drawing.Size(92, 20)
        Me.txt登録日付F.TabIndex = 8
        Me.txt登録日付F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt登録日付F.Visible = False
        '
        'txt登録日付T
        '
        Me.txt登録日付T.Enabled = False
        Me.txt登録日付T.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日付T.Location = New System.Drawing.Point(244, 92)
        Me.txt登録日付T.Name = "txt登録日付T"
        Me.txt登録日付T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt登録日付T.NnsDecimal = 0
        Me.txt登録日付T.NnsDefault = ""
        Me.txt登録日付T.NnsErrValue = False
        Me.txt登録日付T.NnsExitCheck = True
        Me.txt登録日付T.NnsFormat = ""
        Me.txt登録日付T.NnsMaxByte = 32767
        Me.txt登録日付T.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt登録日付T.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt登録日付T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DAY_TIME
        Me.txt登録日付T.NnsMsg = "入力は 日付 です。"
        Me.txt登録日付T.NnsNextFocus = True
        Me.txt登録日付T.NnsOnlyChar = ""
        Me.txt登録日付T.NnsSelAll = True
        Me.txt登録日付T.Nnsﾏｲﾅｽ = False
        Me.txt登録日付T.Size = New System.Drawing.Size(92, 20)
        Me.txt登録日付T.TabIndex = 9
        Me.txt登録日付T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt登録日付T.Visible = False
        '
        'lbl棚番号
        '
        Me.lbl棚番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl棚番号.Enabled = False
        Me.lbl棚番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl棚番号.Location = New System.Drawing.Point(12, 114)
        Me.lbl棚番号.Name = "lbl棚番号"
        Me.lbl棚番号.Size = New System.Drawing.Size(120, 20)
        Me.lbl棚番号.TabIndex = 29
        Me.lbl棚番号.Text = "棚番号 :"
        Me.lbl棚番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl棚番号.Visible = False
        '
        'lbl棚番号から
        '
        Me.lbl棚番号から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl棚番号から.Enabled = False
        Me.lbl棚番号から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl棚番号から.Location = New System.Drawing.Point(224, 114)
        Me.lbl棚番号から.Name = "lbl棚番号から"
        Me.lbl棚番号から.Size = New System.Drawing.Size(20, 20)
        Me.lbl棚番号から.TabIndex = 30
        Me.lbl棚番号から.Text = "～"
        Me.lbl棚番号から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl棚番号から.Visible = False
        '
        'txt棚番号F
        '
        Me.txt棚番号F.Enabled = False
        Me.txt棚番号F.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt棚番号F.Location = New System.Drawing.Point(132, 114)
        Me.txt棚番号F.MaxLength = 8
        Me.txt棚番号F.Name = "txt棚番号F"
        Me.txt棚番号F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt棚番号F.NnsDecimal = 0
        Me.txt棚番号F.NnsDefault = ""
        Me.txt棚番号F.NnsErrValue = False
        Me.txt棚番号F.NnsExitCheck = True
        Me.txt棚番号F.NnsFormat = "#0"
        Me.txt棚番号F.NnsMaxByte = 8
        Me.txt棚番号F.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt棚番号F.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt棚番号F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt棚番号F.NnsMsg = ""
        Me.txt棚番号F.NnsNextFocus = True
        Me.txt棚番号F.NnsOnlyChar = ""
        Me.txt棚番号F.NnsSelAll = True
        Me.txt棚番号F.Nnsﾏｲﾅｽ = False
        Me.txt棚番号F.Size = New System.Drawing.Size(92, 20)
        Me.txt棚番号F.TabIndex = 10
        Me.txt棚番号F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt棚番号F.Visible = False
        '
        'txt棚番号T
        '
        Me.txt棚番号T.Enabled = False
        Me.txt棚番号T.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt棚番号T.Location = New System.Drawing.Point(244, 114)
        Me.txt棚番号T.MaxLength = 8
        Me.txt棚番号T.Name = "txt棚番号T"
        Me.txt棚番号T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt棚番号T.NnsDecimal = 0
        Me.txt棚番号T.NnsDefault = ""
        Me.txt棚番号T.NnsErrValue = False
        Me.txt棚番号T.NnsExitCheck = True
        Me.txt棚番号T.NnsFormat = "#0"
        Me.txt棚番号T.NnsMaxByte = 8
        Me.txt棚番号T.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt棚番号T.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt棚番号T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt棚番号T.NnsMsg = ""
        Me.txt棚番号T.NnsNextFocus = True
        Me.txt棚番号T.NnsOnlyChar = ""
        Me.txt棚番号T.NnsSelAll = True
        Me.txt棚番号T.Nnsﾏｲﾅｽ = False
        Me.txt棚番号T.Size = New System.Drawing.Size(92, 20)
        Me.txt棚番号T.TabIndex = 11
        Me.txt棚番号T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt棚番号T.Visible = False
        '
        'lblクラス名F
        '
        Me.lblクラス名F.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblクラス名F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス名F.Enabled = False
        Me.lblクラス名F.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス名F.Location = New System.Drawing.Point(244, 70)
        Me.lblクラス名F.Name = "lblクラス名F"
        Me.lblクラス名F.Size = New System.Drawing.Size(172, 20)
        Me.lblクラス名F.TabIndex = 33
        Me.lblクラス名F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblクラス名F.Visible = False
        '
        'lblクラス名T
        '
        Me.lblクラス名T.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblクラス名T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス名T.Enabled = False
        Me.lblクラス名T.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス名T.Location = New System.Drawing.Point(548, 70)
        Me.lblクラス名T.Name = "lblクラス名T"
        Me.lblクラス名T.Size = New System.Drawing.Size(172, 20)
        Me.lblクラス名T.TabIndex = 34
        Me.lblクラス名T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblクラス名T.Visible = False
        '
        'lbl店舗
        '
        Me.lbl店舗.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗.Enabled = False
        Me.lbl店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗.Location = New System.Drawing.Point(12, 4)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(120, 20)
        Me.lbl店舗.TabIndex = 35
        Me.lbl店舗.Text = "店舗ｺｰﾄﾞ*:"
        Me.lbl店舗.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl店舗.Visible = False
        '
        'txt店舗
        '
        Me.txt店舗.Enabled = False
        Me.txt店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗.Location = New System.Drawing.Point(132, 4)
        Me.txt店舗.MaxLength = 5
        Me.txt店舗.Name = "txt店舗"
        Me.txt店舗.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt店舗.NnsDecimal = 0
        Me.txt店舗.NnsDefault = ""
        Me.txt店舗.NnsErrValue = False
        Me.txt店舗.NnsExitCheck = True
        Me.txt店舗.NnsFormat = "#0"
        Me.txt店舗.NnsMaxByte = 5
        Me.txt店舗.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt店舗.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt店舗.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt店舗.NnsMsg = ""
        Me.txt店舗.NnsNextFocus = True
        Me.txt店舗.NnsOnlyChar = ""
        Me.txt店舗.NnsSelAll = True
        Me.txt店舗.Nnsﾏｲﾅｽ = False
        Me.txt店舗.Size = New System.Drawing.Size(92, 20)
        Me.txt店舗.TabIndex = 1
        Me.txt店舗.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗.Visible = False
        '
        'lbl店舗名
        '
        Me.lbl店舗名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl店舗名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗名.Enabled = False
        Me.lbl店舗名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗名.Location = New System.Drawing.Point(244, 4)
        Me.lbl店舗名.Name = "lbl店舗名"
        Me.lbl店舗名.Size = New System.Drawing.Size(172, 20)
        Me.lbl店舗名.TabIndex = 37
        Me.lbl店舗名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl店舗名.Visible = False
        '
        'cbo店舗
        '
        Me.cbo店舗.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo店舗.Enabled = False
        Me.cbo店舗.FormattingEnabled = True
        Me.cbo店舗.Location = New System.Drawing.Point(224, 4)
        Me.cbo店舗.Name = "cbo店舗"
        Me.cbo店舗.Size = New System.Drawing.Size(20, 20)
        Me.cbo店舗.TabIndex = 440
        Me.cbo店舗.TabStop = False
        Me.cbo店舗.Visible = False
        '
        'cbo部門F
        '
        Me.cbo部門F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo部門F.Enabled = False
        Me.cbo部門F.FormattingEnabled = True
        Me.cbo部門F.Location = New System.Drawing.Point(224, 26)
        Me.cbo部門F.Name = "cbo部門F"
        Me.cbo部門F.Size = New System.Drawing.Size(20, 20)
        Me.cbo部門F.TabIndex = 441
        Me.cbo部門F.TabStop = False
        Me.cbo部門F.Visible = False
        '
        'cboメーカーF
        '
        Me.cboメーカーF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboメーカーF.Enabled = False
        Me.cboメーカーF.FormattingEnabled = True
        Me.cboメーカーF.Location = New System.Drawing.Point(224, 48)
        Me.cboメーカーF.Name = "cboメーカーF"
        Me.cboメーカーF.Size = New System.Drawing.Size(20, 20)
        Me.cboメーカーF.TabIndex = 442
        Me.cboメーカーF.TabStop = False
        Me.cboメーカーF.Visible = False
        '
        'cboクラスF
        '
        Me.cboクラスF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboクラスF.Enabled = False
        Me.cboクラスF.FormattingEnabled = True
        Me.cboクラスF.Location = New System.Drawing.Point(224, 70)
        Me.cboクラスF.Name = "cboクラスF"
        Me.cboクラスF.Size = New System.Drawing.Size(20, 20)
        Me.cboクラスF.TabIndex = 443
        Me.cboクラスF.TabStop = False
        Me.cboクラスF.Visible = False
        '
        'cbo部門T
        '
        Me.cbo部門T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo部門T.Enabled = False
        Me.cbo部門T.FormattingEnabled = True
        Me.cbo部門T.Location = New System.Drawing.Point(528, 26)
        Me.cbo部門T.Name = "cbo部門T"
        Me.cbo部門T.Size = New System.Drawing.Size(20, 20)
        Me.cbo部門T.TabIndex = 442
        Me.cbo部門T.TabStop = False
        Me.cbo部門T.Visible = False
        '
        'cboメーカーT
        '
        Me.cboメーカーT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboメーカーT.Enabled = False
        Me.cboメーカーT.FormattingEnabled = True
        Me.cboメーカーT.Location = New System.Drawing.Point(528, 48)
        Me.cboメーカーT.Name = "cboメーカーT"
        Me.cboメーカーT.Size = New System.Drawing.Size(20, 20)
        Me.cboメーカーT.TabIndex = 445
        Me.cboメーカーT.TabStop = False
        Me.cboメーカーT.Visible = False
        '
        'cboクラスT
        '
        Me.cboクラスT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboクラスT.Enabled = False
        Me.cboクラスT.FormattingEnabled = True
        Me.cboクラスT.Location = New System.Drawing.Point(528, 70)
        Me.cboクラスT.Name = "cboクラスT"
        Me.cboクラスT.Size = New System.Drawing.Size(20, 20)
        Me.cboクラスT.TabIndex = 446
        Me.cboクラスT.TabStop = False
        Me.cboクラスT.Visible = False
        '
        'lbl商品名
        '
        Me.lbl商品名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名.Enabled = False
        Me.lbl商品名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名.Location = New System.Drawing.Point(12, 158)
        Me.lbl商品名.Name = "lbl商品名"
        Me.lbl商品名.Size = New System.Drawing.Size(120, 20)
        Me.lbl商品名.TabIndex = 447
        Me.lbl商品名.Text = "商品名 :"
        Me.lbl商品名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl商品名.Visible = False
        '
        'txt商品名
        '
        Me.txt商品名.Enabled = False
        Me.txt商品名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名.Location = New System.Drawing.Point(132, 158)
        Me.txt商品名.MaxLength = 40
        Me.txt商品名.Name = "txt商品名"
        Me.txt商品名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt商品名.NnsDecimal = 0
        Me.txt商品名.NnsDefault = ""
        Me.txt商品名.NnsErrValue = False
        Me.txt商品名.NnsExitCheck = True
        Me.txt商品名.NnsFormat = ""
        Me.txt商品名.NnsMaxByte = 40
        Me.txt商品名.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt商品名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.KANA
        Me.txt商品名.NnsMsg = ""
        Me.txt商品名.NnsNextFocus = True
        Me.txt商品名.NnsOnlyChar = ""
        Me.txt商品名.NnsSelAll = True
        Me.txt商品名.Nnsﾏｲﾅｽ = False
        Me.txt商品名.Size = New System.Drawing.Size(284, 20)
        Me.txt商品名.TabIndex = 448
        Me.txt商品名.Visible = False
        '
        'gbx検索方法
        '
        Me.gbx検索方法.Controls.Add(Me.rbn部分一致)
        Me.gbx検索方法.Controls.Add(Me.rbn前方一致)
        Me.gbx検索方法.Enabled = False
        Me.gbx検索方法.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx検索方法.Location = New System.Drawing.Point(444, 148)
        Me.gbx検索方法.Name = "gbx検索方法"
        Me.gbx検索方法.Size = New System.Drawing.Size(184, 36)
        Me.gbx検索方法.TabIndex = 466
        Me.gbx検索方法.TabStop = False
        Me.gbx検索方法.Text = "商品名 検索方法"
        Me.gbx検索方法.Visible = False
        '
        'rbn部分一致
        '
        Me.rbn部分一致.AutoSize = True
        Me.rbn部分一致.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn部分一致.Location = New System.Drawing.Point(96, 16)
        Me.rbn部分一致.Name = "rbn部分一致"
        Me.rbn部分一致.Size = New System.Drawing.Size(81, 17)
        Me.rbn部分一致.TabIndex = 202
        Me.rbn部分一致.Text = "部分一致"
        Me.rbn部分一致.UseVisualStyleBackColor = True
        '
        'rbn前方一致
        '
        Me.rbn前方一致.AutoSize = True
        Me.rbn前方一致.Checked = True
        Me.rbn前方一致.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn前方一致.Location = New System.Drawing.Point(12, 16)
        Me.rbn前方一致.Name = "rbn前方一致"
        Me.rbn前方一致.Size = New System.Drawing.Size(81, 17)
        Me.rbn前方一致.TabIndex = 201
        Me.rbn前方一致.TabStop = True
        Me.rbn前方一致.Text = "前方一致"
        Me.rbn前方一致.UseVisualStyleBackColor = True
        '
        'pnlHead
        '
        Me.pnlHead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlHead.Controls.Add(Me.cbo仕入)
        Me.pnlHead.Controls.Add(Me.lblSiire_NM)
        Me.pnlHead.Controls.Add(Me.txtSiire_CD)
        Me.pnlHead.Controls.Add(Me.lblSiire)
        Me.pnlHead.Controls.Add(Me.GroupBox1)
        Me.pnlHead.Controls.Add(Me.txtレポートT)
        Me.pnlHead.Controls.Add(Me.txt価格T)
        Me.pnlHead.Controls.Add(Me.txtレポートF)
        Me.pnlHead.Controls.Add(Me.lblレポートから)
        Me.pnlHead.Controls.Add(Me.txt価格F)
        Me.pnlHead.Controls.Add(Me.lblレポート)
        Me.pnlHead.Controls.Add(Me.lbl売単価から)
        Me.pnlHead.Controls.Add(Me.pnl価格)
        Me.pnlHead.Controls.Add(Me.txt商品番号)
        Me.pnlHead.Controls.Add(Me.lbl商品番号Memo)
        Me.pnlHead.Controls.Add(Me.lbl商品番号)
        Me.pnlHead.Controls.Add(Me.gbx検索方法)
        Me.pnlHead.Controls.Add(Me.txt商品名)
        Me.pnlHead.Controls.Add(Me.lbl商品名)
        Me.pnlHead.Controls.Add(Me.cboクラスT)
        Me.pnlHead.Controls.Add(Me.cboメーカーT)
        Me.pnlHead.Controls.Add(Me.cbo部門T)
        Me.pnlHead.Controls.Add(Me.cboクラスF)
        Me.pnlHead.Controls.Add(Me.cboメーカーF)
        Me.pnlHead.Controls.Add(Me.cbo部門F)
        Me.pnlHead.Controls.Add(Me.cbo店舗)
        Me.pnlHead.Controls.Add(Me.lbl店舗名)
        Me.pnlHead.Controls.Add(Me.txt店舗)
        Me.pnlHead.Controls.Add(Me.lbl店舗)
        Me.pnlHead.Controls.Add(Me.lblクラス名T)
        Me.pnlHead.Controls.Add(Me.lblクラス名F)
        Me.pnlHead.Controls.Add(Me.txt棚番号T)
        Me.pnlHead.Controls.Add(Me.txt棚番号F)
        Me.pnlHead.Controls.Add(Me.lbl棚番号から)
        Me.pnlHead.Controls.Add(Me.lbl棚番号)
        Me.pnlHead.Controls.Add(Me.txt登録日付T)
        Me.pnlHead.Controls.Add(Me.txt登録日付F)
        Me.pnlHead.Controls.Add(Me.lbl登録日付から)
        Me.pnlHead.Controls.Add(Me.lbl登録日付)
        Me.pnlHead.Controls.Add(Me.txtクラスT)
        Me.pnlHead.Controls.Add(Me.txtクラスF)
        Me.pnlHead.Controls.Add(Me.lblクラスから)
        Me.pnlHead.Controls.Add(Me.lblクラス)
        Me.pnlHead.Controls.Add(Me.lblメーカー名T)
        Me.pnlHead.Controls.Add(Me.txtメーカーT)
        Me.pnlHead.Controls.Add(Me.lblメーカー名F)
        Me.pnlHead.Controls.Add(Me.txtメーカーF)
        Me.pnlHead.Controls.Add(Me.lblメーカーから)
        Me.pnlHead.Controls.Add(Me.lblメーカー)
        Me.pnlHead.Controls.Add(Me.lbl部門名T)
        Me.pnlHead.Controls.Add(Me.txt部門T)
        Me.pnlHead.Controls.Add(Me.lbl部門名F)
        Me.pnlHead.Controls.Add(Me.txt部門F)
        Me.pnlHead.Controls.Add(Me.lbl部門から)
        Me.pnlHead.Controls.Add(Me.lbl部門)
        Me.pnlHead.Location = New System.Drawing.Point(4, 38)
        Me.pnlHead.Name = "pnlHead"
        Me.pnlHead.Size = New System.Drawing.Size(788, 188)
        Me.pnlHead.TabIndex = 94
        '
        'cbo仕入
        '
        Me.cbo仕入.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo仕入.FormattingEnabled = True
        Me.cbo仕入.Location = New System.Drawing.Point(528, 4)
        Me.cbo仕入.Name = "cbo仕入"
        Me.cbo仕入.Size = New System.Drawing.Size(20, 20)
        Me.cbo仕入.TabIndex = 1
        Me.cbo仕入.TabStop = False
        '
        'lblSiire_NM
        '
        Me.lblSiire_NM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSiire_NM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSiire_NM.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSiire_NM.Location = New System.Drawing.Point(596, 4)
        Me.lblSiire_NM.Name = "lblSiire_NM"
        Me.lblSiire_NM.Size = New System.Drawing.Size(184, 20)
        Me.lblSiire_NM.TabIndex = 476
        Me.lblSiire_NM.Text = "abced"
        Me.lblSiire_NM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSiire_CD
        '
        Me.txtSiire_CD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSiire_CD.Location = New System.Drawing.Point(548, 4)
        Me.txtSiire_CD.MaxLength = 6
        Me.txtSiire_CD.Name = "txtSiire_CD"
        Me.txtSiire_CD.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtSiire_CD.NnsDecimal = 0
        Me.txtSiire_CD.NnsDefault = ""
        Me.txtSiire_CD.NnsErrValue = False
        Me.txtSiire_CD.NnsExitCheck = True
        Me.txtSiire_CD.NnsFormat = "#0"
        Me.txtSiire_CD.NnsMaxByte = 6
        Me.txtSiire_CD.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txtSiire_CD.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSiire_CD.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txtSiire_CD.NnsMsg = ""
        Me.txtSiire_CD.NnsNextFocus = True
        Me.txtSiire_CD.NnsOnlyChar = ""
        Me.txtSiire_CD.NnsSelAll = True
        Me.txtSiire_CD.Nnsﾏｲﾅｽ = False
        Me.txtSiire_CD.Size = New System.Drawing.Size(48, 20)
        Me.txtSiire_CD.TabIndex = 2
        Me.txtSiire_CD.Text = "123456"
        Me.txtSiire_CD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSiire
        '
        Me.lblSiire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSiire.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSiire.Location = New System.Drawing.Point(436, 4)
        Me.lblSiire.Name = "lblSiire"
        Me.lblSiire.Size = New System.Drawing.Size(92, 20)
        Me.lblSiire.TabIndex = 474
        Me.lblSiire.Text = "仕入先 *:"
        Me.lblSiire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbn対象)
        Me.GroupBox1.Controls.Add(Me.rbn対象外)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(648, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 40)
        Me.GroupBox1.TabIndex = 467
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "削除商品"
        '
        'rbn対象
        '
        Me.rbn対象.AutoSize = True
        Me.rbn対象.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn対象.Location = New System.Drawing.Point(8, 16)
        Me.rbn対象.Name = "rbn対象"
        Me.rbn対象.Size = New System.Drawing.Size(53, 17)
        Me.rbn対象.TabIndex = 202
        Me.rbn対象.Text = "対象"
        Me.rbn対象.UseVisualStyleBackColor = True
        '
        'rbn対象外
        '
        Me.rbn対象外.AutoSize = True
        Me.rbn対象外.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn対象外.Location = New System.Drawing.Point(64, 16)
        Me.rbn対象外.Name = "rbn対象外"
        Me.rbn対象外.Size = New System.Drawing.Size(67, 17)
        Me.rbn対象外.TabIndex = 201
        Me.rbn対象外.Text = "対象外"
        Me.rbn対象外.UseVisualStyleBackColor = True
        '
        'txtレポートT
        '
        Me.txtレポートT.Enabled = False
        Me.txtレポートT.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtレポートT.Location = New System.Drawing.Point(660, 116)
        Me.txtレポートT.MaxLength = 8
        Me.txtレポートT.Name = "txtレポートT"
        Me.txtレポートT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtレポートT.NnsDecimal = 0
        Me.txtレポートT.NnsDefault = ""
        Me.txtレポートT.NnsErrValue = False
        Me.txtレポートT.NnsExitCheck = True
        Me.txtレポートT.NnsFormat = "#0"
        Me.txtレポートT.NnsMaxByte = 8
        Me.txtレポートT.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtレポートT.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtレポートT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txtレポートT.NnsMsg = ""
        Me.txtレポートT.NnsNextFocus = True
        Me.txtレポートT.NnsOnlyChar = ""
        Me.txtレポートT.NnsSelAll = True
        Me.txtレポートT.Nnsﾏｲﾅｽ = False
        Me.txtレポートT.Size = New System.Drawing.Size(92, 20)
        Me.txtレポートT.TabIndex = 98
        Me.txtレポートT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtレポートT.Visible = False
        '
        'txt価格T
        '
        Me.txt価格T.Enabled = False
        Me.txt価格T.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt価格T.Location = New System.Drawing.Point(660, 92)
        Me.txt価格T.MaxLength = 8
        Me.txt価格T.Name = "txt価格T"
        Me.txt価格T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt価格T.NnsDecimal = 0
        Me.txt価格T.NnsDefault = ""
        Me.txt価格T.NnsErrValue = False
        Me.txt価格T.NnsExitCheck = True
        Me.txt価格T.NnsFormat = "#,###,##0"
        Me.txt価格T.NnsMaxByte = 8
        Me.txt価格T.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt価格T.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt価格T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt価格T.NnsMsg = ""
        Me.txt価格T.NnsNextFocus = True
        Me.txt価格T.NnsOnlyChar = ""
        Me.txt価格T.NnsSelAll = True
        Me.txt価格T.Nnsﾏｲﾅｽ = False
        Me.txt価格T.Size = New System.Drawing.Size(92, 20)
        Me.txt価格T.TabIndex = 472
        Me.txt価格T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt価格T.Visible = False
        '
        'txtレポートF
        '
        Me.txtレポートF.Enabled = False
        Me.txtレポートF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtレポートF.Location = New System.Drawing.Point(548, 116)
        Me.txtレポートF.MaxLength = 8
        Me.txtレポートF.Name = "txtレポートF"
        Me.txtレポートF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtレポートF.NnsDecimal = 0
        Me.txtレポートF.NnsDefault = ""
        Me.txtレポートF.NnsErrValue = False
        Me.txtレポートF.NnsExitCheck = True
        Me.txtレポートF.NnsFormat = "#0"
        Me.txtレポートF.NnsMaxByte = 8
        Me.txtレポートF.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtレポートF.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtレポートF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txtレポートF.NnsMsg = ""
        Me.txtレポートF.NnsNextFocus = True
        Me.txtレポートF.NnsOnlyChar = ""
        Me.txtレポートF.NnsSelAll = True
        Me.txtレポートF.Nnsﾏｲﾅｽ = False
        Me.txtレポートF.Size = New System.Drawing.Size(92, 20)
        Me.txtレポートF.TabIndex = 97
        Me.txtレポートF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtレポートF.Visible = False
        '
        'lblレポートから
        '
        Me.lblレポートから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblレポートから.Enabled = False
        Me.lblレポートから.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレポートから.Location = New System.Drawing.Point(640, 116)
        Me.lblレポートから.Name = "lblレポートから"
        Me.lblレポートから.Size = New System.Drawing.Size(20, 20)
        Me.lblレポートから.TabIndex = 100
        Me.lblレポートから.Text = "～"
        Me.lblレポートから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblレポートから.Visible = False
        '
        'txt価格F
        '
        Me.txt価格F.Enabled = False
        Me.txt価格F.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt価格F.Location = New System.Drawing.Point(548, 92)
        Me.txt価格F.MaxLength = 8
        Me.txt価格F.Name = "txt価格F"
        Me.txt価格F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt価格F.NnsDecimal = 0
        Me.txt価格F.NnsDefault = ""
        Me.txt価格F.NnsErrValue = False
        Me.txt価格F.NnsExitCheck = True
        Me.txt価格F.NnsFormat = "#,###,##0"
        Me.txt価格F.NnsMaxByte = 8
        Me.txt価格F.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt価格F.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt価格F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt価格F.NnsMsg = ""
        Me.txt価格F.NnsNextFocus = True
        Me.txt価格F.NnsOnlyChar = ""
        Me.txt価格F.NnsSelAll = True
        Me.txt価格F.Nnsﾏｲﾅｽ = False
        Me.txt価格F.Size = New System.Drawing.Size(92, 20)
        Me.txt価格F.TabIndex = 471
        Me.txt価格F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt価格F.Visible = False
        '
        'lblレポート
        '
        Me.lblレポート.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblレポート.Enabled = False
        Me.lblレポート.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレポート.Location = New System.Drawing.Point(428, 116)
        Me.lblレポート.Name = "lblレポート"
        Me.lblレポート.Size = New System.Drawing.Size(120, 20)
        Me.lblレポート.TabIndex = 99
        Me.lblレポート.Text = "レポート :"
        Me.lblレポート.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblレポート.Visible = False
        '
        'lbl売単価から
        '
        Me.lbl売単価から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売単価から.Enabled = False
        Me.lbl売単価から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売単価から.Location = New System.Drawing.Point(640, 92)
        Me.lbl売単価から.Name = "lbl売単価から"
        Me.lbl売単価から.Size = New System.Drawing.Size(20, 20)
        Me.lbl売単価から.TabIndex = 473
        Me.lbl売単価から.Text = "～"
        Me.lbl売単価から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl売単価から.Visible = False
        '
        'pnl価格
        '
        Me.pnl価格.BackColor = System.Drawing.SystemColors.Control
        Me.pnl価格.Controls.Add(Me.rbn定価)
        Me.pnl価格.Controls.Add(Me.rbn売単価)
        Me.pnl価格.Controls.Add(Me.lblDummy)
        Me.pnl価格.Location = New System.Drawing.Point(376, 92)
        Me.pnl価格.Name = "pnl価格"
        Me.pnl価格.Size = New System.Drawing.Size(172, 20)
        Me.pnl価格.TabIndex = 470
        Me.pnl価格.Visible = False
        '
        'rbn定価
        '
        Me.rbn定価.AutoSize = True
        Me.rbn定価.Checked = True
        Me.rbn定価.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn定価.Location = New System.Drawing.Point(12, 3)
        Me.rbn定価.Name = "rbn定価"
        Me.rbn定価.Size = New System.Drawing.Size(48, 15)
        Me.rbn定価.TabIndex = 1
        Me.rbn定価.TabStop = True
        Me.rbn定価.Text = "定 価"
        Me.rbn定価.UseVisualStyleBackColor = True
        '
        'rbn売単価
        '
        Me.rbn売単価.AutoSize = True
        Me.rbn売単価.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn売単価.Location = New System.Drawing.Point(76, 3)
        Me.rbn売単価.Name = "rbn売単価"
        Me.rbn売単価.Size = New System.Drawing.Size(90, 15)
        Me.rbn売単価.TabIndex = 0
        Me.rbn売単価.Text = "売単価（税込）"
        Me.rbn売単価.UseVisualStyleBackColor = True
        '
        'lblDummy
        '
        Me.lblDummy.BackColor = System.Drawing.Color.Transparent
        Me.lblDummy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDummy.Location = New System.Drawing.Point(0, 0)
        Me.lblDummy.Name = "lblDummy"
        Me.lblDummy.Size = New System.Drawing.Size(172, 20)
        Me.lblDummy.TabIndex = 2
        '
        'txt商品番号
        '
        Me.txt商品番号.Enabled = False
        Me.txt商品番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt商品番号.Location = New System.Drawing.Point(132, 136)
        Me.txt商品番号.MaxLength = 40
        Me.txt商品番号.Name = "txt商品番号"
        Me.txt商品番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt商品番号.NnsDecimal = 0
        Me.txt商品番号.NnsDefault = ""
        Me.txt商品番号.NnsErrValue = False
        Me.txt商品番号.NnsExitCheck = True
        Me.txt商品番号.NnsFormat = ""
        Me.txt商品番号.NnsMaxByte = 13
        Me.txt商品番号.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt商品番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.SUUJI_ONLY
        Me.txt商品番号.NnsMsg = ""
        Me.txt商品番号.NnsNextFocus = True
        Me.txt商品番号.NnsOnlyChar = ""
        Me.txt商品番号.NnsSelAll = True
        Me.txt商品番号.Nnsﾏｲﾅｽ = False
        Me.txt商品番号.Size = New System.Drawing.Size(112, 20)
        Me.txt商品番号.TabIndex = 12
        Me.txt商品番号.Tag = "8"
        Me.txt商品番号.Text = "1234567890123"
        Me.txt商品番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt商品番号.Visible = False
        '
        'lbl商品番号Memo
        '
        Me.lbl商品番号Memo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl商品番号Memo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品番号Memo.Enabled = False
        Me.lbl商品番号Memo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品番号Memo.Location = New System.Drawing.Point(246, 136)
        Me.lbl商品番号Memo.Name = "lbl商品番号Memo"
        Me.lbl商品番号Memo.Size = New System.Drawing.Size(198, 20)
        Me.lbl商品番号Memo.TabIndex = 469
        Me.lbl商品番号Memo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl商品番号Memo.Visible = False
        '
        'lbl商品番号
        '
        Me.lbl商品番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品番号.Enabled = False
        Me.lbl商品番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品番号.Location = New System.Drawing.Point(12, 136)
        Me.lbl商品番号.Name = "lbl商品番号"
        Me.lbl商品番号.Size = New System.Drawing.Size(120, 20)
        Me.lbl商品番号.TabIndex = 467
        Me.lbl商品番号.Text = "商品番号 :"
        Me.lbl商品番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl商品番号.Visible = False
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(4, 580)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(788, 24)
        Me.lblMemo1.TabIndex = 96
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CD
        '
        Me.CD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.CD.DataPropertyName = "CD"
        CDCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CD.DefaultCellStyle = CDCellStyle
        Me.CD.HeaderText = "商品ｺｰﾄﾞ*"
        Me.CD.Name = "CD"
        Me.CD.ReadOnly = True
        Me.CD.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CD.Width = 113
        '
        'SyohnNm
        '
        Me.SyohnNm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.SyohnNm.DataPropertyName = "SYOHNNM"
        SYOHNNMCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        SYOHNNMCellStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SyohnNm.DefaultCellStyle = SYOHNNMCellStyle
        Me.SyohnNm.HeaderText = "商品名称*"
        Me.SyohnNm.Name = "SyohnNm"
        Me.SyohnNm.ReadOnly = True
        Me.SyohnNm.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SyohnNm.Width = 132
        '
        'Bumon
        '
        Me.Bumon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Bumon.DataPropertyName = "BUMON"
        BUMONCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        BUMONCellStyle.Format = "#0"
        BUMONCellStyle.NullValue = Nothing
        Me.Bumon.DefaultCellStyle = BUMONCellStyle
        Me.Bumon.HeaderText = "部門"
        Me.Bumon.Name = "BUMON"
        Me.Bumon.ReadOnly = True
        Me.Bumon.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Bumon.Width = 50
        '
        'Maker
        '
        Me.Maker.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Maker.DataPropertyName = "MAKER"
        MAKERCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        MAKERCellStyle.Format = "#0"
        Me.Maker.DefaultCellStyle = MAKERCellStyle
        Me.Maker.HeaderText = "ﾒｰｶｰ"
        Me.Maker.Name = "Maker"
        Me.Maker.ReadOnly = True
        Me.Maker.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Maker.Width = 80
        '
        'Classe
        '
        Me.Classe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Classe.DataPropertyName = "CLASSE"
        CLASSECellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CLASSECellStyle.Format = "#0"
        Me.Classe.DefaultCellStyle = CLASSECellStyle
        Me.Classe.HeaderText = "ｸﾗｽ"
        Me.Classe.Name = "CLASSE"
        Me.Classe.ReadOnly = True
        Me.Classe.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Classe.Width = 40
        '
        'Dkin
        '
        Me.Dkin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Dkin.DataPropertyName = "DKIN"
        DKINCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DKINCellStyle.Format = "C0"
        DKINCellStyle.NullValue = Nothing
        Me.Dkin.DefaultCellStyle = DKINCellStyle
        Me.Dkin.HeaderText = "原単価"
        Me.Dkin.Name = "DKIN"
        Me.Dkin.ReadOnly = True
        Me.Dkin.Width = 70
        '
        'TEIKA
        '
        Me.TEIKA.DataPropertyName = "TEIKA"
        TEIKACellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        TEIKACellStyle.Format = "C0"
        Me.TEIKA.DefaultCellStyle = TEIKACellStyle
        Me.TEIKA.HeaderText = "定価"
        Me.TEIKA.Name = "TEIKA"
        Me.TEIKA.ReadOnly = True
        Me.TEIKA.Width = 70
        '
        'UKIN
        '
        Me.UKIN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.UKIN.DataPropertyName = "UKIN"
        UKINCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        UKINCellStyle.Format = "C0"
        UKINCellStyle.NullValue = Nothing
        Me.UKIN.DefaultCellStyle = UKINCellStyle
        Me.UKIN.HeaderText = "売単価"
        Me.UKIN.Name = "UKIN"
        Me.UKIN.ReadOnly = True
        Me.UKIN.Width = 70
        '
        'URITAX
        '
        Me.URITAX.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.URITAX.DataPropertyName = "URITAX"
        URITAXCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        URITAXCellStyle.Format = "0"
        Me.URITAX.DefaultCellStyle = URITAXCellStyle
        Me.URITAX.HeaderText = "税"
        Me.URITAX.Name = "URITAX"
        Me.URITAX.ReadOnly = True
        Me.URITAX.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.URITAX.Width = 30
        '
        'MIX
        '
        Me.MIX.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MIX.DataPropertyName = "MIX"
        MIXCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        MIXCellStyle.Format = "#0"
        Me.MIX.DefaultCellStyle = MIXCellStyle
        Me.MIX.HeaderText = "MIX"
        Me.MIX.Name = "MIX"
        Me.MIX.ReadOnly = True
        Me.MIX.Width = 35
        '
        'DKINS
        '
        Me.DKINS.DataPropertyName = "DKINS"
        Me.DKINS.HeaderText = "税込原価"
        Me.DKINS.Name = "DKINS"
        Me.DKINS.Visible = False
        '
        'UKINS
        '
        Me.UKINS.DataPropertyName = "UKINS"
        Me.UKINS.HeaderText = "税込売価"
        Me.UKINS.Name = "UKINS"
        Me.UKINS.Visible = False
        '
        'DKINZ
        '
        Me.DKINZ.DataPropertyName = "DKINZ"
        Me.DKINZ.HeaderText = "税抜原価"
        Me.DKINZ.Name = "DKINZ"
        Me.DKINZ.Visible = False
        '
        'UKINZ
        '
        Me.UKINZ.DataPropertyName = "UKINZ"
        Me.UKINZ.HeaderText = "税抜売価"
        Me.UKINZ.Name = "UKINZ"
        Me.UKINZ.Visible = False
        '
        'SEL
        '
        Me.SEL.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.SEL.DataPropertyName = "SEL"
        Me.SEL.FalseValue = "0"
        Me.SEL.HeaderText = "対象"
        Me.SEL.Name = "SEL"
        Me.SEL.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SEL.TrueValue = "1"
        Me.SEL.Width = 48
        '
        'mFrmSYOHN_SELECT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.dgvBody)
        Me.Controls.Add(Me.pnlHead)
        Me.Controls.Add(Me.lblTITLE)
        Me.KeyPreview = True
        Me.Name = "mFrmSYOHN_SELECT"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品選択処理"
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx検索方法.ResumeLayout(False)
        Me.gbx検索方法.PerformLayout()
        Me.pnlHead.ResumeLayout(False)
        Me.pnlHead.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl価格.ResumeLayout(False)
        Me.pnl価格.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

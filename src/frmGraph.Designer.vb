Partial Class frmGraph
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFolder = New System.Windows.Forms.TextBox
        Me.btnFolder = New System.Windows.Forms.Button
        Me.GridKihon = New System.Windows.Forms.DataGridView
        Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.種別 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GridSyousai = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblKeisokuSyubetu = New System.Windows.Forms.Label
        Me.grpKihonData = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblST4Vpm = New System.Windows.Forms.Label
        Me.lblST3Vpm = New System.Windows.Forms.Label
        Me.lblST2Vpm = New System.Windows.Forms.Label
        Me.lblST1Vpm = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblST4Ipm = New System.Windows.Forms.Label
        Me.lblST3Ipm = New System.Windows.Forms.Label
        Me.lblST2Ipm = New System.Windows.Forms.Label
        Me.lblST1Ipm = New System.Windows.Forms.Label
        Me.lblST4Pm = New System.Windows.Forms.Label
        Me.lblST3Pm = New System.Windows.Forms.Label
        Me.lblST2Pm = New System.Windows.Forms.Label
        Me.lblST1Pm = New System.Windows.Forms.Label
        Me.lblST4Voc = New System.Windows.Forms.Label
        Me.lblST3Voc = New System.Windows.Forms.Label
        Me.lblST2Voc = New System.Windows.Forms.Label
        Me.lblST1Voc = New System.Windows.Forms.Label
        Me.lblST4Isc = New System.Windows.Forms.Label
        Me.lblST3Isc = New System.Windows.Forms.Label
        Me.lblST2Isc = New System.Windows.Forms.Label
        Me.lblST1Isc = New System.Windows.Forms.Label
        Me.lblST4FF = New System.Windows.Forms.Label
        Me.lblST3FF = New System.Windows.Forms.Label
        Me.lblST2FF = New System.Windows.Forms.Label
        Me.lblST1FF = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblST1 = New System.Windows.Forms.Label
        Me.lblST2 = New System.Windows.Forms.Label
        Me.lblST3 = New System.Windows.Forms.Label
        Me.lblST4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtKihonData = New System.Windows.Forms.TextBox
        Me.txtHikakuData = New System.Windows.Forms.TextBox
        Me.lblHanreiKihon = New System.Windows.Forms.Label
        Me.lblHanreiHikaku = New System.Windows.Forms.Label
        Me.lblHanreiDenatu = New System.Windows.Forms.Label
        Me.lblHanreiDenryu = New System.Windows.Forms.Label
        Me.lblMsg = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.chkHikaku = New System.Windows.Forms.CheckBox
        Me.chkKokyaku = New System.Windows.Forms.CheckBox
        Me.txtKokyakuName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtKeisokubi = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnKokyakuShow = New System.Windows.Forms.Button
        Me.btnKeisokuShow = New System.Windows.Forms.Button
        Me.txtKokyakuCode = New System.Windows.Forms.TextBox
        Me.grpString = New System.Windows.Forms.GroupBox
        Me.chkDenryoku = New System.Windows.Forms.CheckBox
        Me.chkDenryu = New System.Windows.Forms.CheckBox
        Me.chkDenatu = New System.Windows.Forms.CheckBox
        Me.chkST4_ST = New System.Windows.Forms.CheckBox
        Me.chkST3_ST = New System.Windows.Forms.CheckBox
        Me.chkST2_ST = New System.Windows.Forms.CheckBox
        Me.chkST1_ST = New System.Windows.Forms.CheckBox
        Me.grpTokusei = New System.Windows.Forms.GroupBox
        Me.lblSaidaiHirituTani = New System.Windows.Forms.Label
        Me.lblSaidaiHiritu = New System.Windows.Forms.Label
        Me.lblSaidaiHirituMidasi = New System.Windows.Forms.Label
        Me.chkKisoTokusei = New System.Windows.Forms.CheckBox
        Me.chkKihonData = New System.Windows.Forms.CheckBox
        Me.chkPVTokusei = New System.Windows.Forms.CheckBox
        Me.chkIVTokusei = New System.Windows.Forms.CheckBox
        Me.chkST4_TK = New System.Windows.Forms.CheckBox
        Me.chkST3_TK = New System.Windows.Forms.CheckBox
        Me.chkST2_TK = New System.Windows.Forms.CheckBox
        Me.chkST1_TK = New System.Windows.Forms.CheckBox
        Me.btnGraphDisp = New System.Windows.Forms.Button
        Me.GridHikaku = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblHanreiDenryoku = New System.Windows.Forms.Label
        Me.lblHanreiIV = New System.Windows.Forms.Label
        Me.lblHanreiPV = New System.Windows.Forms.Label
        Me.lblHanreiKiso = New System.Windows.Forms.Label
        Me.CChart = New C1.Win.C1Chart.C1Chart
        Me.grpKijunData = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblST4Vpm_KJ = New System.Windows.Forms.Label
        Me.lblST3Vpm_KJ = New System.Windows.Forms.Label
        Me.lblST2Vpm_KJ = New System.Windows.Forms.Label
        Me.lblST1Vpm_KJ = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblST4Ipm_KJ = New System.Windows.Forms.Label
        Me.lblST3Ipm_KJ = New System.Windows.Forms.Label
        Me.lblST2Ipm_KJ = New System.Windows.Forms.Label
        Me.lblST1Ipm_KJ = New System.Windows.Forms.Label
        Me.lblST4Pm_KJ = New System.Windows.Forms.Label
        Me.lblST3Pm_KJ = New System.Windows.Forms.Label
        Me.lblST2Pm_KJ = New System.Windows.Forms.Label
        Me.lblST1Pm_KJ = New System.Windows.Forms.Label
        Me.lblST4Voc_KJ = New System.Windows.Forms.Label
        Me.lblST3Voc_KJ = New System.Windows.Forms.Label
        Me.lblST2Voc_KJ = New System.Windows.Forms.Label
        Me.lblST1Voc_KJ = New System.Windows.Forms.Label
        Me.lblST4Isc_KJ = New System.Windows.Forms.Label
        Me.lblST3Isc_KJ = New System.Windows.Forms.Label
        Me.lblST2Isc_KJ = New System.Windows.Forms.Label
        Me.lblST1Isc_KJ = New System.Windows.Forms.Label
        Me.lblST4FF_KJ = New System.Windows.Forms.Label
        Me.lblST3FF_KJ = New System.Windows.Forms.Label
        Me.lblST2FF_KJ = New System.Windows.Forms.Label
        Me.lblST1FF_KJ = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.btnRenzokuBefore = New System.Windows.Forms.Button
        Me.btnRenzokuNext = New System.Windows.Forms.Button
        Me.lblRenzokuDate = New System.Windows.Forms.Label
        CType(Me.GridKihon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSyousai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKihonData.SuspendLayout()
        Me.grpString.SuspendLayout()
        Me.grpTokusei.SuspendLayout()
        CType(Me.GridHikaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKijunData.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 731)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "フォルダ選択"
        Me.Label1.Visible = False
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(91, 728)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(241, 19)
        Me.txtFolder.TabIndex = 1
        Me.txtFolder.Visible = False
        '
        'btnFolder
        '
        Me.btnFolder.Location = New System.Drawing.Point(257, 753)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(75, 23)
        Me.btnFolder.TabIndex = 2
        Me.btnFolder.Text = "フォルダ参照"
        Me.btnFolder.UseVisualStyleBackColor = True
        Me.btnFolder.Visible = False
        '
        'GridKihon
        '
        Me.GridKihon.AllowUserToDeleteRows = False
        Me.GridKihon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridKihon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col1, Me.Col2, Me.Column2, Me.種別, Me.Column15, Me.Column1, Me.Column14, Me.Column17, Me.Column18, Me.Column20})
        Me.GridKihon.Location = New System.Drawing.Point(12, 112)
        Me.GridKihon.Name = "GridKihon"
        Me.GridKihon.RowTemplate.Height = 21
        Me.GridKihon.Size = New System.Drawing.Size(359, 189)
        Me.GridKihon.TabIndex = 7
        '
        'Col1
        '
        Me.Col1.HeaderText = "No"
        Me.Col1.Name = "Col1"
        Me.Col1.Width = 30
        '
        'Col2
        '
        Me.Col2.HeaderText = "顧客名"
        Me.Col2.Name = "Col2"
        Me.Col2.Width = 110
        '
        'Column2
        '
        Me.Column2.HeaderText = "測定日・時刻"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 110
        '
        '種別
        '
        Me.種別.HeaderText = "種別"
        Me.種別.Name = "種別"
        Me.種別.Width = 170
        '
        'Column15
        '
        Me.Column15.HeaderText = "顧客ｺｰﾄﾞ"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 80
        '
        'Column1
        '
        Me.Column1.HeaderText = "測定日"
        Me.Column1.Name = "Column1"
        '
        'Column14
        '
        Me.Column14.HeaderText = "ファイル名称"
        Me.Column14.Name = "Column14"
        '
        'Column17
        '
        Me.Column17.HeaderText = "種別ｺｰﾄﾞ"
        Me.Column17.Name = "Column17"
        '
        'Column18
        '
        Me.Column18.HeaderText = "パネル型式"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 150
        '
        'Column20
        '
        Me.Column20.HeaderText = "ﾊﾟﾈﾙﾒｰｶｰｺｰﾄﾞ"
        Me.Column20.Name = "Column20"
        '
        'GridSyousai
        '
        Me.GridSyousai.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSyousai.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridSyousai.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSyousai.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Col3, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column16, Me.Column19})
        Me.GridSyousai.Location = New System.Drawing.Point(12, 573)
        Me.GridSyousai.Name = "GridSyousai"
        Me.GridSyousai.RowTemplate.Height = 21
        Me.GridSyousai.Size = New System.Drawing.Size(882, 84)
        Me.GridSyousai.TabIndex = 13
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "顧客名"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "測定日・時間"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 110
        '
        'Col3
        '
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col3.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col3.HeaderText = "種別"
        Me.Col3.Name = "Col3"
        Me.Col3.Width = 170
        '
        'Column3
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column3.HeaderText = "天気"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column4.HeaderText = "通番"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 130
        '
        'Column5
        '
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "測定期間"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 130
        '
        'Column6
        '
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column6.HeaderText = "測定間隔"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 130
        '
        'Column7
        '
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column7.HeaderText = "測定ﾓｰﾄﾞ"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column8.HeaderText = "計測電流上昇時間"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column9.HeaderText = "測定開始"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 120
        '
        'Column10
        '
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column10.HeaderText = "測定終了"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 120
        '
        'Column11
        '
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column11.HeaderText = "測定時間設定"
        Me.Column11.Name = "Column11"
        '
        'Column12
        '
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column12.HeaderText = "日射量"
        Me.Column12.Name = "Column12"
        '
        'Column13
        '
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column13.HeaderText = "温度"
        Me.Column13.Name = "Column13"
        '
        'Column16
        '
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column16.HeaderText = "パネルメーカー"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 120
        '
        'Column19
        '
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column19.HeaderText = "パネル型式"
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 120
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 557)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "詳細データ"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(902, 648)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 25)
        Me.btnClose.TabIndex = 81
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblKeisokuSyubetu
        '
        Me.lblKeisokuSyubetu.Location = New System.Drawing.Point(391, 6)
        Me.lblKeisokuSyubetu.Name = "lblKeisokuSyubetu"
        Me.lblKeisokuSyubetu.Size = New System.Drawing.Size(611, 12)
        Me.lblKeisokuSyubetu.TabIndex = 0
        Me.lblKeisokuSyubetu.Text = "ストリング電圧測定／ストリング電流測定"
        Me.lblKeisokuSyubetu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpKihonData
        '
        Me.grpKihonData.Controls.Add(Me.Label5)
        Me.grpKihonData.Controls.Add(Me.Label15)
        Me.grpKihonData.Controls.Add(Me.lblST4Vpm)
        Me.grpKihonData.Controls.Add(Me.lblST3Vpm)
        Me.grpKihonData.Controls.Add(Me.lblST2Vpm)
        Me.grpKihonData.Controls.Add(Me.lblST1Vpm)
        Me.grpKihonData.Controls.Add(Me.Label14)
        Me.grpKihonData.Controls.Add(Me.Label13)
        Me.grpKihonData.Controls.Add(Me.lblST4Ipm)
        Me.grpKihonData.Controls.Add(Me.lblST3Ipm)
        Me.grpKihonData.Controls.Add(Me.lblST2Ipm)
        Me.grpKihonData.Controls.Add(Me.lblST1Ipm)
        Me.grpKihonData.Controls.Add(Me.lblST4Pm)
        Me.grpKihonData.Controls.Add(Me.lblST3Pm)
        Me.grpKihonData.Controls.Add(Me.lblST2Pm)
        Me.grpKihonData.Controls.Add(Me.lblST1Pm)
        Me.grpKihonData.Controls.Add(Me.lblST4Voc)
        Me.grpKihonData.Controls.Add(Me.lblST3Voc)
        Me.grpKihonData.Controls.Add(Me.lblST2Voc)
        Me.grpKihonData.Controls.Add(Me.lblST1Voc)
        Me.grpKihonData.Controls.Add(Me.lblST4Isc)
        Me.grpKihonData.Controls.Add(Me.lblST3Isc)
        Me.grpKihonData.Controls.Add(Me.lblST2Isc)
        Me.grpKihonData.Controls.Add(Me.lblST1Isc)
        Me.grpKihonData.Controls.Add(Me.lblST4FF)
        Me.grpKihonData.Controls.Add(Me.lblST3FF)
        Me.grpKihonData.Controls.Add(Me.lblST2FF)
        Me.grpKihonData.Controls.Add(Me.lblST1FF)
        Me.grpKihonData.Controls.Add(Me.Label23)
        Me.grpKihonData.Controls.Add(Me.Label22)
        Me.grpKihonData.Controls.Add(Me.Label9)
        Me.grpKihonData.Controls.Add(Me.Label7)
        Me.grpKihonData.Controls.Add(Me.Label6)
        Me.grpKihonData.Controls.Add(Me.Label4)
        Me.grpKihonData.Location = New System.Drawing.Point(717, 460)
        Me.grpKihonData.Name = "grpKihonData"
        Me.grpKihonData.Size = New System.Drawing.Size(285, 107)
        Me.grpKihonData.TabIndex = 0
        Me.grpKihonData.TabStop = False
        Me.grpKihonData.Text = "測定データ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ＳＴ１"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(245, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Vpm"
        '
        'lblST4Vpm
        '
        Me.lblST4Vpm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Vpm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Vpm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Vpm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Vpm.Location = New System.Drawing.Point(239, 85)
        Me.lblST4Vpm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Vpm.Name = "lblST4Vpm"
        Me.lblST4Vpm.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Vpm.TabIndex = 79
        Me.lblST4Vpm.Text = "0.83"
        Me.lblST4Vpm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Vpm
        '
        Me.lblST3Vpm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Vpm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Vpm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Vpm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Vpm.Location = New System.Drawing.Point(239, 66)
        Me.lblST3Vpm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Vpm.Name = "lblST3Vpm"
        Me.lblST3Vpm.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Vpm.TabIndex = 73
        Me.lblST3Vpm.Text = "0.83"
        Me.lblST3Vpm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Vpm
        '
        Me.lblST2Vpm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Vpm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Vpm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Vpm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Vpm.Location = New System.Drawing.Point(239, 47)
        Me.lblST2Vpm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Vpm.Name = "lblST2Vpm"
        Me.lblST2Vpm.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Vpm.TabIndex = 67
        Me.lblST2Vpm.Text = "0.83"
        Me.lblST2Vpm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Vpm
        '
        Me.lblST1Vpm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Vpm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Vpm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Vpm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Vpm.Location = New System.Drawing.Point(239, 28)
        Me.lblST1Vpm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Vpm.Name = "lblST1Vpm"
        Me.lblST1Vpm.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Vpm.TabIndex = 61
        Me.lblST1Vpm.Text = "9999.9"
        Me.lblST1Vpm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(207, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Ipm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(164, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Pm"
        '
        'lblST4Ipm
        '
        Me.lblST4Ipm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Ipm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Ipm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Ipm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Ipm.Location = New System.Drawing.Point(198, 85)
        Me.lblST4Ipm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Ipm.Name = "lblST4Ipm"
        Me.lblST4Ipm.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Ipm.TabIndex = 78
        Me.lblST4Ipm.Text = "0.83"
        Me.lblST4Ipm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Ipm
        '
        Me.lblST3Ipm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Ipm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Ipm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Ipm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Ipm.Location = New System.Drawing.Point(198, 66)
        Me.lblST3Ipm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Ipm.Name = "lblST3Ipm"
        Me.lblST3Ipm.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Ipm.TabIndex = 72
        Me.lblST3Ipm.Text = "0.83"
        Me.lblST3Ipm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Ipm
        '
        Me.lblST2Ipm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Ipm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Ipm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Ipm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Ipm.Location = New System.Drawing.Point(198, 47)
        Me.lblST2Ipm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Ipm.Name = "lblST2Ipm"
        Me.lblST2Ipm.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Ipm.TabIndex = 66
        Me.lblST2Ipm.Text = "0.83"
        Me.lblST2Ipm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Ipm
        '
        Me.lblST1Ipm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Ipm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Ipm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Ipm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Ipm.Location = New System.Drawing.Point(198, 28)
        Me.lblST1Ipm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Ipm.Name = "lblST1Ipm"
        Me.lblST1Ipm.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Ipm.TabIndex = 60
        Me.lblST1Ipm.Text = "999.99"
        Me.lblST1Ipm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4Pm
        '
        Me.lblST4Pm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Pm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Pm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Pm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Pm.Location = New System.Drawing.Point(152, 85)
        Me.lblST4Pm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Pm.Name = "lblST4Pm"
        Me.lblST4Pm.Size = New System.Drawing.Size(45, 17)
        Me.lblST4Pm.TabIndex = 77
        Me.lblST4Pm.Text = "0.83"
        Me.lblST4Pm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Pm
        '
        Me.lblST3Pm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Pm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Pm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Pm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Pm.Location = New System.Drawing.Point(152, 66)
        Me.lblST3Pm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Pm.Name = "lblST3Pm"
        Me.lblST3Pm.Size = New System.Drawing.Size(45, 17)
        Me.lblST3Pm.TabIndex = 71
        Me.lblST3Pm.Text = "0.83"
        Me.lblST3Pm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Pm
        '
        Me.lblST2Pm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Pm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Pm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Pm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Pm.Location = New System.Drawing.Point(152, 47)
        Me.lblST2Pm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Pm.Name = "lblST2Pm"
        Me.lblST2Pm.Size = New System.Drawing.Size(45, 17)
        Me.lblST2Pm.TabIndex = 65
        Me.lblST2Pm.Text = "0.83"
        Me.lblST2Pm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Pm
        '
        Me.lblST1Pm.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Pm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Pm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Pm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Pm.Location = New System.Drawing.Point(152, 28)
        Me.lblST1Pm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Pm.Name = "lblST1Pm"
        Me.lblST1Pm.Size = New System.Drawing.Size(45, 17)
        Me.lblST1Pm.TabIndex = 59
        Me.lblST1Pm.Text = "99999.9"
        Me.lblST1Pm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4Voc
        '
        Me.lblST4Voc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Voc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Voc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Voc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Voc.Location = New System.Drawing.Point(109, 85)
        Me.lblST4Voc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Voc.Name = "lblST4Voc"
        Me.lblST4Voc.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Voc.TabIndex = 76
        Me.lblST4Voc.Text = "0.83"
        Me.lblST4Voc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Voc
        '
        Me.lblST3Voc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Voc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Voc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Voc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Voc.Location = New System.Drawing.Point(109, 66)
        Me.lblST3Voc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Voc.Name = "lblST3Voc"
        Me.lblST3Voc.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Voc.TabIndex = 70
        Me.lblST3Voc.Text = "0.83"
        Me.lblST3Voc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Voc
        '
        Me.lblST2Voc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Voc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Voc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Voc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Voc.Location = New System.Drawing.Point(109, 47)
        Me.lblST2Voc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Voc.Name = "lblST2Voc"
        Me.lblST2Voc.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Voc.TabIndex = 64
        Me.lblST2Voc.Text = "0.83"
        Me.lblST2Voc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Voc
        '
        Me.lblST1Voc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Voc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Voc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Voc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Voc.Location = New System.Drawing.Point(109, 28)
        Me.lblST1Voc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Voc.Name = "lblST1Voc"
        Me.lblST1Voc.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Voc.TabIndex = 58
        Me.lblST1Voc.Text = "9999.9"
        Me.lblST1Voc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4Isc
        '
        Me.lblST4Isc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Isc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Isc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Isc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Isc.Location = New System.Drawing.Point(68, 85)
        Me.lblST4Isc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Isc.Name = "lblST4Isc"
        Me.lblST4Isc.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Isc.TabIndex = 75
        Me.lblST4Isc.Text = "0.83"
        Me.lblST4Isc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Isc
        '
        Me.lblST3Isc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Isc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Isc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Isc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Isc.Location = New System.Drawing.Point(68, 66)
        Me.lblST3Isc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Isc.Name = "lblST3Isc"
        Me.lblST3Isc.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Isc.TabIndex = 69
        Me.lblST3Isc.Text = "0.83"
        Me.lblST3Isc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Isc
        '
        Me.lblST2Isc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Isc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Isc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Isc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Isc.Location = New System.Drawing.Point(68, 47)
        Me.lblST2Isc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Isc.Name = "lblST2Isc"
        Me.lblST2Isc.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Isc.TabIndex = 63
        Me.lblST2Isc.Text = "0.83"
        Me.lblST2Isc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Isc
        '
        Me.lblST1Isc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Isc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Isc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Isc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Isc.Location = New System.Drawing.Point(68, 28)
        Me.lblST1Isc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Isc.Name = "lblST1Isc"
        Me.lblST1Isc.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Isc.TabIndex = 57
        Me.lblST1Isc.Text = "999.99"
        Me.lblST1Isc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4FF
        '
        Me.lblST4FF.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4FF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4FF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4FF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4FF.Location = New System.Drawing.Point(35, 85)
        Me.lblST4FF.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4FF.Name = "lblST4FF"
        Me.lblST4FF.Size = New System.Drawing.Size(30, 17)
        Me.lblST4FF.TabIndex = 74
        Me.lblST4FF.Text = "0.83"
        Me.lblST4FF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3FF
        '
        Me.lblST3FF.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3FF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3FF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3FF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3FF.Location = New System.Drawing.Point(35, 66)
        Me.lblST3FF.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3FF.Name = "lblST3FF"
        Me.lblST3FF.Size = New System.Drawing.Size(30, 17)
        Me.lblST3FF.TabIndex = 68
        Me.lblST3FF.Text = "0.83"
        Me.lblST3FF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2FF
        '
        Me.lblST2FF.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2FF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2FF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2FF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2FF.Location = New System.Drawing.Point(35, 47)
        Me.lblST2FF.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2FF.Name = "lblST2FF"
        Me.lblST2FF.Size = New System.Drawing.Size(30, 17)
        Me.lblST2FF.TabIndex = 62
        Me.lblST2FF.Text = "0.83"
        Me.lblST2FF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1FF
        '
        Me.lblST1FF.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1FF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1FF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1FF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1FF.Location = New System.Drawing.Point(35, 28)
        Me.lblST1FF.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1FF.Name = "lblST1FF"
        Me.lblST1FF.Size = New System.Drawing.Size(30, 17)
        Me.lblST1FF.TabIndex = 56
        Me.lblST1FF.Text = "9.99"
        Me.lblST1FF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(117, 13)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(25, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Voc"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(78, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Isc"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "ＳＴ４"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "ＳＴ３"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ＳＴ２"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ＦＦ"
        '
        'lblST1
        '
        Me.lblST1.BackColor = System.Drawing.Color.Yellow
        Me.lblST1.Location = New System.Drawing.Point(391, 23)
        Me.lblST1.Name = "lblST1"
        Me.lblST1.Size = New System.Drawing.Size(56, 18)
        Me.lblST1.TabIndex = 0
        Me.lblST1.Text = "ＳＴ１"
        Me.lblST1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblST2
        '
        Me.lblST2.BackColor = System.Drawing.Color.Cyan
        Me.lblST2.Location = New System.Drawing.Point(453, 23)
        Me.lblST2.Name = "lblST2"
        Me.lblST2.Size = New System.Drawing.Size(56, 18)
        Me.lblST2.TabIndex = 0
        Me.lblST2.Text = "ＳＴ２"
        Me.lblST2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblST3
        '
        Me.lblST3.BackColor = System.Drawing.Color.Red
        Me.lblST3.Location = New System.Drawing.Point(515, 23)
        Me.lblST3.Name = "lblST3"
        Me.lblST3.Size = New System.Drawing.Size(56, 18)
        Me.lblST3.TabIndex = 0
        Me.lblST3.Text = "ＳＴ３"
        Me.lblST3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblST4
        '
        Me.lblST4.BackColor = System.Drawing.Color.Lime
        Me.lblST4.Location = New System.Drawing.Point(577, 23)
        Me.lblST4.Name = "lblST4"
        Me.lblST4.Size = New System.Drawing.Size(56, 18)
        Me.lblST4.TabIndex = 0
        Me.lblST4.Text = "ＳＴ４"
        Me.lblST4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "測定データ"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 356)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "比較データ"
        '
        'txtKihonData
        '
        Me.txtKihonData.Location = New System.Drawing.Point(117, 87)
        Me.txtKihonData.Name = "txtKihonData"
        Me.txtKihonData.Size = New System.Drawing.Size(253, 19)
        Me.txtKihonData.TabIndex = 6
        '
        'txtHikakuData
        '
        Me.txtHikakuData.Location = New System.Drawing.Point(117, 353)
        Me.txtHikakuData.Name = "txtHikakuData"
        Me.txtHikakuData.Size = New System.Drawing.Size(253, 19)
        Me.txtHikakuData.TabIndex = 10
        '
        'lblHanreiKihon
        '
        Me.lblHanreiKihon.BackColor = System.Drawing.Color.LightYellow
        Me.lblHanreiKihon.Image = CType(resources.GetObject("lblHanreiKihon.Image"), System.Drawing.Image)
        Me.lblHanreiKihon.Location = New System.Drawing.Point(845, 23)
        Me.lblHanreiKihon.Name = "lblHanreiKihon"
        Me.lblHanreiKihon.Size = New System.Drawing.Size(77, 18)
        Me.lblHanreiKihon.TabIndex = 0
        Me.lblHanreiKihon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHanreiHikaku
        '
        Me.lblHanreiHikaku.BackColor = System.Drawing.Color.Ivory
        Me.lblHanreiHikaku.Image = CType(resources.GetObject("lblHanreiHikaku.Image"), System.Drawing.Image)
        Me.lblHanreiHikaku.Location = New System.Drawing.Point(925, 23)
        Me.lblHanreiHikaku.Name = "lblHanreiHikaku"
        Me.lblHanreiHikaku.Size = New System.Drawing.Size(75, 18)
        Me.lblHanreiHikaku.TabIndex = 0
        Me.lblHanreiHikaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHanreiDenatu
        '
        Me.lblHanreiDenatu.BackColor = System.Drawing.Color.LightYellow
        Me.lblHanreiDenatu.Image = CType(resources.GetObject("lblHanreiDenatu.Image"), System.Drawing.Image)
        Me.lblHanreiDenatu.Location = New System.Drawing.Point(660, 23)
        Me.lblHanreiDenatu.Name = "lblHanreiDenatu"
        Me.lblHanreiDenatu.Size = New System.Drawing.Size(77, 18)
        Me.lblHanreiDenatu.TabIndex = 0
        Me.lblHanreiDenatu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHanreiDenryu
        '
        Me.lblHanreiDenryu.BackColor = System.Drawing.Color.LightYellow
        Me.lblHanreiDenryu.Image = CType(resources.GetObject("lblHanreiDenryu.Image"), System.Drawing.Image)
        Me.lblHanreiDenryu.Location = New System.Drawing.Point(745, 23)
        Me.lblHanreiDenryu.Name = "lblHanreiDenryu"
        Me.lblHanreiDenryu.Size = New System.Drawing.Size(77, 18)
        Me.lblHanreiDenryu.TabIndex = 0
        Me.lblHanreiDenryu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMsg
        '
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsg.Location = New System.Drawing.Point(-1, 676)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(1017, 17)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(902, 602)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 25)
        Me.btnPrint.TabIndex = 80
        Me.btnPrint.Text = "印刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'chkHikaku
        '
        Me.chkHikaku.AutoSize = True
        Me.chkHikaku.Location = New System.Drawing.Point(18, 319)
        Me.chkHikaku.Name = "chkHikaku"
        Me.chkHikaku.Size = New System.Drawing.Size(48, 16)
        Me.chkHikaku.TabIndex = 8
        Me.chkHikaku.Text = "比較"
        Me.chkHikaku.UseVisualStyleBackColor = True
        '
        'chkKokyaku
        '
        Me.chkKokyaku.AutoSize = True
        Me.chkKokyaku.Location = New System.Drawing.Point(91, 319)
        Me.chkKokyaku.Name = "chkKokyaku"
        Me.chkKokyaku.Size = New System.Drawing.Size(127, 16)
        Me.chkKokyaku.TabIndex = 9
        Me.chkKokyaku.Text = "顧客名を有効にする"
        Me.chkKokyaku.UseVisualStyleBackColor = True
        '
        'txtKokyakuName
        '
        Me.txtKokyakuName.Location = New System.Drawing.Point(117, 19)
        Me.txtKokyakuName.Name = "txtKokyakuName"
        Me.txtKokyakuName.Size = New System.Drawing.Size(200, 19)
        Me.txtKokyakuName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "顧客名"
        '
        'txtKeisokubi
        '
        Me.txtKeisokubi.Location = New System.Drawing.Point(117, 44)
        Me.txtKeisokubi.Name = "txtKeisokubi"
        Me.txtKeisokubi.Size = New System.Drawing.Size(200, 19)
        Me.txtKeisokubi.TabIndex = 4
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "測定日"
        '
        'btnKokyakuShow
        '
        Me.btnKokyakuShow.Location = New System.Drawing.Point(323, 19)
        Me.btnKokyakuShow.Name = "btnKokyakuShow"
        Me.btnKokyakuShow.Size = New System.Drawing.Size(47, 20)
        Me.btnKokyakuShow.TabIndex = 3
        Me.btnKokyakuShow.Text = "参照"
        Me.btnKokyakuShow.UseVisualStyleBackColor = True
        '
        'btnKeisokuShow
        '
        Me.btnKeisokuShow.Location = New System.Drawing.Point(323, 44)
        Me.btnKeisokuShow.Name = "btnKeisokuShow"
        Me.btnKeisokuShow.Size = New System.Drawing.Size(47, 20)
        Me.btnKeisokuShow.TabIndex = 5
        Me.btnKeisokuShow.Text = "参照"
        Me.btnKeisokuShow.UseVisualStyleBackColor = True
        '
        'txtKokyakuCode
        '
        Me.txtKokyakuCode.Location = New System.Drawing.Point(63, -1)
        Me.txtKokyakuCode.Name = "txtKokyakuCode"
        Me.txtKokyakuCode.Size = New System.Drawing.Size(76, 19)
        Me.txtKokyakuCode.TabIndex = 1
        '
        'grpString
        '
        Me.grpString.Controls.Add(Me.chkDenryoku)
        Me.grpString.Controls.Add(Me.chkDenryu)
        Me.grpString.Controls.Add(Me.chkDenatu)
        Me.grpString.Controls.Add(Me.chkST4_ST)
        Me.grpString.Controls.Add(Me.chkST3_ST)
        Me.grpString.Controls.Add(Me.chkST2_ST)
        Me.grpString.Controls.Add(Me.chkST1_ST)
        Me.grpString.Location = New System.Drawing.Point(390, 460)
        Me.grpString.Name = "grpString"
        Me.grpString.Size = New System.Drawing.Size(325, 107)
        Me.grpString.TabIndex = 0
        Me.grpString.TabStop = False
        Me.grpString.Text = "ストリング"
        '
        'chkDenryoku
        '
        Me.chkDenryoku.AutoSize = True
        Me.chkDenryoku.Location = New System.Drawing.Point(10, 82)
        Me.chkDenryoku.Name = "chkDenryoku"
        Me.chkDenryoku.Size = New System.Drawing.Size(48, 16)
        Me.chkDenryoku.TabIndex = 55
        Me.chkDenryoku.Text = "電力"
        Me.chkDenryoku.UseVisualStyleBackColor = True
        '
        'chkDenryu
        '
        Me.chkDenryu.AutoSize = True
        Me.chkDenryu.Location = New System.Drawing.Point(10, 60)
        Me.chkDenryu.Name = "chkDenryu"
        Me.chkDenryu.Size = New System.Drawing.Size(48, 16)
        Me.chkDenryu.TabIndex = 54
        Me.chkDenryu.Text = "電流"
        Me.chkDenryu.UseVisualStyleBackColor = True
        '
        'chkDenatu
        '
        Me.chkDenatu.AutoSize = True
        Me.chkDenatu.Location = New System.Drawing.Point(10, 38)
        Me.chkDenatu.Name = "chkDenatu"
        Me.chkDenatu.Size = New System.Drawing.Size(48, 16)
        Me.chkDenatu.TabIndex = 53
        Me.chkDenatu.Text = "電圧"
        Me.chkDenatu.UseVisualStyleBackColor = True
        '
        'chkST4_ST
        '
        Me.chkST4_ST.AutoSize = True
        Me.chkST4_ST.Location = New System.Drawing.Point(270, 17)
        Me.chkST4_ST.Name = "chkST4_ST"
        Me.chkST4_ST.Size = New System.Drawing.Size(48, 16)
        Me.chkST4_ST.TabIndex = 52
        Me.chkST4_ST.Text = "ＳＴ４"
        Me.chkST4_ST.UseVisualStyleBackColor = True
        '
        'chkST3_ST
        '
        Me.chkST3_ST.AutoSize = True
        Me.chkST3_ST.Location = New System.Drawing.Point(210, 17)
        Me.chkST3_ST.Name = "chkST3_ST"
        Me.chkST3_ST.Size = New System.Drawing.Size(48, 16)
        Me.chkST3_ST.TabIndex = 51
        Me.chkST3_ST.Text = "ＳＴ３"
        Me.chkST3_ST.UseVisualStyleBackColor = True
        '
        'chkST2_ST
        '
        Me.chkST2_ST.AutoSize = True
        Me.chkST2_ST.Location = New System.Drawing.Point(150, 17)
        Me.chkST2_ST.Name = "chkST2_ST"
        Me.chkST2_ST.Size = New System.Drawing.Size(48, 16)
        Me.chkST2_ST.TabIndex = 50
        Me.chkST2_ST.Text = "ＳＴ２"
        Me.chkST2_ST.UseVisualStyleBackColor = True
        '
        'chkST1_ST
        '
        Me.chkST1_ST.AutoSize = True
        Me.chkST1_ST.Location = New System.Drawing.Point(90, 17)
        Me.chkST1_ST.Name = "chkST1_ST"
        Me.chkST1_ST.Size = New System.Drawing.Size(48, 16)
        Me.chkST1_ST.TabIndex = 49
        Me.chkST1_ST.Text = "ＳＴ１"
        Me.chkST1_ST.UseVisualStyleBackColor = True
        '
        'grpTokusei
        '
        Me.grpTokusei.Controls.Add(Me.lblSaidaiHirituTani)
        Me.grpTokusei.Controls.Add(Me.lblSaidaiHiritu)
        Me.grpTokusei.Controls.Add(Me.lblSaidaiHirituMidasi)
        Me.grpTokusei.Controls.Add(Me.chkKisoTokusei)
        Me.grpTokusei.Controls.Add(Me.chkKihonData)
        Me.grpTokusei.Controls.Add(Me.chkPVTokusei)
        Me.grpTokusei.Controls.Add(Me.chkIVTokusei)
        Me.grpTokusei.Controls.Add(Me.chkST4_TK)
        Me.grpTokusei.Controls.Add(Me.chkST3_TK)
        Me.grpTokusei.Controls.Add(Me.chkST2_TK)
        Me.grpTokusei.Controls.Add(Me.chkST1_TK)
        Me.grpTokusei.Location = New System.Drawing.Point(390, 194)
        Me.grpTokusei.Name = "grpTokusei"
        Me.grpTokusei.Size = New System.Drawing.Size(325, 107)
        Me.grpTokusei.TabIndex = 0
        Me.grpTokusei.TabStop = False
        Me.grpTokusei.Text = "特性"
        '
        'lblSaidaiHirituTani
        '
        Me.lblSaidaiHirituTani.AutoSize = True
        Me.lblSaidaiHirituTani.Location = New System.Drawing.Point(196, 86)
        Me.lblSaidaiHirituTani.Name = "lblSaidaiHirituTani"
        Me.lblSaidaiHirituTani.Size = New System.Drawing.Size(17, 12)
        Me.lblSaidaiHirituTani.TabIndex = 0
        Me.lblSaidaiHirituTani.Text = "％"
        '
        'lblSaidaiHiritu
        '
        Me.lblSaidaiHiritu.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblSaidaiHiritu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSaidaiHiritu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSaidaiHiritu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaidaiHiritu.Location = New System.Drawing.Point(163, 83)
        Me.lblSaidaiHiritu.Name = "lblSaidaiHiritu"
        Me.lblSaidaiHiritu.Size = New System.Drawing.Size(29, 17)
        Me.lblSaidaiHiritu.TabIndex = 24
        Me.lblSaidaiHiritu.Text = "0.83"
        Me.lblSaidaiHiritu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSaidaiHirituMidasi
        '
        Me.lblSaidaiHirituMidasi.AutoSize = True
        Me.lblSaidaiHirituMidasi.Location = New System.Drawing.Point(8, 85)
        Me.lblSaidaiHirituMidasi.Name = "lblSaidaiHirituMidasi"
        Me.lblSaidaiHirituMidasi.Size = New System.Drawing.Size(89, 12)
        Me.lblSaidaiHirituMidasi.TabIndex = 0
        Me.lblSaidaiHirituMidasi.Text = "最大電力量比率"
        '
        'chkKisoTokusei
        '
        Me.chkKisoTokusei.AutoSize = True
        Me.chkKisoTokusei.Location = New System.Drawing.Point(10, 60)
        Me.chkKisoTokusei.Name = "chkKisoTokusei"
        Me.chkKisoTokusei.Size = New System.Drawing.Size(72, 16)
        Me.chkKisoTokusei.TabIndex = 23
        Me.chkKisoTokusei.Text = "基準特性"
        Me.chkKisoTokusei.UseVisualStyleBackColor = True
        '
        'chkKihonData
        '
        Me.chkKihonData.AutoSize = True
        Me.chkKihonData.Location = New System.Drawing.Point(162, 60)
        Me.chkKihonData.Name = "chkKihonData"
        Me.chkKihonData.Size = New System.Drawing.Size(76, 16)
        Me.chkKihonData.TabIndex = 22
        Me.chkKihonData.Text = "測定データ"
        Me.chkKihonData.UseVisualStyleBackColor = True
        '
        'chkPVTokusei
        '
        Me.chkPVTokusei.AutoSize = True
        Me.chkPVTokusei.Location = New System.Drawing.Point(162, 38)
        Me.chkPVTokusei.Name = "chkPVTokusei"
        Me.chkPVTokusei.Size = New System.Drawing.Size(69, 16)
        Me.chkPVTokusei.TabIndex = 21
        Me.chkPVTokusei.Text = "P-V特性"
        Me.chkPVTokusei.UseVisualStyleBackColor = True
        '
        'chkIVTokusei
        '
        Me.chkIVTokusei.AutoSize = True
        Me.chkIVTokusei.Location = New System.Drawing.Point(10, 38)
        Me.chkIVTokusei.Name = "chkIVTokusei"
        Me.chkIVTokusei.Size = New System.Drawing.Size(65, 16)
        Me.chkIVTokusei.TabIndex = 20
        Me.chkIVTokusei.Text = "I-V特性"
        Me.chkIVTokusei.UseVisualStyleBackColor = True
        '
        'chkST4_TK
        '
        Me.chkST4_TK.AutoSize = True
        Me.chkST4_TK.Location = New System.Drawing.Point(270, 16)
        Me.chkST4_TK.Name = "chkST4_TK"
        Me.chkST4_TK.Size = New System.Drawing.Size(48, 16)
        Me.chkST4_TK.TabIndex = 19
        Me.chkST4_TK.Text = "ＳＴ４"
        Me.chkST4_TK.UseVisualStyleBackColor = True
        '
        'chkST3_TK
        '
        Me.chkST3_TK.AutoSize = True
        Me.chkST3_TK.Location = New System.Drawing.Point(210, 16)
        Me.chkST3_TK.Name = "chkST3_TK"
        Me.chkST3_TK.Size = New System.Drawing.Size(48, 16)
        Me.chkST3_TK.TabIndex = 18
        Me.chkST3_TK.Text = "ＳＴ３"
        Me.chkST3_TK.UseVisualStyleBackColor = True
        '
        'chkST2_TK
        '
        Me.chkST2_TK.AutoSize = True
        Me.chkST2_TK.Location = New System.Drawing.Point(150, 16)
        Me.chkST2_TK.Name = "chkST2_TK"
        Me.chkST2_TK.Size = New System.Drawing.Size(48, 16)
        Me.chkST2_TK.TabIndex = 17
        Me.chkST2_TK.Text = "ＳＴ２"
        Me.chkST2_TK.UseVisualStyleBackColor = True
        '
        'chkST1_TK
        '
        Me.chkST1_TK.AutoSize = True
        Me.chkST1_TK.Location = New System.Drawing.Point(90, 16)
        Me.chkST1_TK.Name = "chkST1_TK"
        Me.chkST1_TK.Size = New System.Drawing.Size(48, 16)
        Me.chkST1_TK.TabIndex = 16
        Me.chkST1_TK.Text = "ＳＴ１"
        Me.chkST1_TK.UseVisualStyleBackColor = True
        '
        'btnGraphDisp
        '
        Me.btnGraphDisp.Location = New System.Drawing.Point(284, 542)
        Me.btnGraphDisp.Name = "btnGraphDisp"
        Me.btnGraphDisp.Size = New System.Drawing.Size(100, 25)
        Me.btnGraphDisp.TabIndex = 12
        Me.btnGraphDisp.Text = "グラフ表示"
        Me.btnGraphDisp.UseVisualStyleBackColor = True
        '
        'GridHikaku
        '
        Me.GridHikaku.AllowUserToDeleteRows = False
        Me.GridHikaku.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHikaku.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.Column21})
        Me.GridHikaku.Location = New System.Drawing.Point(14, 379)
        Me.GridHikaku.Name = "GridHikaku"
        Me.GridHikaku.RowTemplate.Height = 21
        Me.GridHikaku.Size = New System.Drawing.Size(359, 137)
        Me.GridHikaku.TabIndex = 11
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "No"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 30
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "顧客名"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "測定日・時刻"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "種別"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 170
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "顧客ｺｰﾄﾞ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "測定日"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ファイル名称"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "種別ｺｰﾄﾞ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "パネル型式"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'Column21
        '
        Me.Column21.HeaderText = "ﾊﾟﾈﾙﾒｰｶｰｺｰﾄﾞ"
        Me.Column21.Name = "Column21"
        '
        'lblHanreiDenryoku
        '
        Me.lblHanreiDenryoku.BackColor = System.Drawing.Color.LightYellow
        Me.lblHanreiDenryoku.Image = CType(resources.GetObject("lblHanreiDenryoku.Image"), System.Drawing.Image)
        Me.lblHanreiDenryoku.Location = New System.Drawing.Point(759, 0)
        Me.lblHanreiDenryoku.Name = "lblHanreiDenryoku"
        Me.lblHanreiDenryoku.Size = New System.Drawing.Size(77, 18)
        Me.lblHanreiDenryoku.TabIndex = 0
        Me.lblHanreiDenryoku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHanreiIV
        '
        Me.lblHanreiIV.BackColor = System.Drawing.Color.LightYellow
        Me.lblHanreiIV.Image = CType(resources.GetObject("lblHanreiIV.Image"), System.Drawing.Image)
        Me.lblHanreiIV.Location = New System.Drawing.Point(843, 0)
        Me.lblHanreiIV.Name = "lblHanreiIV"
        Me.lblHanreiIV.Size = New System.Drawing.Size(77, 18)
        Me.lblHanreiIV.TabIndex = 0
        Me.lblHanreiIV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHanreiPV
        '
        Me.lblHanreiPV.BackColor = System.Drawing.Color.LightYellow
        Me.lblHanreiPV.Image = CType(resources.GetObject("lblHanreiPV.Image"), System.Drawing.Image)
        Me.lblHanreiPV.Location = New System.Drawing.Point(927, 0)
        Me.lblHanreiPV.Name = "lblHanreiPV"
        Me.lblHanreiPV.Size = New System.Drawing.Size(77, 18)
        Me.lblHanreiPV.TabIndex = 0
        Me.lblHanreiPV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHanreiKiso
        '
        Me.lblHanreiKiso.BackColor = System.Drawing.Color.LightYellow
        Me.lblHanreiKiso.Image = CType(resources.GetObject("lblHanreiKiso.Image"), System.Drawing.Image)
        Me.lblHanreiKiso.Location = New System.Drawing.Point(539, 0)
        Me.lblHanreiKiso.Name = "lblHanreiKiso"
        Me.lblHanreiKiso.Size = New System.Drawing.Size(77, 18)
        Me.lblHanreiKiso.TabIndex = 0
        Me.lblHanreiKiso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CChart
        '
        Me.CChart.BackColor = System.Drawing.Color.LightSeaGreen
        Me.CChart.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.CChart.Location = New System.Drawing.Point(391, 46)
        Me.CChart.Name = "CChart"
        Me.CChart.PropBag = resources.GetString("CChart.PropBag")
        Me.CChart.Size = New System.Drawing.Size(611, 412)
        Me.CChart.TabIndex = 98
        '
        'grpKijunData
        '
        Me.grpKijunData.Controls.Add(Me.Label8)
        Me.grpKijunData.Controls.Add(Me.Label10)
        Me.grpKijunData.Controls.Add(Me.lblST4Vpm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST3Vpm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST2Vpm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST1Vpm_KJ)
        Me.grpKijunData.Controls.Add(Me.Label20)
        Me.grpKijunData.Controls.Add(Me.Label21)
        Me.grpKijunData.Controls.Add(Me.lblST4Ipm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST3Ipm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST2Ipm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST1Ipm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST4Pm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST3Pm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST2Pm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST1Pm_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST4Voc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST3Voc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST2Voc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST1Voc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST4Isc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST3Isc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST2Isc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST1Isc_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST4FF_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST3FF_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST2FF_KJ)
        Me.grpKijunData.Controls.Add(Me.lblST1FF_KJ)
        Me.grpKijunData.Controls.Add(Me.Label45)
        Me.grpKijunData.Controls.Add(Me.Label46)
        Me.grpKijunData.Controls.Add(Me.Label47)
        Me.grpKijunData.Controls.Add(Me.Label48)
        Me.grpKijunData.Controls.Add(Me.Label49)
        Me.grpKijunData.Controls.Add(Me.Label50)
        Me.grpKijunData.Location = New System.Drawing.Point(717, 194)
        Me.grpKijunData.Name = "grpKijunData"
        Me.grpKijunData.Size = New System.Drawing.Size(285, 107)
        Me.grpKijunData.TabIndex = 0
        Me.grpKijunData.TabStop = False
        Me.grpKijunData.Text = "基準特性"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "ＳＴ１"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(245, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Vpm"
        '
        'lblST4Vpm_KJ
        '
        Me.lblST4Vpm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Vpm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Vpm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Vpm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Vpm_KJ.Location = New System.Drawing.Point(239, 85)
        Me.lblST4Vpm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Vpm_KJ.Name = "lblST4Vpm_KJ"
        Me.lblST4Vpm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Vpm_KJ.TabIndex = 48
        Me.lblST4Vpm_KJ.Text = "0.83"
        Me.lblST4Vpm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Vpm_KJ
        '
        Me.lblST3Vpm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Vpm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Vpm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Vpm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Vpm_KJ.Location = New System.Drawing.Point(239, 66)
        Me.lblST3Vpm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Vpm_KJ.Name = "lblST3Vpm_KJ"
        Me.lblST3Vpm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Vpm_KJ.TabIndex = 42
        Me.lblST3Vpm_KJ.Text = "0.83"
        Me.lblST3Vpm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Vpm_KJ
        '
        Me.lblST2Vpm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Vpm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Vpm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Vpm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Vpm_KJ.Location = New System.Drawing.Point(239, 47)
        Me.lblST2Vpm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Vpm_KJ.Name = "lblST2Vpm_KJ"
        Me.lblST2Vpm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Vpm_KJ.TabIndex = 36
        Me.lblST2Vpm_KJ.Text = "0.83"
        Me.lblST2Vpm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Vpm_KJ
        '
        Me.lblST1Vpm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Vpm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Vpm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Vpm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Vpm_KJ.Location = New System.Drawing.Point(239, 28)
        Me.lblST1Vpm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Vpm_KJ.Name = "lblST1Vpm_KJ"
        Me.lblST1Vpm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Vpm_KJ.TabIndex = 30
        Me.lblST1Vpm_KJ.Text = "9999.9"
        Me.lblST1Vpm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(207, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(23, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Ipm"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(164, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Pm"
        '
        'lblST4Ipm_KJ
        '
        Me.lblST4Ipm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Ipm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Ipm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Ipm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Ipm_KJ.Location = New System.Drawing.Point(198, 85)
        Me.lblST4Ipm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Ipm_KJ.Name = "lblST4Ipm_KJ"
        Me.lblST4Ipm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Ipm_KJ.TabIndex = 47
        Me.lblST4Ipm_KJ.Text = "0.83"
        Me.lblST4Ipm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Ipm_KJ
        '
        Me.lblST3Ipm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Ipm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Ipm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Ipm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Ipm_KJ.Location = New System.Drawing.Point(198, 66)
        Me.lblST3Ipm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Ipm_KJ.Name = "lblST3Ipm_KJ"
        Me.lblST3Ipm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Ipm_KJ.TabIndex = 41
        Me.lblST3Ipm_KJ.Text = "0.83"
        Me.lblST3Ipm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Ipm_KJ
        '
        Me.lblST2Ipm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Ipm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Ipm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Ipm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Ipm_KJ.Location = New System.Drawing.Point(198, 47)
        Me.lblST2Ipm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Ipm_KJ.Name = "lblST2Ipm_KJ"
        Me.lblST2Ipm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Ipm_KJ.TabIndex = 35
        Me.lblST2Ipm_KJ.Text = "0.83"
        Me.lblST2Ipm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Ipm_KJ
        '
        Me.lblST1Ipm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Ipm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Ipm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Ipm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Ipm_KJ.Location = New System.Drawing.Point(198, 28)
        Me.lblST1Ipm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Ipm_KJ.Name = "lblST1Ipm_KJ"
        Me.lblST1Ipm_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Ipm_KJ.TabIndex = 29
        Me.lblST1Ipm_KJ.Text = "999.99"
        Me.lblST1Ipm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4Pm_KJ
        '
        Me.lblST4Pm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Pm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Pm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Pm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Pm_KJ.Location = New System.Drawing.Point(152, 85)
        Me.lblST4Pm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Pm_KJ.Name = "lblST4Pm_KJ"
        Me.lblST4Pm_KJ.Size = New System.Drawing.Size(45, 17)
        Me.lblST4Pm_KJ.TabIndex = 46
        Me.lblST4Pm_KJ.Text = "0.83"
        Me.lblST4Pm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Pm_KJ
        '
        Me.lblST3Pm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Pm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Pm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Pm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Pm_KJ.Location = New System.Drawing.Point(152, 66)
        Me.lblST3Pm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Pm_KJ.Name = "lblST3Pm_KJ"
        Me.lblST3Pm_KJ.Size = New System.Drawing.Size(45, 17)
        Me.lblST3Pm_KJ.TabIndex = 40
        Me.lblST3Pm_KJ.Text = "0.83"
        Me.lblST3Pm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Pm_KJ
        '
        Me.lblST2Pm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Pm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Pm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Pm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Pm_KJ.Location = New System.Drawing.Point(152, 47)
        Me.lblST2Pm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Pm_KJ.Name = "lblST2Pm_KJ"
        Me.lblST2Pm_KJ.Size = New System.Drawing.Size(45, 17)
        Me.lblST2Pm_KJ.TabIndex = 34
        Me.lblST2Pm_KJ.Text = "0.83"
        Me.lblST2Pm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Pm_KJ
        '
        Me.lblST1Pm_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Pm_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Pm_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Pm_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Pm_KJ.Location = New System.Drawing.Point(152, 28)
        Me.lblST1Pm_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Pm_KJ.Name = "lblST1Pm_KJ"
        Me.lblST1Pm_KJ.Size = New System.Drawing.Size(45, 17)
        Me.lblST1Pm_KJ.TabIndex = 28
        Me.lblST1Pm_KJ.Text = "99999.9"
        Me.lblST1Pm_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4Voc_KJ
        '
        Me.lblST4Voc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Voc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Voc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Voc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Voc_KJ.Location = New System.Drawing.Point(109, 85)
        Me.lblST4Voc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Voc_KJ.Name = "lblST4Voc_KJ"
        Me.lblST4Voc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Voc_KJ.TabIndex = 45
        Me.lblST4Voc_KJ.Text = "0.83"
        Me.lblST4Voc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Voc_KJ
        '
        Me.lblST3Voc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Voc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Voc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Voc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Voc_KJ.Location = New System.Drawing.Point(109, 66)
        Me.lblST3Voc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Voc_KJ.Name = "lblST3Voc_KJ"
        Me.lblST3Voc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Voc_KJ.TabIndex = 39
        Me.lblST3Voc_KJ.Text = "0.83"
        Me.lblST3Voc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Voc_KJ
        '
        Me.lblST2Voc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Voc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Voc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Voc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Voc_KJ.Location = New System.Drawing.Point(109, 47)
        Me.lblST2Voc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Voc_KJ.Name = "lblST2Voc_KJ"
        Me.lblST2Voc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Voc_KJ.TabIndex = 33
        Me.lblST2Voc_KJ.Text = "0.83"
        Me.lblST2Voc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Voc_KJ
        '
        Me.lblST1Voc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Voc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Voc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Voc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Voc_KJ.Location = New System.Drawing.Point(109, 28)
        Me.lblST1Voc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Voc_KJ.Name = "lblST1Voc_KJ"
        Me.lblST1Voc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Voc_KJ.TabIndex = 27
        Me.lblST1Voc_KJ.Text = "9999.9"
        Me.lblST1Voc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4Isc_KJ
        '
        Me.lblST4Isc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4Isc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4Isc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4Isc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4Isc_KJ.Location = New System.Drawing.Point(68, 85)
        Me.lblST4Isc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4Isc_KJ.Name = "lblST4Isc_KJ"
        Me.lblST4Isc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST4Isc_KJ.TabIndex = 44
        Me.lblST4Isc_KJ.Text = "0.83"
        Me.lblST4Isc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3Isc_KJ
        '
        Me.lblST3Isc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3Isc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3Isc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3Isc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3Isc_KJ.Location = New System.Drawing.Point(68, 66)
        Me.lblST3Isc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3Isc_KJ.Name = "lblST3Isc_KJ"
        Me.lblST3Isc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST3Isc_KJ.TabIndex = 38
        Me.lblST3Isc_KJ.Text = "0.83"
        Me.lblST3Isc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2Isc_KJ
        '
        Me.lblST2Isc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2Isc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2Isc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2Isc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2Isc_KJ.Location = New System.Drawing.Point(68, 47)
        Me.lblST2Isc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2Isc_KJ.Name = "lblST2Isc_KJ"
        Me.lblST2Isc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST2Isc_KJ.TabIndex = 32
        Me.lblST2Isc_KJ.Text = "0.83"
        Me.lblST2Isc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1Isc_KJ
        '
        Me.lblST1Isc_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1Isc_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1Isc_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1Isc_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1Isc_KJ.Location = New System.Drawing.Point(68, 28)
        Me.lblST1Isc_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1Isc_KJ.Name = "lblST1Isc_KJ"
        Me.lblST1Isc_KJ.Size = New System.Drawing.Size(40, 17)
        Me.lblST1Isc_KJ.TabIndex = 26
        Me.lblST1Isc_KJ.Text = "999.99"
        Me.lblST1Isc_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST4FF_KJ
        '
        Me.lblST4FF_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST4FF_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST4FF_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST4FF_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST4FF_KJ.Location = New System.Drawing.Point(35, 85)
        Me.lblST4FF_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST4FF_KJ.Name = "lblST4FF_KJ"
        Me.lblST4FF_KJ.Size = New System.Drawing.Size(30, 17)
        Me.lblST4FF_KJ.TabIndex = 43
        Me.lblST4FF_KJ.Text = "0.83"
        Me.lblST4FF_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST3FF_KJ
        '
        Me.lblST3FF_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST3FF_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST3FF_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST3FF_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST3FF_KJ.Location = New System.Drawing.Point(35, 66)
        Me.lblST3FF_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST3FF_KJ.Name = "lblST3FF_KJ"
        Me.lblST3FF_KJ.Size = New System.Drawing.Size(30, 17)
        Me.lblST3FF_KJ.TabIndex = 37
        Me.lblST3FF_KJ.Text = "0.83"
        Me.lblST3FF_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST2FF_KJ
        '
        Me.lblST2FF_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST2FF_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST2FF_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST2FF_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST2FF_KJ.Location = New System.Drawing.Point(35, 47)
        Me.lblST2FF_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST2FF_KJ.Name = "lblST2FF_KJ"
        Me.lblST2FF_KJ.Size = New System.Drawing.Size(30, 17)
        Me.lblST2FF_KJ.TabIndex = 31
        Me.lblST2FF_KJ.Text = "0.83"
        Me.lblST2FF_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblST1FF_KJ
        '
        Me.lblST1FF_KJ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblST1FF_KJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblST1FF_KJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblST1FF_KJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblST1FF_KJ.Location = New System.Drawing.Point(35, 28)
        Me.lblST1FF_KJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblST1FF_KJ.Name = "lblST1FF_KJ"
        Me.lblST1FF_KJ.Size = New System.Drawing.Size(30, 17)
        Me.lblST1FF_KJ.TabIndex = 25
        Me.lblST1FF_KJ.Text = "9.99"
        Me.lblST1FF_KJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(117, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(25, 12)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Voc"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(78, 13)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(20, 12)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Isc"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(5, 88)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "ＳＴ４"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(5, 69)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "ＳＴ３"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(5, 50)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "ＳＴ２"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(40, 13)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(21, 12)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "ＦＦ"
        '
        'btnRenzokuBefore
        '
        Me.btnRenzokuBefore.Image = CType(resources.GetObject("btnRenzokuBefore.Image"), System.Drawing.Image)
        Me.btnRenzokuBefore.Location = New System.Drawing.Point(415, 48)
        Me.btnRenzokuBefore.Name = "btnRenzokuBefore"
        Me.btnRenzokuBefore.Size = New System.Drawing.Size(40, 20)
        Me.btnRenzokuBefore.TabIndex = 14
        Me.btnRenzokuBefore.UseVisualStyleBackColor = True
        '
        'btnRenzokuNext
        '
        Me.btnRenzokuNext.Image = CType(resources.GetObject("btnRenzokuNext.Image"), System.Drawing.Image)
        Me.btnRenzokuNext.Location = New System.Drawing.Point(941, 48)
        Me.btnRenzokuNext.Name = "btnRenzokuNext"
        Me.btnRenzokuNext.Size = New System.Drawing.Size(40, 20)
        Me.btnRenzokuNext.TabIndex = 15
        Me.btnRenzokuNext.UseVisualStyleBackColor = True
        '
        'lblRenzokuDate
        '
        Me.lblRenzokuDate.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblRenzokuDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRenzokuDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRenzokuDate.Location = New System.Drawing.Point(647, 49)
        Me.lblRenzokuDate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRenzokuDate.Name = "lblRenzokuDate"
        Me.lblRenzokuDate.Size = New System.Drawing.Size(104, 17)
        Me.lblRenzokuDate.TabIndex = 0
        Me.lblRenzokuDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 693)
        Me.Controls.Add(Me.grpKihonData)
        Me.Controls.Add(Me.grpString)
        Me.Controls.Add(Me.grpKijunData)
        Me.Controls.Add(Me.grpTokusei)
        Me.Controls.Add(Me.lblRenzokuDate)
        Me.Controls.Add(Me.btnRenzokuNext)
        Me.Controls.Add(Me.btnRenzokuBefore)
        Me.Controls.Add(Me.CChart)
        Me.Controls.Add(Me.lblHanreiKiso)
        Me.Controls.Add(Me.lblHanreiPV)
        Me.Controls.Add(Me.lblHanreiIV)
        Me.Controls.Add(Me.lblHanreiDenryoku)
        Me.Controls.Add(Me.GridHikaku)
        Me.Controls.Add(Me.btnGraphDisp)
        Me.Controls.Add(Me.txtKokyakuCode)
        Me.Controls.Add(Me.btnKeisokuShow)
        Me.Controls.Add(Me.btnKokyakuShow)
        Me.Controls.Add(Me.txtKeisokubi)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtKokyakuName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkKokyaku)
        Me.Controls.Add(Me.chkHikaku)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.lblHanreiDenryu)
        Me.Controls.Add(Me.lblHanreiDenatu)
        Me.Controls.Add(Me.lblHanreiHikaku)
        Me.Controls.Add(Me.lblHanreiKihon)
        Me.Controls.Add(Me.txtHikakuData)
        Me.Controls.Add(Me.txtKihonData)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblST4)
        Me.Controls.Add(Me.lblST3)
        Me.Controls.Add(Me.lblST2)
        Me.Controls.Add(Me.lblST1)
        Me.Controls.Add(Me.lblKeisokuSyubetu)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GridSyousai)
        Me.Controls.Add(Me.GridKihon)
        Me.Controls.Add(Me.btnFolder)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGraph"
        Me.Text = "グラフ表示"
        CType(Me.GridKihon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSyousai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKihonData.ResumeLayout(False)
        Me.grpKihonData.PerformLayout()
        Me.grpString.ResumeLayout(False)
        Me.grpString.PerformLayout()
        Me.grpTokusei.ResumeLayout(False)
        Me.grpTokusei.PerformLayout()
        CType(Me.GridHikaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKijunData.ResumeLayout(False)
        Me.grpKijunData.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

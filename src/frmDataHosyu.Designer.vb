<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataHosyu
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataHosyu))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSokuteibi = New System.Windows.Forms.Label
        Me.lblKokyakuName = New System.Windows.Forms.Label
        Me.lblKokyakuCode = New System.Windows.Forms.Label
        Me.GridIchiran = New System.Windows.Forms.DataGridView
        Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnDisp = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSokuteiShow = New System.Windows.Forms.Button
        Me.btnKokyakuShow = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAllKaijyo = New System.Windows.Forms.Button
        Me.btnAllSelect = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdoUnknown = New System.Windows.Forms.RadioButton
        Me.rdoKokyaku = New System.Windows.Forms.RadioButton
        Me.lblMsg = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.chkDBOnly = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBackupFile = New System.Windows.Forms.TextBox
        Me.btnBackupStart = New System.Windows.Forms.Button
        Me.btnBackupShow = New System.Windows.Forms.Button
        Me.lblBackupDir = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblBackupMsg = New System.Windows.Forms.Label
        Me.btnBackupClose = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.chkCopyCSV = New System.Windows.Forms.CheckBox
        Me.rdoInitDB = New System.Windows.Forms.RadioButton
        Me.rdoRestore = New System.Windows.Forms.RadioButton
        Me.btnRestoreShow = New System.Windows.Forms.Button
        Me.lblRestoreFile = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnRestoreStart = New System.Windows.Forms.Button
        Me.lblRestoreMsg = New System.Windows.Forms.Label
        Me.btnRestoreClose = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.GridIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(792, 472)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblSokuteibi)
        Me.TabPage1.Controls.Add(Me.lblKokyakuName)
        Me.TabPage1.Controls.Add(Me.lblKokyakuCode)
        Me.TabPage1.Controls.Add(Me.GridIchiran)
        Me.TabPage1.Controls.Add(Me.btnDisp)
        Me.TabPage1.Controls.Add(Me.btnDelete)
        Me.TabPage1.Controls.Add(Me.btnSokuteiShow)
        Me.TabPage1.Controls.Add(Me.btnKokyakuShow)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.btnAllKaijyo)
        Me.TabPage1.Controls.Add(Me.btnAllSelect)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.rdoUnknown)
        Me.TabPage1.Controls.Add(Me.rdoKokyaku)
        Me.TabPage1.Controls.Add(Me.lblMsg)
        Me.TabPage1.Controls.Add(Me.btnClose)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(784, 446)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "データ削除"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 12)
        Me.Label7.TabIndex = 103
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(102, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "以前の測定日のデータをが対象"
        '
        'lblSokuteibi
        '
        Me.lblSokuteibi.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblSokuteibi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSokuteibi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSokuteibi.Location = New System.Drawing.Point(19, 139)
        Me.lblSokuteibi.Name = "lblSokuteibi"
        Me.lblSokuteibi.Size = New System.Drawing.Size(80, 19)
        Me.lblSokuteibi.TabIndex = 6
        Me.lblSokuteibi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKokyakuName
        '
        Me.lblKokyakuName.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblKokyakuName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKokyakuName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblKokyakuName.Location = New System.Drawing.Point(19, 60)
        Me.lblKokyakuName.Name = "lblKokyakuName"
        Me.lblKokyakuName.Size = New System.Drawing.Size(250, 19)
        Me.lblKokyakuName.TabIndex = 4
        Me.lblKokyakuName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKokyakuCode
        '
        Me.lblKokyakuCode.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblKokyakuCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKokyakuCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblKokyakuCode.Location = New System.Drawing.Point(57, 37)
        Me.lblKokyakuCode.Name = "lblKokyakuCode"
        Me.lblKokyakuCode.Size = New System.Drawing.Size(64, 19)
        Me.lblKokyakuCode.TabIndex = 3
        Me.lblKokyakuCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridIchiran
        '
        Me.GridIchiran.AllowUserToDeleteRows = False
        Me.GridIchiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col1, Me.Col2, Me.Col3, Me.Col4, Me.Column1, Me.Column2, Me.Col51, Me.Column3, Me.Column4})
        Me.GridIchiran.Location = New System.Drawing.Point(341, 36)
        Me.GridIchiran.Name = "GridIchiran"
        Me.GridIchiran.RowTemplate.Height = 21
        Me.GridIchiran.Size = New System.Drawing.Size(425, 312)
        Me.GridIchiran.TabIndex = 10
        '
        'Col1
        '
        Me.Col1.HeaderText = "No"
        Me.Col1.Name = "Col1"
        Me.Col1.Width = 30
        '
        'Col2
        '
        Me.Col2.HeaderText = "選択"
        Me.Col2.Name = "Col2"
        Me.Col2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col2.Width = 50
        '
        'Col3
        '
        Me.Col3.HeaderText = "フォルダ名"
        Me.Col3.Name = "Col3"
        Me.Col3.Width = 70
        '
        'Col4
        '
        Me.Col4.HeaderText = "ファイル名"
        Me.Col4.Name = "Col4"
        Me.Col4.Width = 70
        '
        'Column1
        '
        Me.Column1.HeaderText = "測定日"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "時刻"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 50
        '
        'Col51
        '
        Me.Col51.HeaderText = "種別"
        Me.Col51.Name = "Col51"
        Me.Col51.Width = 170
        '
        'Column3
        '
        Me.Column3.HeaderText = "通番"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        '
        'Column4
        '
        Me.Column4.HeaderText = "顧客番号"
        Me.Column4.Name = "Column4"
        '
        'btnDisp
        '
        Me.btnDisp.Location = New System.Drawing.Point(666, 7)
        Me.btnDisp.Name = "btnDisp"
        Me.btnDisp.Size = New System.Drawing.Size(100, 25)
        Me.btnDisp.TabIndex = 9
        Me.btnDisp.Text = "一覧表示"
        Me.btnDisp.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(17, 390)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 25)
        Me.btnDelete.TabIndex = 97
        Me.btnDelete.Text = "データ削除"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSokuteiShow
        '
        Me.btnSokuteiShow.Location = New System.Drawing.Point(284, 138)
        Me.btnSokuteiShow.Name = "btnSokuteiShow"
        Me.btnSokuteiShow.Size = New System.Drawing.Size(47, 20)
        Me.btnSokuteiShow.TabIndex = 7
        Me.btnSokuteiShow.Text = "参照"
        Me.btnSokuteiShow.UseVisualStyleBackColor = True
        '
        'btnKokyakuShow
        '
        Me.btnKokyakuShow.Location = New System.Drawing.Point(284, 59)
        Me.btnKokyakuShow.Name = "btnKokyakuShow"
        Me.btnKokyakuShow.Size = New System.Drawing.Size(47, 20)
        Me.btnKokyakuShow.TabIndex = 5
        Me.btnKokyakuShow.Text = "参照"
        Me.btnKokyakuShow.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 102)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "測定日"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "顧客名"
        '
        'btnAllKaijyo
        '
        Me.btnAllKaijyo.Location = New System.Drawing.Point(454, 357)
        Me.btnAllKaijyo.Name = "btnAllKaijyo"
        Me.btnAllKaijyo.Size = New System.Drawing.Size(100, 25)
        Me.btnAllKaijyo.TabIndex = 12
        Me.btnAllKaijyo.Text = "選択解除"
        Me.btnAllKaijyo.UseVisualStyleBackColor = True
        '
        'btnAllSelect
        '
        Me.btnAllSelect.Location = New System.Drawing.Point(339, 357)
        Me.btnAllSelect.Name = "btnAllSelect"
        Me.btnAllSelect.Size = New System.Drawing.Size(100, 25)
        Me.btnAllSelect.TabIndex = 11
        Me.btnAllSelect.Text = "全て選択"
        Me.btnAllSelect.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(339, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "測定データ一覧"
        '
        'rdoUnknown
        '
        Me.rdoUnknown.AutoSize = True
        Me.rdoUnknown.Location = New System.Drawing.Point(7, 185)
        Me.rdoUnknown.Name = "rdoUnknown"
        Me.rdoUnknown.Size = New System.Drawing.Size(128, 16)
        Me.rdoUnknown.TabIndex = 8
        Me.rdoUnknown.TabStop = True
        Me.rdoUnknown.Text = "未登録データの削除"
        Me.rdoUnknown.UseVisualStyleBackColor = True
        '
        'rdoKokyaku
        '
        Me.rdoKokyaku.AutoSize = True
        Me.rdoKokyaku.Location = New System.Drawing.Point(7, 16)
        Me.rdoKokyaku.Name = "rdoKokyaku"
        Me.rdoKokyaku.Size = New System.Drawing.Size(152, 16)
        Me.rdoKokyaku.TabIndex = 2
        Me.rdoKokyaku.TabStop = True
        Me.rdoKokyaku.Text = "顧客割当済データの削除"
        Me.rdoKokyaku.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsg.Location = New System.Drawing.Point(3, 428)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(778, 17)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(660, 390)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 25)
        Me.btnClose.TabIndex = 13
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkDBOnly)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtBackupFile)
        Me.TabPage2.Controls.Add(Me.btnBackupStart)
        Me.TabPage2.Controls.Add(Me.btnBackupShow)
        Me.TabPage2.Controls.Add(Me.lblBackupDir)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.lblBackupMsg)
        Me.TabPage2.Controls.Add(Me.btnBackupClose)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(784, 446)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "データバックアップ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chkDBOnly
        '
        Me.chkDBOnly.AutoSize = True
        Me.chkDBOnly.Location = New System.Drawing.Point(26, 98)
        Me.chkDBOnly.Name = "chkDBOnly"
        Me.chkDBOnly.Size = New System.Drawing.Size(312, 16)
        Me.chkDBOnly.TabIndex = 17
        Me.chkDBOnly.Text = "データーベースのみ（ファイルのバックアップは行わない）"
        Me.chkDBOnly.UseVisualStyleBackColor = True
        Me.chkDBOnly.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "バックアップファイル名"
        '
        'txtBackupFile
        '
        Me.txtBackupFile.Location = New System.Drawing.Point(165, 52)
        Me.txtBackupFile.Name = "txtBackupFile"
        Me.txtBackupFile.Size = New System.Drawing.Size(150, 19)
        Me.txtBackupFile.TabIndex = 16
        '
        'btnBackupStart
        '
        Me.btnBackupStart.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBackupStart.Location = New System.Drawing.Point(25, 390)
        Me.btnBackupStart.Name = "btnBackupStart"
        Me.btnBackupStart.Size = New System.Drawing.Size(100, 25)
        Me.btnBackupStart.TabIndex = 18
        Me.btnBackupStart.Text = "開始"
        Me.btnBackupStart.UseVisualStyleBackColor = True
        '
        'btnBackupShow
        '
        Me.btnBackupShow.Location = New System.Drawing.Point(399, 22)
        Me.btnBackupShow.Name = "btnBackupShow"
        Me.btnBackupShow.Size = New System.Drawing.Size(43, 23)
        Me.btnBackupShow.TabIndex = 15
        Me.btnBackupShow.Text = "参照"
        Me.btnBackupShow.UseVisualStyleBackColor = True
        '
        'lblBackupDir
        '
        Me.lblBackupDir.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblBackupDir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackupDir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBackupDir.Location = New System.Drawing.Point(165, 24)
        Me.lblBackupDir.Name = "lblBackupDir"
        Me.lblBackupDir.Size = New System.Drawing.Size(214, 19)
        Me.lblBackupDir.TabIndex = 14
        Me.lblBackupDir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "バックアップ所在"
        '
        'lblBackupMsg
        '
        Me.lblBackupMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackupMsg.Location = New System.Drawing.Point(3, 428)
        Me.lblBackupMsg.Name = "lblBackupMsg"
        Me.lblBackupMsg.Size = New System.Drawing.Size(778, 17)
        Me.lblBackupMsg.TabIndex = 0
        Me.lblBackupMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBackupClose
        '
        Me.btnBackupClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBackupClose.Location = New System.Drawing.Point(660, 390)
        Me.btnBackupClose.Name = "btnBackupClose"
        Me.btnBackupClose.Size = New System.Drawing.Size(100, 25)
        Me.btnBackupClose.TabIndex = 19
        Me.btnBackupClose.Text = "閉じる"
        Me.btnBackupClose.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chkCopyCSV)
        Me.TabPage3.Controls.Add(Me.rdoInitDB)
        Me.TabPage3.Controls.Add(Me.rdoRestore)
        Me.TabPage3.Controls.Add(Me.btnRestoreShow)
        Me.TabPage3.Controls.Add(Me.lblRestoreFile)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.btnRestoreStart)
        Me.TabPage3.Controls.Add(Me.lblRestoreMsg)
        Me.TabPage3.Controls.Add(Me.btnRestoreClose)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(784, 446)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "データ復元"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chkCopyCSV
        '
        Me.chkCopyCSV.AutoSize = True
        Me.chkCopyCSV.Location = New System.Drawing.Point(40, 85)
        Me.chkCopyCSV.Name = "chkCopyCSV"
        Me.chkCopyCSV.Size = New System.Drawing.Size(386, 16)
        Me.chkCopyCSV.TabIndex = 23
        Me.chkCopyCSV.Text = "測定データをデーターベースより復元（未登録データは復元されません）"
        Me.chkCopyCSV.UseVisualStyleBackColor = True
        Me.chkCopyCSV.Visible = False
        '
        'rdoInitDB
        '
        Me.rdoInitDB.AutoSize = True
        Me.rdoInitDB.Location = New System.Drawing.Point(25, 167)
        Me.rdoInitDB.Name = "rdoInitDB"
        Me.rdoInitDB.Size = New System.Drawing.Size(361, 16)
        Me.rdoInitDB.TabIndex = 24
        Me.rdoInitDB.TabStop = True
        Me.rdoInitDB.Text = "データの初期化　（本プログラムを使用する前に一度だけ行います）"
        Me.rdoInitDB.UseVisualStyleBackColor = True
        '
        'rdoRestore
        '
        Me.rdoRestore.AutoSize = True
        Me.rdoRestore.Location = New System.Drawing.Point(25, 21)
        Me.rdoRestore.Name = "rdoRestore"
        Me.rdoRestore.Size = New System.Drawing.Size(312, 16)
        Me.rdoRestore.TabIndex = 20
        Me.rdoRestore.TabStop = True
        Me.rdoRestore.Text = "データの復元　（バックアップを行った時点の状態に戻す）"
        Me.rdoRestore.UseVisualStyleBackColor = True
        '
        'btnRestoreShow
        '
        Me.btnRestoreShow.Location = New System.Drawing.Point(473, 48)
        Me.btnRestoreShow.Name = "btnRestoreShow"
        Me.btnRestoreShow.Size = New System.Drawing.Size(43, 23)
        Me.btnRestoreShow.TabIndex = 22
        Me.btnRestoreShow.Text = "参照"
        Me.btnRestoreShow.UseVisualStyleBackColor = True
        '
        'lblRestoreFile
        '
        Me.lblRestoreFile.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblRestoreFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRestoreFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRestoreFile.Location = New System.Drawing.Point(112, 50)
        Me.lblRestoreFile.Name = "lblRestoreFile"
        Me.lblRestoreFile.Size = New System.Drawing.Size(350, 19)
        Me.lblRestoreFile.TabIndex = 21
        Me.lblRestoreFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(38, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "復元ファイル"
        '
        'btnRestoreStart
        '
        Me.btnRestoreStart.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRestoreStart.Location = New System.Drawing.Point(25, 390)
        Me.btnRestoreStart.Name = "btnRestoreStart"
        Me.btnRestoreStart.Size = New System.Drawing.Size(100, 25)
        Me.btnRestoreStart.TabIndex = 25
        Me.btnRestoreStart.Text = "開始"
        Me.btnRestoreStart.UseVisualStyleBackColor = True
        '
        'lblRestoreMsg
        '
        Me.lblRestoreMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRestoreMsg.Location = New System.Drawing.Point(3, 428)
        Me.lblRestoreMsg.Name = "lblRestoreMsg"
        Me.lblRestoreMsg.Size = New System.Drawing.Size(778, 17)
        Me.lblRestoreMsg.TabIndex = 0
        Me.lblRestoreMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRestoreClose
        '
        Me.btnRestoreClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRestoreClose.Location = New System.Drawing.Point(660, 390)
        Me.btnRestoreClose.Name = "btnRestoreClose"
        Me.btnRestoreClose.Size = New System.Drawing.Size(100, 25)
        Me.btnRestoreClose.TabIndex = 26
        Me.btnRestoreClose.Text = "閉じる"
        Me.btnRestoreClose.UseVisualStyleBackColor = True
        '
        'frmDataHosyu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 475)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDataHosyu"
        Me.Text = "データ保守"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.GridIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblBackupMsg As System.Windows.Forms.Label
    Friend WithEvents btnBackupClose As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblRestoreMsg As System.Windows.Forms.Label
    Friend WithEvents btnRestoreClose As System.Windows.Forms.Button
    Friend WithEvents rdoUnknown As System.Windows.Forms.RadioButton
    Friend WithEvents rdoKokyaku As System.Windows.Forms.RadioButton
    Friend WithEvents btnAllKaijyo As System.Windows.Forms.Button
    Friend WithEvents btnAllSelect As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSokuteiShow As System.Windows.Forms.Button
    Friend WithEvents btnKokyakuShow As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblBackupDir As System.Windows.Forms.Label
    Friend WithEvents btnBackupShow As System.Windows.Forms.Button
    Friend WithEvents btnBackupStart As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBackupFile As System.Windows.Forms.TextBox
    Friend WithEvents btnRestoreStart As System.Windows.Forms.Button
    Friend WithEvents btnDisp As System.Windows.Forms.Button
    Friend WithEvents btnRestoreShow As System.Windows.Forms.Button
    Friend WithEvents lblRestoreFile As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rdoInitDB As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRestore As System.Windows.Forms.RadioButton
    Friend WithEvents chkCopyCSV As System.Windows.Forms.CheckBox
    Friend WithEvents chkDBOnly As System.Windows.Forms.CheckBox
    Friend WithEvents GridIchiran As System.Windows.Forms.DataGridView
    Friend WithEvents lblKokyakuCode As System.Windows.Forms.Label
    Friend WithEvents lblSokuteibi As System.Windows.Forms.Label
    Friend WithEvents lblKokyakuName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Col1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

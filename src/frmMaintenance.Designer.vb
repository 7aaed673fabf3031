<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaintenance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaintenance))
        Me.TabMaintenance = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lblMsgKok = New System.Windows.Forms.Label
        Me.btnKokyaku = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblModeKok = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtKokyakuCode = New System.Windows.Forms.TextBox
        Me.txtKyokusenKok = New System.Windows.Forms.TextBox
        Me.txtKokyakuName = New System.Windows.Forms.TextBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtTyokuretuKok = New System.Windows.Forms.TextBox
        Me.cmbKatasiki = New System.Windows.Forms.ComboBox
        Me.txtKaihouKok = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmbMaker = New System.Windows.Forms.ComboBox
        Me.txtTanrakuKok = New System.Windows.Forms.TextBox
        Me.txtSettibi = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtTourokubi = New System.Windows.Forms.TextBox
        Me.txtPawakon = New System.Windows.Forms.TextBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.txtTel1 = New System.Windows.Forms.TextBox
        Me.txtJyuusyo = New System.Windows.Forms.TextBox
        Me.txtYuubinbangou = New System.Windows.Forms.TextBox
        Me.txtSettibasyo = New System.Windows.Forms.TextBox
        Me.txtNameKana = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSinki = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtKNo = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblMsgPnl = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.btnPanelClose = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnReadTokusei = New System.Windows.Forms.Button
        Me.txtSTCNo = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lblModePanel = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmbMakerNameHenkou = New System.Windows.Forms.ComboBox
        Me.btnKatasikiSakujyo = New System.Windows.Forms.Button
        Me.btnMakerHenkou = New System.Windows.Forms.Button
        Me.txtPanelKatasikiCode = New System.Windows.Forms.TextBox
        Me.btnSaveKatasiki = New System.Windows.Forms.Button
        Me.cmbPanelKatasiki = New System.Windows.Forms.ComboBox
        Me.btnSinkiKatasiki = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbPanelMakerName = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtTanraku = New System.Windows.Forms.TextBox
        Me.txtKaihou = New System.Windows.Forms.TextBox
        Me.txtTyokuretu = New System.Windows.Forms.TextBox
        Me.txtKyokusen = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.btnPanelIchiran = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.lstPanelMakerName = New System.Windows.Forms.ListBox
        Me.txtPanelMakerName = New System.Windows.Forms.TextBox
        Me.btnSaveMaker = New System.Windows.Forms.Button
        Me.btnSinkiMaker = New System.Windows.Forms.Button
        Me.txtPanelMakerCode = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TabMaintenance.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMaintenance
        '
        Me.TabMaintenance.Controls.Add(Me.TabPage1)
        Me.TabMaintenance.Controls.Add(Me.TabPage2)
        Me.TabMaintenance.Location = New System.Drawing.Point(1, 1)
        Me.TabMaintenance.Name = "TabMaintenance"
        Me.TabMaintenance.SelectedIndex = 0
        Me.TabMaintenance.Size = New System.Drawing.Size(1016, 707)
        Me.TabMaintenance.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.lblMsgKok)
        Me.TabPage1.Controls.Add(Me.btnKokyaku)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.btnClose)
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.txtKNo)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1008, 681)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "顧客情報"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(19, 615)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 12)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "▼：「－」　は不要"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(19, 592)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 12)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "★：入力必須項目"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMsgKok
        '
        Me.lblMsgKok.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsgKok.Location = New System.Drawing.Point(307, 610)
        Me.lblMsgKok.Name = "lblMsgKok"
        Me.lblMsgKok.Size = New System.Drawing.Size(680, 17)
        Me.lblMsgKok.TabIndex = 0
        Me.lblMsgKok.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnKokyaku
        '
        Me.btnKokyaku.Location = New System.Drawing.Point(163, 15)
        Me.btnKokyaku.Name = "btnKokyaku"
        Me.btnKokyaku.Size = New System.Drawing.Size(100, 25)
        Me.btnKokyaku.TabIndex = 2
        Me.btnKokyaku.Text = "参照"
        Me.btnKokyaku.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "登録済顧客リスト"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.lblModeKok)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtKokyakuCode)
        Me.GroupBox1.Controls.Add(Me.txtKyokusenKok)
        Me.GroupBox1.Controls.Add(Me.txtKokyakuName)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtTyokuretuKok)
        Me.GroupBox1.Controls.Add(Me.cmbKatasiki)
        Me.GroupBox1.Controls.Add(Me.txtKaihouKok)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.cmbMaker)
        Me.GroupBox1.Controls.Add(Me.txtTanrakuKok)
        Me.GroupBox1.Controls.Add(Me.txtSettibi)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtTourokubi)
        Me.GroupBox1.Controls.Add(Me.txtPawakon)
        Me.GroupBox1.Controls.Add(Me.txtMail)
        Me.GroupBox1.Controls.Add(Me.txtTel2)
        Me.GroupBox1.Controls.Add(Me.txtTel1)
        Me.GroupBox1.Controls.Add(Me.txtJyuusyo)
        Me.GroupBox1.Controls.Add(Me.txtYuubinbangou)
        Me.GroupBox1.Controls.Add(Me.txtSettibasyo)
        Me.GroupBox1.Controls.Add(Me.txtNameKana)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnSinki)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Location = New System.Drawing.Point(269, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(718, 583)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "顧客情報　登録・変更・削除"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.Location = New System.Drawing.Point(9, 294)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(18, 12)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "▼"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.Location = New System.Drawing.Point(326, 294)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(18, 12)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "▼"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(9, 208)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(18, 12)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "▼"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(9, 79)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(18, 12)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "★"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(9, 121)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 12)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "★"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblModeKok
        '
        Me.lblModeKok.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblModeKok.Location = New System.Drawing.Point(599, 495)
        Me.lblModeKok.Name = "lblModeKok"
        Me.lblModeKok.Size = New System.Drawing.Size(100, 19)
        Me.lblModeKok.TabIndex = 0
        Me.lblModeKok.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(28, 412)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(135, 12)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "短絡電流温度係数[A/℃]"
        '
        'txtKokyakuCode
        '
        Me.txtKokyakuCode.Location = New System.Drawing.Point(137, 33)
        Me.txtKokyakuCode.Name = "txtKokyakuCode"
        Me.txtKokyakuCode.Size = New System.Drawing.Size(53, 19)
        Me.txtKokyakuCode.TabIndex = 5
        '
        'txtKyokusenKok
        '
        Me.txtKyokusenKok.Location = New System.Drawing.Point(644, 436)
        Me.txtKyokusenKok.Name = "txtKyokusenKok"
        Me.txtKyokusenKok.Size = New System.Drawing.Size(55, 19)
        Me.txtKyokusenKok.TabIndex = 21
        Me.txtKyokusenKok.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKokyakuName
        '
        Me.txtKokyakuName.Location = New System.Drawing.Point(137, 76)
        Me.txtKokyakuName.Name = "txtKokyakuName"
        Me.txtKokyakuName.Size = New System.Drawing.Size(305, 19)
        Me.txtKokyakuName.TabIndex = 6
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(191, 537)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 40)
        Me.btnDelete.TabIndex = 24
        Me.btnDelete.Text = "削除"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(372, 440)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(91, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "曲線因子[Ω/℃]"
        '
        'txtTyokuretuKok
        '
        Me.txtTyokuretuKok.Location = New System.Drawing.Point(302, 436)
        Me.txtTyokuretuKok.Name = "txtTyokuretuKok"
        Me.txtTyokuretuKok.Size = New System.Drawing.Size(55, 19)
        Me.txtTyokuretuKok.TabIndex = 20
        Me.txtTyokuretuKok.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbKatasiki
        '
        Me.cmbKatasiki.FormattingEnabled = True
        Me.cmbKatasiki.Location = New System.Drawing.Point(500, 375)
        Me.cmbKatasiki.Name = "cmbKatasiki"
        Me.cmbKatasiki.Size = New System.Drawing.Size(200, 20)
        Me.cmbKatasiki.TabIndex = 17
        '
        'txtKaihouKok
        '
        Me.txtKaihouKok.Location = New System.Drawing.Point(644, 409)
        Me.txtKaihouKok.Name = "txtKaihouKok"
        Me.txtKaihouKok.Size = New System.Drawing.Size(55, 19)
        Me.txtKaihouKok.TabIndex = 19
        Me.txtKaihouKok.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(28, 440)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 12)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "直列抵抗値[Ω]"
        '
        'cmbMaker
        '
        Me.cmbMaker.FormattingEnabled = True
        Me.cmbMaker.Location = New System.Drawing.Point(137, 375)
        Me.cmbMaker.Name = "cmbMaker"
        Me.cmbMaker.Size = New System.Drawing.Size(253, 20)
        Me.cmbMaker.TabIndex = 16
        '
        'txtTanrakuKok
        '
        Me.txtTanrakuKok.Location = New System.Drawing.Point(302, 409)
        Me.txtTanrakuKok.Name = "txtTanrakuKok"
        Me.txtTanrakuKok.Size = New System.Drawing.Size(55, 19)
        Me.txtTanrakuKok.TabIndex = 18
        Me.txtTanrakuKok.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSettibi
        '
        Me.txtSettibi.Location = New System.Drawing.Point(600, 162)
        Me.txtSettibi.Name = "txtSettibi"
        Me.txtSettibi.Size = New System.Drawing.Size(100, 19)
        Me.txtSettibi.TabIndex = 10
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(372, 412)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(135, 12)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "開放電圧温度係数[V/℃]"
        '
        'txtTourokubi
        '
        Me.txtTourokubi.Location = New System.Drawing.Point(599, 76)
        Me.txtTourokubi.Name = "txtTourokubi"
        Me.txtTourokubi.Size = New System.Drawing.Size(100, 19)
        Me.txtTourokubi.TabIndex = 7
        '
        'txtPawakon
        '
        Me.txtPawakon.Location = New System.Drawing.Point(173, 478)
        Me.txtPawakon.Name = "txtPawakon"
        Me.txtPawakon.Size = New System.Drawing.Size(253, 19)
        Me.txtPawakon.TabIndex = 22
        '
        'txtMail
        '
        Me.txtMail.Location = New System.Drawing.Point(137, 334)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(253, 19)
        Me.txtMail.TabIndex = 15
        '
        'txtTel2
        '
        Me.txtTel2.Location = New System.Drawing.Point(450, 291)
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(121, 19)
        Me.txtTel2.TabIndex = 14
        '
        'txtTel1
        '
        Me.txtTel1.Location = New System.Drawing.Point(137, 291)
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(121, 19)
        Me.txtTel1.TabIndex = 13
        '
        'txtJyuusyo
        '
        Me.txtJyuusyo.Location = New System.Drawing.Point(137, 248)
        Me.txtJyuusyo.Name = "txtJyuusyo"
        Me.txtJyuusyo.Size = New System.Drawing.Size(556, 19)
        Me.txtJyuusyo.TabIndex = 12
        '
        'txtYuubinbangou
        '
        Me.txtYuubinbangou.Location = New System.Drawing.Point(137, 205)
        Me.txtYuubinbangou.Name = "txtYuubinbangou"
        Me.txtYuubinbangou.Size = New System.Drawing.Size(59, 19)
        Me.txtYuubinbangou.TabIndex = 11
        '
        'txtSettibasyo
        '
        Me.txtSettibasyo.Location = New System.Drawing.Point(137, 162)
        Me.txtSettibasyo.Name = "txtSettibasyo"
        Me.txtSettibasyo.Size = New System.Drawing.Size(305, 19)
        Me.txtSettibasyo.TabIndex = 9
        '
        'txtNameKana
        '
        Me.txtNameKana.Location = New System.Drawing.Point(137, 119)
        Me.txtNameKana.Name = "txtNameKana"
        Me.txtNameKana.Size = New System.Drawing.Size(305, 19)
        Me.txtNameKana.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(504, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "登録日"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(431, 380)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "パネル型式"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(28, 380)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "パネルメーカー"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(504, 165)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "設置日"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 481)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "パワコンメーカー"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(28, 337)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "メールアドレス"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(342, 294)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "電話番号２"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 294)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "電話番号１"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 251)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "住所"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "郵便番号"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "設置場所"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "名称（ﾌﾘｶﾞﾅ）"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "顧客名称"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "顧客番号"
        '
        'btnSinki
        '
        Me.btnSinki.Location = New System.Drawing.Point(30, 537)
        Me.btnSinki.Name = "btnSinki"
        Me.btnSinki.Size = New System.Drawing.Size(100, 40)
        Me.btnSinki.TabIndex = 23
        Me.btnSinki.Text = "新規登録"
        Me.btnSinki.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(599, 537)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        Me.btnSave.TabIndex = 26
        Me.btnSave.Text = "保存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(478, 537)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 40)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(887, 638)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 25)
        Me.btnClose.TabIndex = 27
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(21, 79)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(242, 19)
        Me.txtName.TabIndex = 4
        '
        'txtKNo
        '
        Me.txtKNo.Location = New System.Drawing.Point(21, 54)
        Me.txtKNo.Name = "txtKNo"
        Me.txtKNo.Size = New System.Drawing.Size(50, 19)
        Me.txtKNo.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblMsgPnl)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.btnPanelClose)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1008, 681)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "パネル情報"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblMsgPnl
        '
        Me.lblMsgPnl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsgPnl.Location = New System.Drawing.Point(21, 534)
        Me.lblMsgPnl.Name = "lblMsgPnl"
        Me.lblMsgPnl.Size = New System.Drawing.Size(959, 17)
        Me.lblMsgPnl.TabIndex = 0
        Me.lblMsgPnl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label42.ForeColor = System.Drawing.Color.Red
        Me.Label42.Location = New System.Drawing.Point(19, 577)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(103, 12)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "★：入力必須項目"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPanelClose
        '
        Me.btnPanelClose.Location = New System.Drawing.Point(880, 638)
        Me.btnPanelClose.Name = "btnPanelClose"
        Me.btnPanelClose.Size = New System.Drawing.Size(100, 25)
        Me.btnPanelClose.TabIndex = 47
        Me.btnPanelClose.Text = "閉じる"
        Me.btnPanelClose.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(19, 603)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(103, 12)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "◆：選択必須項目"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnReadTokusei)
        Me.GroupBox3.Controls.Add(Me.txtSTCNo)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.lblModePanel)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.cmbMakerNameHenkou)
        Me.GroupBox3.Controls.Add(Me.btnKatasikiSakujyo)
        Me.GroupBox3.Controls.Add(Me.btnMakerHenkou)
        Me.GroupBox3.Controls.Add(Me.txtPanelKatasikiCode)
        Me.GroupBox3.Controls.Add(Me.btnSaveKatasiki)
        Me.GroupBox3.Controls.Add(Me.cmbPanelKatasiki)
        Me.GroupBox3.Controls.Add(Me.btnSinkiKatasiki)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.cmbPanelMakerName)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(419, 36)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(561, 495)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "パネル型式情報　登録・変更"
        '
        'btnReadTokusei
        '
        Me.btnReadTokusei.Location = New System.Drawing.Point(365, 161)
        Me.btnReadTokusei.Name = "btnReadTokusei"
        Me.btnReadTokusei.Size = New System.Drawing.Size(100, 25)
        Me.btnReadTokusei.TabIndex = 49
        Me.btnReadTokusei.Text = "特性値読込"
        Me.btnReadTokusei.UseVisualStyleBackColor = True
        '
        'txtSTCNo
        '
        Me.txtSTCNo.Location = New System.Drawing.Point(135, 164)
        Me.txtSTCNo.Name = "txtSTCNo"
        Me.txtSTCNo.Size = New System.Drawing.Size(57, 19)
        Me.txtSTCNo.TabIndex = 48
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(24, 167)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(89, 12)
        Me.Label49.TabIndex = 47
        Me.Label49.Text = "特性値番号入力"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Location = New System.Drawing.Point(6, 29)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(18, 12)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "◆"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(6, 106)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(18, 12)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "★"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblModePanel
        '
        Me.lblModePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblModePanel.Location = New System.Drawing.Point(445, 393)
        Me.lblModePanel.Name = "lblModePanel"
        Me.lblModePanel.Size = New System.Drawing.Size(110, 19)
        Me.lblModePanel.TabIndex = 0
        Me.lblModePanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(90, 129)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "入力"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(90, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "変更"
        '
        'cmbMakerNameHenkou
        '
        Me.cmbMakerNameHenkou.FormattingEnabled = True
        Me.cmbMakerNameHenkou.Location = New System.Drawing.Point(135, 52)
        Me.cmbMakerNameHenkou.Name = "cmbMakerNameHenkou"
        Me.cmbMakerNameHenkou.Size = New System.Drawing.Size(330, 20)
        Me.cmbMakerNameHenkou.TabIndex = 36
        '
        'btnKatasikiSakujyo
        '
        Me.btnKatasikiSakujyo.Location = New System.Drawing.Point(257, 449)
        Me.btnKatasikiSakujyo.Name = "btnKatasikiSakujyo"
        Me.btnKatasikiSakujyo.Size = New System.Drawing.Size(110, 40)
        Me.btnKatasikiSakujyo.TabIndex = 45
        Me.btnKatasikiSakujyo.Text = "型式削除"
        Me.btnKatasikiSakujyo.UseVisualStyleBackColor = True
        '
        'btnMakerHenkou
        '
        Me.btnMakerHenkou.Location = New System.Drawing.Point(141, 449)
        Me.btnMakerHenkou.Name = "btnMakerHenkou"
        Me.btnMakerHenkou.Size = New System.Drawing.Size(110, 40)
        Me.btnMakerHenkou.TabIndex = 44
        Me.btnMakerHenkou.Text = "型式メーカー変更"
        Me.btnMakerHenkou.UseVisualStyleBackColor = True
        '
        'txtPanelKatasikiCode
        '
        Me.txtPanelKatasikiCode.Location = New System.Drawing.Point(135, 126)
        Me.txtPanelKatasikiCode.Name = "txtPanelKatasikiCode"
        Me.txtPanelKatasikiCode.Size = New System.Drawing.Size(330, 19)
        Me.txtPanelKatasikiCode.TabIndex = 38
        '
        'btnSaveKatasiki
        '
        Me.btnSaveKatasiki.Location = New System.Drawing.Point(455, 449)
        Me.btnSaveKatasiki.Name = "btnSaveKatasiki"
        Me.btnSaveKatasiki.Size = New System.Drawing.Size(100, 40)
        Me.btnSaveKatasiki.TabIndex = 46
        Me.btnSaveKatasiki.Text = "保存"
        Me.btnSaveKatasiki.UseVisualStyleBackColor = True
        '
        'cmbPanelKatasiki
        '
        Me.cmbPanelKatasiki.FormattingEnabled = True
        Me.cmbPanelKatasiki.Location = New System.Drawing.Point(135, 98)
        Me.cmbPanelKatasiki.Name = "cmbPanelKatasiki"
        Me.cmbPanelKatasiki.Size = New System.Drawing.Size(330, 20)
        Me.cmbPanelKatasiki.TabIndex = 37
        '
        'btnSinkiKatasiki
        '
        Me.btnSinkiKatasiki.Location = New System.Drawing.Point(25, 449)
        Me.btnSinkiKatasiki.Name = "btnSinkiKatasiki"
        Me.btnSinkiKatasiki.Size = New System.Drawing.Size(110, 40)
        Me.btnSinkiKatasiki.TabIndex = 43
        Me.btnSinkiKatasiki.Text = "新規登録"
        Me.btnSinkiKatasiki.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 106)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "パネル型式"
        '
        'cmbPanelMakerName
        '
        Me.cmbPanelMakerName.FormattingEnabled = True
        Me.cmbPanelMakerName.Location = New System.Drawing.Point(135, 26)
        Me.cmbPanelMakerName.Name = "cmbPanelMakerName"
        Me.cmbPanelMakerName.Size = New System.Drawing.Size(330, 20)
        Me.cmbPanelMakerName.TabIndex = 35
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(23, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "パネルメーカー名称"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.txtTanraku)
        Me.GroupBox4.Controls.Add(Me.txtKaihou)
        Me.GroupBox4.Controls.Add(Me.txtTyokuretu)
        Me.GroupBox4.Controls.Add(Me.txtKyokusen)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 201)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(538, 179)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "パネル型式詳細情報"
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(360, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(169, 54)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "※短絡電流温度係数[A/℃]は、ストリングの並列枚数を考慮して入力してください。"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(360, 82)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(169, 67)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "※開放電圧温度係数[V/℃]は、ストリングの直列枚数を考慮して入力してください。"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(7, 148)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 12)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "★"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label39.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(7, 109)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(18, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "★"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(7, 70)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(18, 12)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "★"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(7, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(18, 12)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "★"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label36.Visible = False
        '
        'txtTanraku
        '
        Me.txtTanraku.Location = New System.Drawing.Point(299, 28)
        Me.txtTanraku.Name = "txtTanraku"
        Me.txtTanraku.Size = New System.Drawing.Size(55, 19)
        Me.txtTanraku.TabIndex = 39
        Me.txtTanraku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKaihou
        '
        Me.txtKaihou.Location = New System.Drawing.Point(299, 67)
        Me.txtKaihou.Name = "txtKaihou"
        Me.txtKaihou.Size = New System.Drawing.Size(55, 19)
        Me.txtKaihou.TabIndex = 40
        Me.txtKaihou.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTyokuretu
        '
        Me.txtTyokuretu.Location = New System.Drawing.Point(299, 106)
        Me.txtTyokuretu.Name = "txtTyokuretu"
        Me.txtTyokuretu.Size = New System.Drawing.Size(55, 19)
        Me.txtTyokuretu.TabIndex = 41
        Me.txtTyokuretu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKyokusen
        '
        Me.txtKyokusen.Location = New System.Drawing.Point(299, 145)
        Me.txtKyokusen.Name = "txtKyokusen"
        Me.txtKyokusen.Size = New System.Drawing.Size(55, 19)
        Me.txtKyokusen.TabIndex = 42
        Me.txtKyokusen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(26, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(135, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "短絡電流温度係数[A/℃]"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(26, 70)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(135, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "開放電圧温度係数[V/℃]"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(26, 109)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "直列抵抗値[Ω]"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(26, 148)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "曲線因子[Ω/℃]"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.btnPanelIchiran)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.lstPanelMakerName)
        Me.GroupBox2.Controls.Add(Me.txtPanelMakerName)
        Me.GroupBox2.Controls.Add(Me.btnSaveMaker)
        Me.GroupBox2.Controls.Add(Me.btnSinkiMaker)
        Me.GroupBox2.Controls.Add(Me.txtPanelMakerCode)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 495)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "パネルメーカー名称　登録・変更"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(6, 74)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 12)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "★"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPanelIchiran
        '
        Me.btnPanelIchiran.Location = New System.Drawing.Point(272, 108)
        Me.btnPanelIchiran.Name = "btnPanelIchiran"
        Me.btnPanelIchiran.Size = New System.Drawing.Size(100, 25)
        Me.btnPanelIchiran.TabIndex = 31
        Me.btnPanelIchiran.Text = "参照"
        Me.btnPanelIchiran.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(22, 114)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(131, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "パネルメーカー登録一覧"
        '
        'lstPanelMakerName
        '
        Me.lstPanelMakerName.FormattingEnabled = True
        Me.lstPanelMakerName.ItemHeight = 12
        Me.lstPanelMakerName.Location = New System.Drawing.Point(18, 139)
        Me.lstPanelMakerName.Name = "lstPanelMakerName"
        Me.lstPanelMakerName.Size = New System.Drawing.Size(354, 292)
        Me.lstPanelMakerName.TabIndex = 32
        '
        'txtPanelMakerName
        '
        Me.txtPanelMakerName.Location = New System.Drawing.Point(141, 71)
        Me.txtPanelMakerName.Name = "txtPanelMakerName"
        Me.txtPanelMakerName.Size = New System.Drawing.Size(231, 19)
        Me.txtPanelMakerName.TabIndex = 30
        '
        'btnSaveMaker
        '
        Me.btnSaveMaker.Location = New System.Drawing.Point(272, 449)
        Me.btnSaveMaker.Name = "btnSaveMaker"
        Me.btnSaveMaker.Size = New System.Drawing.Size(100, 40)
        Me.btnSaveMaker.TabIndex = 34
        Me.btnSaveMaker.Text = "保存"
        Me.btnSaveMaker.UseVisualStyleBackColor = True
        '
        'btnSinkiMaker
        '
        Me.btnSinkiMaker.Location = New System.Drawing.Point(18, 449)
        Me.btnSinkiMaker.Name = "btnSinkiMaker"
        Me.btnSinkiMaker.Size = New System.Drawing.Size(100, 40)
        Me.btnSinkiMaker.TabIndex = 33
        Me.btnSinkiMaker.Text = "新規登録"
        Me.btnSinkiMaker.UseVisualStyleBackColor = True
        '
        'txtPanelMakerCode
        '
        Me.txtPanelMakerCode.Location = New System.Drawing.Point(141, 26)
        Me.txtPanelMakerCode.Name = "txtPanelMakerCode"
        Me.txtPanelMakerCode.Size = New System.Drawing.Size(40, 19)
        Me.txtPanelMakerCode.TabIndex = 29
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(22, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(107, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "パネルメーカー名称"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "パネルメーカーコード"
        '
        'frmMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 693)
        Me.Controls.Add(Me.TabMaintenance)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMaintenance"
        Me.Text = "顧客情報管理"
        Me.TabMaintenance.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMaintenance As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSinki As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents cmbKatasiki As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMaker As System.Windows.Forms.ComboBox
    Friend WithEvents txtSettibi As System.Windows.Forms.TextBox
    Friend WithEvents txtTourokubi As System.Windows.Forms.TextBox
    Friend WithEvents txtPawakon As System.Windows.Forms.TextBox
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTel1 As System.Windows.Forms.TextBox
    Friend WithEvents txtJyuusyo As System.Windows.Forms.TextBox
    Friend WithEvents txtYuubinbangou As System.Windows.Forms.TextBox
    Friend WithEvents txtSettibasyo As System.Windows.Forms.TextBox
    Friend WithEvents txtNameKana As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtKNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtKokyakuName As System.Windows.Forms.TextBox
    Friend WithEvents btnKokyaku As System.Windows.Forms.Button
    Friend WithEvents txtKokyakuCode As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveKatasiki As System.Windows.Forms.Button
    Friend WithEvents btnSinkiKatasiki As System.Windows.Forms.Button
    Friend WithEvents txtKyokusen As System.Windows.Forms.TextBox
    Friend WithEvents txtTyokuretu As System.Windows.Forms.TextBox
    Friend WithEvents txtKaihou As System.Windows.Forms.TextBox
    Friend WithEvents txtTanraku As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbPanelMakerName As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveMaker As System.Windows.Forms.Button
    Friend WithEvents btnSinkiMaker As System.Windows.Forms.Button
    Friend WithEvents txtPanelMakerCode As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnPanelClose As System.Windows.Forms.Button
    Friend WithEvents lstPanelMakerName As System.Windows.Forms.ListBox
    Friend WithEvents txtPanelMakerName As System.Windows.Forms.TextBox
    Friend WithEvents btnPanelIchiran As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPanelKatasikiCode As System.Windows.Forms.TextBox
    Friend WithEvents cmbPanelKatasiki As System.Windows.Forms.ComboBox
    Friend WithEvents lblMsgPnl As System.Windows.Forms.Label
    Friend WithEvents btnMakerHenkou As System.Windows.Forms.Button
    Friend WithEvents btnKatasikiSakujyo As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMakerNameHenkou As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblModePanel As System.Windows.Forms.Label
    Friend WithEvents lblMsgKok As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtKyokusenKok As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtTyokuretuKok As System.Windows.Forms.TextBox
    Friend WithEvents txtKaihouKok As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtTanrakuKok As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblModeKok As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents btnReadTokusei As System.Windows.Forms.Button
    Friend WithEvents txtSTCNo As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
End Class

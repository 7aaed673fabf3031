' Builds a measurement graph screen. On load it fills every caption and grid header from
' LanguageItemList by fixed index, swaps the legend images when the language is US English, resets
' the input boxes, styles the three grids and clears the chart through InitGraf. The user then
' narrows the search either by customer (customer dialog) or by measurement date (calendar
' dialog). Each choice clears the other filter and calls DispKihonIchiran, which resets the graph
' area, both detail rows and the comparison grid, reads the matching measurement records through
' clsDataAccess and lists them in GridKihon. GridSyousai is given its two blank rows once at load,
' and DispKihonIchiran later clears them by indices 0 and 1.
Option Explicit On
Option Infer Off

Imports C1.Win.C1Chart


Partial Public Class frmGraph
    Inherits System.Windows.Forms.Form

    '*********************************************************************************
    '画面初期表示
    '［引　数］ NONE
    '［戻り値］ NONE
    '*********************************************************************************
    Private Sub frmGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load時
        Me.Text = CStr(LanguageItemList(239))   'グラフ
        ' Caption indices run in one unbroken block from 239 to 329 in control order, so inserting
        ' or removing a text in the language list shifts every caption after it.
        Label2.Text = CStr(LanguageItemList(240))   '計測器
        Label24.Text = CStr(LanguageItemList(241))  '計測日
        Label16.Text = CStr(LanguageItemList(242))  '計測検索件数
        ' GridKihon and GridHikaku share the same ten-column layout, so their headers are set at
        ' the same column positions. Columns 4 to 9 get headers even though GridStyle hides them.
        GridKihon.Columns(0).HeaderText = CStr(LanguageItemList(243))   '読込№
        GridKihon.Columns(1).HeaderText = CStr(LanguageItemList(244))   '計測器名
        GridKihon.Columns(2).HeaderText = CStr(LanguageItemList(245))   '計測日時
        GridKihon.Columns(3).HeaderText = CStr(LanguageItemList(246))   '種別
        GridKihon.Columns(4).HeaderText = CStr(LanguageItemList(247))   '計測器コード
        GridKihon.Columns(5).HeaderText = CStr(LanguageItemList(248))   '計測日
        GridKihon.Columns(6).HeaderText = CStr(LanguageItemList(249))   'ファイル名
        GridKihon.Columns(7).HeaderText = CStr(LanguageItemList(250))   '種別
        GridKihon.Columns(8).HeaderText = CStr(LanguageItemList(251))   '型式
        GridKihon.Columns(9).HeaderText = CStr(LanguageItemList(252))   'メーカ
        chkHikaku.Text = CStr(LanguageItemList(253))    '比較
        chkKokyaku.Text = CStr(LanguageItemList(254))    '顧客
        Label17.Text = CStr(LanguageItemList(255))  '比較検索件数
        GridHikaku.Columns(0).HeaderText = CStr(LanguageItemList(256))   '読込№
        GridHikaku.Columns(1).HeaderText = CStr(LanguageItemList(257))   '計測器名
        GridHikaku.Columns(2).HeaderText = CStr(LanguageItemList(258))   '計測日時
        GridHikaku.Columns(3).HeaderText = CStr(LanguageItemList(259))   '種別
        GridHikaku.Columns(4).HeaderText = CStr(LanguageItemList(260))   '計測器コード
        GridHikaku.Columns(5).HeaderText = CStr(LanguageItemList(261))   '計測日
        GridHikaku.Columns(6).HeaderText = CStr(LanguageItemList(262))   'ファイル名
        GridHikaku.Columns(7).HeaderText = CStr(LanguageItemList(263))   '種別
        GridHikaku.Columns(8).HeaderText = CStr(LanguageItemList(264))   '型式
        GridHikaku.Columns(9).HeaderText = CStr(LanguageItemList(265))   'メーカ
        lblKeisokuSyubetu.Text = CStr(LanguageItemList(266))    '計測種別
        grpTokusei.Text = CStr(LanguageItemList(267))   '特性
        chkST1_TK.Text = CStr(LanguageItemList(268))    'ST1
        chkST2_TK.Text = CStr(LanguageItemList(269))    'ST2
        chkST3_TK.Text = CStr(LanguageItemList(270))    'ST3
        chkST4_TK.Text = CStr(LanguageItemList(271))    'ST4
        chkIVTokusei.Text = CStr(LanguageItemList(272)) 'I-V特性
        chkPVTokusei.Text = CStr(LanguageItemList(273)) 'P-V特性
        chkKihonData.Text = CStr(LanguageItemList(274)) '基本データ
        chkKisoTokusei.Text = CStr(LanguageItemList(275))   '基定特性
        lblSaidaiHirituMidasi.Text = CStr(LanguageItemList(276))    '最大変換効率:
        lblSaidaiHirituTani.Text = CStr(LanguageItemList(277))  ' %
        grpKijunData.Text = CStr(LanguageItemList(278))     '規準データ
        Label50.Text = CStr(LanguageItemList(279))  '最大変換効率
        Label46.Text = CStr(LanguageItemList(280))  '規準変換効率
        Label45.Text = CStr(LanguageItemList(281))  '曲線フィッティング係数
        Label21.Text = CStr(LanguageItemList(282))  '故障訴因
        Label20.Text = CStr(LanguageItemList(283))  '要調査
        Label10.Text = CStr(LanguageItemList(284))  '実行直列抵抗
        Label8.Text = CStr(LanguageItemList(285))   '実行並列抵抗値
        Label49.Text = CStr(LanguageItemList(286))  '計測温度、日射量
        Label48.Text = CStr(LanguageItemList(287))  '計測器ステータス
        Label47.Text = CStr(LanguageItemList(288))  '現在の状態
        grpString.Text = CStr(LanguageItemList(289))    'ストリング
        chkST1_ST.Text = CStr(LanguageItemList(290))    'ST1
        chkST2_ST.Text = CStr(LanguageItemList(291))    'ST2
        chkST3_ST.Text = CStr(LanguageItemList(292))    'ST3
        chkST4_ST.Text = CStr(LanguageItemList(293))    'ST4
        chkDenatu.Text = CStr(LanguageItemList(294))    '電圧
        chkDenryu.Text = CStr(LanguageItemList(295))    '電流
        chkDenryoku.Text = CStr(LanguageItemList(296))  '電力
        grpKihonData.Text = CStr(LanguageItemList(297)) '基本データ
        Label4.Text = CStr(LanguageItemList(298)) '基本データ
        Label22.Text = CStr(LanguageItemList(299))  '当計測の所見
        Label23.Text = CStr(LanguageItemList(300))  '計測データの内容
        Label13.Text = CStr(LanguageItemList(301))  'ストリング数判定
        Label14.Text = CStr(LanguageItemList(302))  '顧客仕様の変換効率判定
        Label15.Text = CStr(LanguageItemList(303))  '規準の変換効率
        Label5.Text = CStr(LanguageItemList(304)) '曲線フィッティング係数
        Label6.Text = CStr(LanguageItemList(305)) '直列抵抗、並列抵抗
        Label7.Text = CStr(LanguageItemList(306)) '電流測定
        Label9.Text = CStr(LanguageItemList(307))   '最大出力
        Label3.Text = CStr(LanguageItemList(308))   '計測内容詳細
        GridSyousai.Columns(0).HeaderText = CStr(LanguageItemList(309))    '項目
        GridSyousai.Columns(1).HeaderText = CStr(LanguageItemList(310))    '単位
        GridSyousai.Columns(2).HeaderText = CStr(LanguageItemList(311))   'ST1
        GridSyousai.Columns(3).HeaderText = CStr(LanguageItemList(312))   'ST2
        GridSyousai.Columns(4).HeaderText = CStr(LanguageItemList(313))   'ST3
        GridSyousai.Columns(5).HeaderText = CStr(LanguageItemList(314))   'ST4
        GridSyousai.Columns(6).HeaderText = CStr(LanguageItemList(315))   '当計測との比較
        GridSyousai.Columns(7).HeaderText = CStr(LanguageItemList(316))  '電圧
        GridSyousai.Columns(8).HeaderText = CStr(LanguageItemList(317))  '電流
        GridSyousai.Columns(9).HeaderText = CStr(LanguageItemList(318))    '規準パネル
        GridSyousai.Columns(10).HeaderText = CStr(LanguageItemList(319))  '曲線フィッティング係数
        GridSyousai.Columns(11).HeaderText = CStr(LanguageItemList(320))  '直列抵抗、並列抵抗
        GridSyousai.Columns(12).HeaderText = CStr(LanguageItemList(321))    '過去の規準パネルとの推移
        GridSyousai.Columns(13).HeaderText = CStr(LanguageItemList(322))  '電圧
        GridSyousai.Columns(14).HeaderText = CStr(LanguageItemList(323))  '電流
        GridSyousai.Columns(15).HeaderText = CStr(LanguageItemList(324))   '規準パネルからの劣化度と故障診断
        btnKokyakuShow.Text = CStr(LanguageItemList(325))   '顧客
        btnKeisokuShow.Text = CStr(LanguageItemList(326))   '計測日
        btnGraphDisp.Text = CStr(LanguageItemList(327))     '表示
        btnPrint.Text = CStr(LanguageItemList(328))         '印刷
        btnClose.Text = CStr(LanguageItemList(329))         '閉じる
        ' Only US English replaces the legend images. Any other language keeps the images set in
        ' the designer.
        If LanguageType.Equals(CInt(clsLanguage.LanguageKind.English_US)) = True Then
            Me.lblHanreiKiso.Image = My.Resources.graph_stc
            Me.lblHanreiDenatu.Image = My.Resources.graph_volt
            Me.lblHanreiDenryu.Image = My.Resources.graph_current
            Me.lblHanreiDenryoku.Image = My.Resources.graph_e_pow
            Me.lblHanreiKihon.Image = My.Resources.graph_Measurement
            Me.lblHanreiHikaku.Image = My.Resources.graph_compare
            Me.lblHanreiIV.Image = My.Resources.graph_I_V
            Me.lblHanreiPV.Image = My.Resources.graph_P_V
        End If

        '初期値設定
        txtKokyakuCode.Text = ""             '顧客コード
        ' The customer code box is hidden and disabled. It only carries the code chosen in the
        ' customer dialog to DispKihonIchiran, which reads it as the search key.
        txtKokyakuCode.BackColor = Color.White
        txtKokyakuCode.Enabled = False
        txtKokyakuCode.Visible = False
        ' The visible text boxes are disabled, so the user can fill them only through the customer
        ' and date buttons.
        txtKokyakuName.Text = ""             '顧客名
        txtKokyakuName.BackColor = Color.White
        txtKokyakuName.Enabled = False
        txtKeisokubi.Text = ""             '計測日
        txtKeisokubi.BackColor = Color.White
        txtKeisokubi.Enabled = False
        'Gridスタイル設定
        GridStyle(GridKihon)
        GridStyle(GridHikaku)
        GridStyleSyousai(GridSyousai)
        txtKihonData.Text = ""
        txtHikakuData.Text = ""
        ' The selection holders and CSV holders are replaced with new instances on each load.
        ' Their type fields start empty, so no earlier selection carries over.
        tSelectKihon = New clsDefine.SENTAKU                   '選択行データ
        tSelectHikaku = New clsDefine.SENTAKU                 '比較選択行データ
        csvKihon = New clsDefine.CsvData
        csvHikaku = New clsDefine.CsvData
        csvKihon.sDtType = ""                 '基本データ（形式）
        csvHikaku.sDtType = ""                 '比較データ（形式）

        ' The fixed border stops the user from resizing the form. frmGraph_Activated also keeps
        ' the size fixed.
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        ' InitGraf runs after the grids are styled because it shows and hides controls and clears
        ' the chart that the later search fills.
        InitGraf()

        MsgOut(lblMsg, "INFO", CStr(LanguageItemList(330)))    'データを指定してください
    End Sub
    '*********************************************************************************
    '画面サイズ
    '［引　数］NONE
    '［戻り値］NONE
    '*********************************************************************************
    Private Sub frmGraph_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires every time the form regains focus, so the size is forced back to 1024 by
        ' 731 each time, not only on first display.
        Me.Height = 731
        Me.Width = 1024
        Me.Refresh()

    End Sub
    '*********************************************************************************
    'グラフ指定項目の初期化
    '［引　数］NONE
    '［戻り値］NONE
    '*********************************************************************************
    Private Sub InitGraf()
        ' Returns the graph options to their starting state. Each string, voltage/current/power
        ' and characteristic checkbox is unchecked and hidden. Only the base-data and
        ' base-characteristic boxes stay visible, and only base data is checked. Every option
        ' group and every legend label is hidden.
        lblKeisokuSyubetu.Text = ""             '計測種別
        chkHikaku.Checked = False
        chkKokyaku.Checked = False           'チェックボックス
        GridHikaku.Visible = False           '比較一覧
        chkST1_ST.Checked = False
        chkST2_ST.Checked = False
        chkST3_ST.Checked = False
        chkST4_ST.Checked = False
        chkST1_ST.Visible = False            'チェックボックス
        chkST2_ST.Visible = False
        chkST3_ST.Visible = False
        chkST4_ST.Visible = False

        chkDenatu.Checked = False
        chkDenryoku.Checked = False
        chkDenryu.Checked = False
        chkDenatu.Visible = False            '電圧
        chkDenryoku.Visible = False          '電力
        chkDenryu.Visible = False            '電流

        chkST1_TK.Checked = False
        chkST2_TK.Checked = False
        chkST3_TK.Checked = False
        chkST4_TK.Checked = False
        chkST1_TK.Visible = False            'チェックボックス
        chkST2_TK.Visible = False
        chkST3_TK.Visible = False
        chkST4_TK.Visible = False
        chkIVTokusei.Checked = False           'チェックボックス
        chkPVTokusei.Checked = False
        ' Base data is the one option left checked, so the default selection draws only the base
        ' measurement.
        chkKihonData.Checked = True
        chkKisoTokusei.Checked = False
        chkIVTokusei.Visible = False           'チェックボックス
        chkPVTokusei.Visible = False
        chkKihonData.Visible = True
        chkKisoTokusei.Visible = True
        lblSaidaiHiritu.Text = "" '最大変換効率条件：
        grpString.Visible = False            '種別グループ
        grpTokusei.Visible = False           '特性グループ
        grpKihonData.Visible = False         '基本データグループ
        grpKijunData.Visible = False         '規準データグループ

        lblHanreiDenatu.Visible = False      '電圧凡例
        lblHanreiDenryoku.Visible = False   '電力凡例
        lblHanreiDenryu.Visible = False     '電流凡例
        lblHanreiIV.Visible = False         'IV特性凡例
        lblHanreiPV.Visible = False         'PV特性凡例
        lblHanreiKihon.Visible = False       '基本データ凡例
        lblHanreiHikaku.Visible = False     '比較凡例
        lblHanreiKiso.Visible = False       '基定特性凡例

        '連続ボタン制御
        RenzokuDispControl(False)

        'グラフ表示しているので、一旦クリア
        CChart.ChartGroups(0).ChartData.SeriesList.Clear()
        CChart.ChartGroups(1).ChartData.SeriesList.Clear()

        '処理 画面再描画のためRepaitPaint
        Application.DoEvents()

    End Sub

    '*********************************************************************************
    '顧客ボタン ＣＬＩＣＫイベント
    ' [引　数]イベントハンドラ（自動作成のため修正不可）
    ' [戻り値]なし
    '*********************************************************************************
    Private Sub btnKokyakuShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKokyakuShow.Click
        ' Both the Japanese and the English customer dialogs are created on every click. Only the
        ' one matching LanguageType is shown, and both are disposed at the end.
        Dim fKokyaku As dlgKokyaku
        Dim fKokyakuEN As dlgKokyakuEN
        Dim DRet                As DialogResult = DialogResult.Cancel
        Dim sKokyakuName        As String = String.Empty
        Dim sKokyakuCode        As String = String.Empty
        Dim KEISOKU_KANRI_RCD As New clsDefine.KOKYAKU
        '言語関連
        fKokyaku = New dlgKokyaku()
        fKokyakuEN = New dlgKokyakuEN()

        ' If LanguageType matches neither case, no dialog is shown. DRet then stays Cancel, so no
        ' search runs, but the date box is still cleared below.
        Select Case LanguageType
            Case clsLanguage.LanguageKind.Japanese
                ' The dialog is placed 65 pixels right of and below the form's top-left corner
                ' through its pbTop and pbLeft properties.
                fKokyaku.pbTop = Me.Top + 65
                fKokyaku.pbLeft = Me.Left + 65
                fKokyaku.ShowDialog()
                DRet = fKokyaku.DialogResult
                sKokyakuName = fKokyaku.sKokyakuName
                sKokyakuCode = fKokyaku.sKokyakuCode
            Case clsLanguage.LanguageKind.English_US
                fKokyakuEN.pbTop = Me.Top + 65
                fKokyakuEN.pbLeft = Me.Left + 65
                fKokyakuEN.ShowDialog()
                DRet = fKokyakuEN.DialogResult
                sKokyakuName = fKokyakuEN.sKokyakuName
                sKokyakuCode = fKokyakuEN.sKokyakuCode
        End Select
        ' The date filter is cleared whether or not a customer was chosen. This keeps customer and
        ' date from both being set as search filters.
        txtKeisokubi.Text = String.Empty

        ' A search runs only on OK with a name that is not blank after trimming. A cancel or an
        ' all-space name leaves the grid as it was.
        If DRet = DialogResult.OK AndAlso sKokyakuName.Trim <> String.Empty Then
            txtKokyakuName.Text = sKokyakuName
            ' The code must be stored as well as the name, because DispKihonIchiran searches by
            ' the code box and not by the name.
            txtKokyakuCode.Text = sKokyakuCode     'add0414
            DispKihonIchiran()


        End If


        fKokyaku.Dispose()
        fKokyaku = Nothing
        fKokyakuEN.Dispose()
        fKokyakuEN = Nothing

        ' This message is shown after every dialog, whether it ended in OK or in cancel.
        MsgOut(lblMsg, "INFO", CStr(LanguageItemList(331)))    'データを指定してください
    End Sub

    '*********************************************************************************
    '計測日ボタン ＣＬＩＣＫイベント
    ' [引　数]イベントハンドラ（自動作成のため修正不可）
    ' [戻り値]なし
    '*********************************************************************************
    Private Sub btnKeisokuShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKeisokuShow.Click

        Dim fCalendar As dlgCalendar
        Dim sDate As String

        fCalendar = New dlgCalendar
        ' The calendar sits 85 pixels below and 65 pixels right of the form's top-left corner, a
        ' little lower than the customer dialog.
        fCalendar.pbTop = Me.Top + 85
        fCalendar.pbLeft = Me.Left + 65
        fCalendar.ShowDialog()
        ' The customer filter is cleared before the dialog result is checked, so even a cancelled
        ' calendar drops the customer selection.
        txtKokyakuCode.Text = ""
        'add0410
        txtKokyakuName.Text = ""             '顧客名
        If fCalendar.DialogResult = DialogResult.OK _
        AndAlso fCalendar.sSelectDate.Trim <> "" Then
            ' The selected date comes back in the directory form and is turned into the display
            ' form for the text box. DispKihonIchiran later converts it back for the query.
            sDate = DirDateToDispString(fCalendar.sSelectDate)
            Dim dtvalue As DateTime
            ' The converted date must read back as a date, or no search is made and the date box
            ' keeps its old value.
            If DateTime.TryParseExact(DispDateToDirString(sDate), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, dtvalue) = True Then
                ' The display form is what gets stored. DispKihonIchiran converts this text back
                ' to the yyyyMMdd form that just passed the parse.
                txtKeisokubi.Text = sDate
                DispKihonIchiran()

            End If
        End If
        fCalendar.Dispose()
        fCalendar = Nothing
        MsgOut(lblMsg, "INFO", CStr(LanguageItemList(332)))        'データを選択してください
    End Sub
    '*********************************************************************************
    '閉じるボタン ＣＬＩＣＫイベント
    ' [引　数]イベントハンドラ（自動作成のため修正不可）
    ' [戻り値]なし
    '*********************************************************************************
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        '画面を閉じる
        Me.Close()
        ' The form is disposed explicitly right after closing, so it must not be shown again after
        ' this handler.
        Me.Dispose()
    End Sub
    '*********************************************************************************
    'GrideStyle()  Gridのスタイル設定の共通関数
    '[引　数]GridIchiran（Grid名)
    '[戻り値] なし
    '*********************************************************************************
    Private Sub GridStyle(ByVal GridIchiran As DataGridView)
        ' Shared style for GridKihon and GridHikaku, which assumes at least ten columns. Columns 0
        ' to 3 are visible. Columns 4 to 9 are hidden but still filled by DispKihonIchiran with
        ' the code, raw date, file name, raw kind, model and maker of each record.
        Dim xColumn As DataGridViewColumn
        With GridIchiran
            ' Sorting is turned off so rows stay in the order they were added, matching the
            ' running number written into column 0.
            For Each xColumn In .Columns
                xColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter    'タイトルをセンタリング
            .AllowUserToAddRows = False                     '行追加不可
            .RowHeadersVisible = False                      '行ヘッダー表示不可
            .MultiSelect = False                            '複数行選択不可
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect    '行選択
            ' Users may widen or narrow columns, but row heights stay fixed.
            .AllowUserToResizeColumns = True                '列幅サイズ変更可なので、固定
            .AllowUserToResizeRows = False                  '行幅サイズ変更不可なので、固定
            .Columns(0).ReadOnly = True                    '読込№
            .Columns(1).ReadOnly = True                    '顧客名
            .Columns(2).ReadOnly = True                    '計測日時
            .Columns(3).ReadOnly = True                    '種別
            .Columns(4).ReadOnly = True                    '計測器コード
            .Columns(4).Visible = False
            .Columns(5).ReadOnly = True                    '計測日
            .Columns(5).Visible = False
            .Columns(6).ReadOnly = True                   'ファイル名
            .Columns(6).Visible = False
            .Columns(7).ReadOnly = True                    '種別
            .Columns(7).Visible = False
            .Columns(8).ReadOnly = True                   '型式
            .Columns(8).Visible = False
            .Columns(9).ReadOnly = True                    'メーカー
            .Columns(9).Visible = False
        End With
    End Sub
    '*********************************************************************************
    'GrideStyle()  Gridのスタイル設定の共通関数
    '[引　数]GridIchiran（Grid名)
    '[戻り値] なし
    '*********************************************************************************
    Private Sub GridStyleSyousai(ByVal GridIchiran As DataGridView)
        ' Styles the sixteen-column detail grid and then adds its two blank rows. Columns 0, 1, 7,
        ' 8 and 11 are hidden. Column 1 is the one column not set read-only, though it is hidden.
        Dim xColumn As DataGridViewColumn
        Dim idx As Integer
        Dim row As DataGridViewRow
        Dim iCol As Integer
        '23/06/03
        With GridIchiran
            For Each xColumn In .Columns
                xColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter    'タイトルをセンタリング
            .AllowUserToAddRows = False                     '行追加不可
            .RowHeadersVisible = False                      '行ヘッダー表示不可
            .MultiSelect = False                            '複数行選択不可
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect    '行選択
            .AllowUserToResizeColumns = True                '列幅サイズ変更可なので、固定
            .AllowUserToResizeRows = False                  '行幅サイズ変更不可なので、固定
            .Columns(0).ReadOnly = True                     '項目
            .Columns(0).Visible = False
            .Columns(1).ReadOnly = False                     '単位
            .Columns(1).Visible = False
            .Columns(2).ReadOnly = True                     'ST1
            .Columns(3).ReadOnly = True                   'ST2
            .Columns(4).ReadOnly = True                  'ST3
            .Columns(5).ReadOnly = True                               'ST4
            .Columns(6).ReadOnly = True                     '当計測との比較
            .Columns(7).ReadOnly = True                   '電圧
            .Columns(7).Visible = False
            .Columns(8).ReadOnly = True                   '電流
            .Columns(8).Visible = False
            .Columns(9).ReadOnly = True                    '規準パネル
            .Columns(10).ReadOnly = True                    '曲線フィッティング係数
            .Columns(11).ReadOnly = True                    '直列抵抗、並列抵抗
            .Columns(11).Visible = False

            .Columns(12).ReadOnly = True                    '過去の規準パネルとの推移
            .Columns(13).ReadOnly = True                    '電圧
            .Columns(14).ReadOnly = True                    '電流
            .Columns(15).ReadOnly = True                    '規準パネルからの劣化度と故障診断

        End With

        ' Exactly two rows are created, indices 0 and 1, which are the indices DispKihonIchiran
        ' passes to clearSyousaiData. The cells are built from GridSyousai itself rather than the
        ' parameter, so the row shape always follows GridSyousai's columns. Every cell starts
        ' left-aligned with an empty string.
        For idx = 0 To 1
            row = New DataGridViewRow
            row.CreateCells(GridSyousai)
            For iCol = 0 To GridSyousai.ColumnCount - 1
                row.Cells(iCol).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                row.Cells(iCol).Value = ""
            Next
            GridSyousai.Rows.Add(row)
        Next

    End Sub
    '*********************************************************************************
    '基本データ一ワイズ情報を検索する
    ' [引　数] NONE 
    ' [戻り値] NONE
    '*********************************************************************************
    Private Sub DispKihonIchiran()

        ' Runs a full search. It resets the graph options and chart, clears both detail rows, both
        ' selection types and the comparison grid, then fills GridKihon from the records matching
        ' the customer code and date filters. On every exit path it restores the normal cursor.
        Dim objDataAccess As New clsDataAccess
        Dim cls As New clsDefine

        '作業中メッセージ
        MsgOut(lblMsg, "INFO", "")

        '処理中はマウスポインタを砂時計にする
        Me.Cursor = Cursors.WaitCursor

        ' Reset first so that no graph or option from the previous selection stays on screen next
        ' to the new list.
        InitGraf()

        txtKihonData.Text = ""
        ' Indices 0 and 1 are the two detail rows created in GridStyleSyousai. Both are cleared
        ' along with the base and comparison selections, because a new list invalidates both.
        clearSyousaiData(GridSyousai, 0) '20230805

        ' The stored types of both the base and the comparison selections are blanked.
        tSelectKihon.sSyubetu = ""           '種別（2014.01.24kaku）   add0620
        txtHikakuData.Text = ""                    '比較データ
        clearSyousaiData(GridSyousai, 1) '20230805
        tSelectHikaku.sSyubetu = ""           '種別（2014.01.24kaku）
        GridHikaku.Rows.Clear()

        Dim counter As Integer                              'カウンタ
        Dim row As DataGridViewRow
        Dim i As Integer

        Dim sKokyakuCode As String = ""
        Dim sKeisokubi As String = ""
        Dim sSyubetu As String
        Dim k As Integer
        ' The array starts with one element. After the call, either an empty array or a first
        ' element whose sCode is Nothing is treated as no matching data.
        Dim arrKeisoku(0) As clsDefine.KEISOKU

        If txtKokyakuCode.Text <> "" Then
            sKokyakuCode = txtKokyakuCode.Text
        End If
        ' The date box holds the display form, so it is converted back to the directory form
        ' before it is used as the search key.
        If txtKeisokubi.Text <> "" Then
            sKeisokubi = DispDateToDirString(txtKeisokubi.Text.Trim())
        End If

        GridKihon.Rows.Clear()


        sKokyakuCode = txtKokyakuCode.Text

        ' The query also receives frmMain's sArrSokutei and sArrKokyaku arrays. A False result is
        ' reported as an error and leaves GridKihon empty, because the grid was already cleared
        ' above.
        If objDataAccess.GetKeisokuKanriSyousai(sKokyakuCode, sKeisokubi, arrKeisoku, frmMain.sArrSokutei, frmMain.sArrKokyaku) = True Then

            If arrKeisoku.Length = 0 Then
                MsgOut(lblMsg, "INFO", CStr(LanguageItemList(333)))    '該当するデータがありません。
                GoTo DispKihonIchiran_exit
            Else
                If arrKeisoku(0).sCode Is Nothing Then
                    MsgOut(lblMsg, "INFO", CStr(LanguageItemList(333)))    '該当するデータがありません。
                    GoTo DispKihonIchiran_exit
                End If
            End If
        Else
            ' The error message has the customer code appended, which is an empty string when the
            ' search was by date only.
            MsgOut(lblMsg, "ERR", CStr(LanguageItemList(334) & sKokyakuCode))    '計測器一覧の取得に失敗しました。
            GoTo DispKihonIchiran_exit
        End If

        'Gridデータ取得
        counter = 0
        ' Each record becomes one row. Column 0 holds a 1-based running number, so the first
        ' record shows 1, the second 2, and so on.
        For i = 0 To arrKeisoku.Length - 1
            row = New DataGridViewRow                   'DataGridViewrowのインスタンス生成
            row.CreateCells(GridKihon)          'GridViewにカラム数を設定

            With row
                counter = counter + 1                       'カウントアップ
                .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .Cells(0).Value = counter                          '行数
                .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(1).Value = arrKeisoku(i).sKanjiName                          '顧客名
                .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' The time is cut from the first four characters of the file name. For example, a
                ' file name starting with "1430" shows as the display date followed by " 14:30". A
                ' file name shorter than four characters would make Substring throw.
                .Cells(2).Value = DirDateToDispString(arrKeisoku(i).sKeisokubi) & " " _
                     & arrKeisoku(i).sFileName.Substring(0, 2) & ":" _
                     & arrKeisoku(i).sFileName.Substring(2, 2)    '計測日時
                sSyubetu = arrKeisoku(i).sSyubetu
                ' The raw type code is looked up by position in cls.P_CsvKind, and its display
                ' name is taken from P_CsvKindName at the same index. For example, a code found at
                ' index 2 shows P_CsvKindName(2). A code not in the list gives -1, and the cell is
                ' left blank. The raw code is still kept in hidden column 7.
                k = Array.IndexOf(cls.P_CsvKind, sSyubetu)
                If k >= 0 Then
                    .Cells(3).Value = P_CsvKindName(k)       '種別
                Else
                    .Cells(3).Value = ""       '種別
                End If
                .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(4).Value = arrKeisoku(i).sCode    '計測器コード
                .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(5).Value = arrKeisoku(i).sKeisokubi    '計測日
                .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(6).Value = arrKeisoku(i).sFileName                    'ファイル名
                .Cells(7).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(7).Value = arrKeisoku(i).sSyubetu                    '種別
                .Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(8).Value = arrKeisoku(i).sKatasiki                   '型式
                .Cells(9).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(9).Value = arrKeisoku(i).sPanelMaker                    'メーカー
            End With
            GridKihon.Rows.Add(row)
        Next
        ' Scrolling to the first row is done only when rows were added, because setting
        ' FirstDisplayedScrollingRowIndex on an empty grid raises an error.
        If counter > 0 Then
            Me.GridKihon.FirstDisplayedScrollingRowIndex = 0
        End If
        'Gridへ結果セット
        GridKihon.Visible = True             'add0406
' The no-data and failure branches jump here, so the wait cursor is always restored, whether the
' search found rows, found none or failed.
DispKihonIchiran_exit:
        cls = Nothing
        'カーソルを戻す（デフォルトに）
        Me.Cursor = Cursors.Default

    End Sub

End Class

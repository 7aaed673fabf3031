' Maintenance screen with three tabs: deleting measurement data, backing up the data folders, and
' restoring or reinitialising them. On the delete tab the user picks either a customer or a
' measurement date through dialogs, and the result is stored in labels. btnDisp reads those labels
' and fills GridIchiran, either from the measurement management records through clsDataAccess or
' from the UNKNOWN folder on disk; btnDelete removes the checked rows and redraws the grid. Backup
' copies the CSV, UNKNOWN and DATA folders beside the application folder into a user-chosen
' folder. Restore first moves those live folders under BACKUP, copies the chosen backup in, moves
' the saved folders back on failure, and finally asks frmMain to reload its data. Each tab shows
' its status through MsgOut in its own label, and BackupDefault names both the suggested backup
' folder and the rollback folders used during restore.
Imports NonHCopyNet

Public Class frmDataHosyu
#Region "グローバル変数"
    ''' <summary>
    ''' Set once in the Load handler to "TrPC" followed by today's yyyyMMdd date. It is the name
    ''' offered on the backup tab and also the prefix of the folders under BACKUP that restore moves
    ''' the live data into and back out of, so both uses share one value for the life of the form.
    ''' </summary>
    Dim BackupDefault As String 'デフォルトのバックアップフォルダー
#End Region

#Region "フォームロード"
    ''' <summary>
    ''' Fills every caption from clsLanguage.LanguageItemList using consecutive indexes 349 to 388,
    ''' so these indexes must stay in step with that list. It then fixes the border, applies the
    ''' grid style, sets up the backup name and resets the delete tab to customer mode with nothing
    ''' chosen.
    ''' </summary>
    Private Sub frmDataHosyu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' 言語別表示
        ' フォームタイトル
        Me.Text = CStr(clsLanguage.LanguageItemList(349))

        ' タブタイトル
        Me.TabControl1.TabPages(0).Text = CStr(clsLanguage.LanguageItemList(350))
        Me.TabControl1.TabPages(1).Text = CStr(clsLanguage.LanguageItemList(351))
        Me.TabControl1.TabPages(2).Text = CStr(clsLanguage.LanguageItemList(352))

        ' ラヂオボタン
        Me.rdoKokyaku.Text = CStr(clsLanguage.LanguageItemList(353))
        Me.rdoUnknown.Text = CStr(clsLanguage.LanguageItemList(354))

        ' データ削除
        Me.Label4.Text = CStr(clsLanguage.LanguageItemList(355))
        Me.Label24.Text = CStr(clsLanguage.LanguageItemList(356))
        Me.Label7.text = CStr(clsLanguage.LanguageItemList(357))
        Me.Label1.Text = CStr(clsLanguage.LanguageItemList(358))
        Me.Label3.Text = CStr(clsLanguage.LanguageItemList(359))

        ' グリッドカラムタイトル
        Me.GridIchiran.Columns(0).HeaderText = CStr(clsLanguage.LanguageItemList(360))
        Me.GridIchiran.Columns(1).HeaderText = CStr(clsLanguage.LanguageItemList(361))
        Me.GridIchiran.Columns(2).HeaderText = CStr(clsLanguage.LanguageItemList(362))
        Me.GridIchiran.Columns(3).HeaderText = CStr(clsLanguage.LanguageItemList(363))
        Me.GridIchiran.Columns(4).HeaderText = CStr(clsLanguage.LanguageItemList(364))
        Me.GridIchiran.Columns(5).HeaderText = CStr(clsLanguage.LanguageItemList(365))
        Me.GridIchiran.Columns(6).HeaderText = CStr(clsLanguage.LanguageItemList(366))
        Me.GridIchiran.Columns(7).HeaderText = CStr(clsLanguage.LanguageItemList(367))
        Me.GridIchiran.Columns(8).HeaderText = CStr(clsLanguage.LanguageItemList(368))

        ' ボタン
        Me.btnKokyakuShow.Text = CStr(clsLanguage.LanguageItemList(369))
        Me.btnSokuteiShow.Text = CStr(clsLanguage.LanguageItemList(370))
        Me.btnDisp.Text = CStr(clsLanguage.LanguageItemList(371))
        Me.btnAllSelect.Text = CStr(clsLanguage.LanguageItemList(372))
        Me.btnAllKaijyo.Text = CStr(clsLanguage.LanguageItemList(373))
        Me.btnDelete.Text = CStr(clsLanguage.LanguageItemList(374))
        Me.btnClose.Text = CStr(clsLanguage.LanguageItemList(375))

        ' データバックアップ
        Me.Label5.Text = CStr(clsLanguage.LanguageItemList(376))
        Me.Label6.Text = CStr(clsLanguage.LanguageItemList(377))
        Me.chkDBOnly.Text = CStr(clsLanguage.LanguageItemList(378))
        Me.btnBackupShow.Text = CStr(clsLanguage.LanguageItemList(379))
        Me.btnBackupStart.Text = CStr(clsLanguage.LanguageItemList(380))
        Me.btnBackupClose.Text = CStr(clsLanguage.LanguageItemList(381))

        ' データ復元
        Me.rdoRestore.Text = CStr(clsLanguage.LanguageItemList(382))
        Me.rdoInitDB.Text = CStr(clsLanguage.LanguageItemList(383))
        Me.Label8.Text = CStr(clsLanguage.LanguageItemList(384))
        Me.chkCopyCSV.Text = CStr(clsLanguage.LanguageItemList(385))
        Me.btnRestoreShow.Text = CStr(clsLanguage.LanguageItemList(386))
        Me.btnRestoreStart.Text = CStr(clsLanguage.LanguageItemList(387))
        Me.btnRestoreClose.Text = CStr(clsLanguage.LanguageItemList(388))

        ' サイズ変更禁止
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        ' グリッドの初期設定
        Call SetGridStyle(GridIchiran)

        ' バックアップの初期値
        Dim sToday As String = Today.ToString("yyyyMMdd") 'システム日付
        ' TrPC plus eight digits is twelve characters, which fits inside the 20-character limit
        ' set on txtBackupFile below.
        Me.BackupDefault = "TrPC" & sToday

        ' バックアップファイルの入力文字数
        Me.txtBackupFile.MaxLength = 20

        '顧客情報の初期設定
        Me.lblKokyakuCode.Visible = False
        ' The customer code label stays hidden but still carries the key that DispKokyakuIchiran
        ' searches on. An empty code together with an empty date label means nothing has been
        ' chosen, which the listing reports as an error.
        Me.lblKokyakuCode.Text = ""
        Me.lblKokyakuName.Text = ""
        ' Customer mode is the starting state; rdoKokyaku_CheckedChanged enables or disables the
        ' two picker buttons and sets the hint from this choice.
        Me.rdoKokyaku.Checked = True
        Me.rdoUnknown.Checked = False
        Me.chkDBOnly.Checked = False
    End Sub
#End Region

#Region "フォームアクティブ"
    ''' <summary>
    ''' Resets the window to 808 by 513 every time the form is activated, so a size change made in
    ''' between does not survive.
    ''' </summary>
    Private Sub frmDataHosyu_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' ウィンドウサイズの設定
        Me.Height = 513
        Me.Width = 808
    End Sub
#End Region

#Region "タブインデックス変更"
    ''' <summary>
    ''' Resets the inputs of the tab being entered, so values left from an earlier visit are not
    ''' reused. The delete tab goes back to customer mode, the backup tab gets an empty destination
    ''' with BackupDefault as its name, and the restore tab gets an empty source with the restore
    ''' option selected.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case CType(sender, TabControl).SelectedIndex
            Case 0          ' データ削除
                ' If rdoKokyaku is already checked, setting it again raises no CheckedChanged
                ' event, so the customer and date labels keep their contents.
                rdoKokyaku.Checked = True

            Case 1          ' データバックアップ
                lblBackupDir.Text = ""
                txtBackupFile.Text = BackupDefault
                Call MsgOut(lblBackupMsg, "INFO", CStr(clsLanguage.LanguageItemList(389)))
                chkDBOnly.Checked = False

            Case 2          ' データ復元
                lblRestoreFile.Text = ""
                rdoRestore.Checked = True
                rdoInitDB.Checked = False
                chkCopyCSV.Checked = False
        End Select
    End Sub
#End Region

#Region "グリッドのスタイル設定"
    ''' <summary>
    ''' Locks the grid into a fixed, unsorted, single-row-selection list whose only editable column
    ''' is the check box in column 1. Columns 2, 3 and 8 hold the data folder, file name and
    ''' customer number that the delete routines read back, so they are hidden rather than removed.
    ''' </summary>
    Private Sub SetGridStyle(ByVal GridIchiran As System.Windows.Forms.DataGridView)
        Dim column As DataGridViewColumn
        With Me.GridIchiran
            ' Sorting is off on every column, so rows stay in the order the display routines add
            ' them and the running number in column 0 matches that order.
            For Each column In .Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable    'ソート禁止
            Next
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = False
            .Columns(2).ReadOnly = True : .Columns(2).Visible = False
            .Columns(3).ReadOnly = True : .Columns(3).Visible = False
            .Columns(4).ReadOnly = True
            .Columns(5).ReadOnly = True
            .Columns(6).ReadOnly = True
            .Columns(7).ReadOnly = True
            .Columns(8).ReadOnly = True : .Columns(8).Visible = False
        End With
    End Sub
#End Region

#Region "RadioButton変更"
    ''' <summary>
    ''' Runs whenever the choice between the two radio buttons changes, because rdoKokyaku's Checked
    ''' value flips either way. In unknown-data mode the customer pick is cleared and both picker
    ''' buttons are disabled. The date label is left as it was, because DispMitourokuIchiran does
    ''' not read it.
    ''' </summary>
    Private Sub rdoKokyaku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoKokyaku.CheckedChanged
        If rdoKokyaku.Checked Then
            Me.btnKokyakuShow.Enabled = True
            Me.btnSokuteiShow.Enabled = True
            Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(390)))
        Else
            Me.lblKokyakuCode.Visible = False
            Me.lblKokyakuCode.Text = ""
            Me.lblKokyakuName.Text = ""
            Me.btnKokyakuShow.Enabled = False
            Me.btnSokuteiShow.Enabled = False
            Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(391)))
        End If
    End Sub
#End Region

#Region "データ削除　顧客選択"
    ''' <summary>
    ''' Opens the customer picker in the form's language, copies the chosen name and code into the
    ''' labels, and checks the code against frmMain.sArrKokyaku. The date label is cleared whatever
    ''' the outcome, so afterwards the search in DispKokyakuIchiran runs on the customer alone.
    ''' </summary>
    Private Sub btnKokyakuShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKokyakuShow.Click
        Dim clsDat As New clsDataAccess
        Dim frmDiag As dlgKokyaku
        Dim frmDiagEN As dlgKokyakuEN
        Dim uKokyaku As clsDefine.KOKYAKU = Nothing
        Dim DlogRes As DialogResult = Windows.Forms.DialogResult.Cancel
        Dim sKokyakuName As String = String.Empty
        Dim sKokyakuCode As String = String.Empty
        frmDiag = New dlgKokyaku
        ' Both dialogs are created here and both are disposed at the end, but only the one for the
        ' current language is shown. With any other language neither dialog opens, DlogRes stays
        ' Cancel and no label is set.
        frmDiagEN = New dlgKokyakuEN

        Call MsgOut(lblMsg, "INFO", "")

        ' 言語設定
        Select Case clsLanguage.LanguageType
            Case clsLanguage.LanguageKind.Japanese
                ' 顧客アドレスを取得
                frmDiag.pbTop = Me.Top + 125    'ボタンの少し下にフォームを移動
                frmDiag.pbLeft = Me.Left + 25
                frmDiag.ShowDialog()
                DlogRes = frmDiag.DialogResult
                sKokyakuName = frmDiag.sKokyakuName
                sKokyakuCode = frmDiag.sKokyakuCode
            Case clsLanguage.LanguageKind.English_US
                frmDiagEN.pbTop = Me.Top + 125    'ボタンの少し下にフォームを移動
                frmDiagEN.pbLeft = Me.Left + 25
                frmDiagEN.ShowDialog()
                DlogRes = frmDiagEN.DialogResult
                sKokyakuName = frmDiagEN.sKokyakuName
                sKokyakuCode = frmDiagEN.sKokyakuCode
            Case Else
        End Select
        Me.lblSokuteibi.Text = String.Empty

        ' A picker closed with OK but with a blank name is treated like Cancel: the labels keep
        ' their previous values and only the hint from item 392 follows.
        If DlogRes = Windows.Forms.DialogResult.OK AndAlso Not sKokyakuName.Trim = String.Empty Then
            Me.lblKokyakuName.Text = sKokyakuName    '顧客名をラベルに設定
            Me.lblKokyakuCode.Text = sKokyakuCode    '顧客番号をラベルに設定
            ' uKokyaku carries only the code into GetKokyakuInfo. A False return jumps past the
            ' hint, so error 393 stays in the message label.
            uKokyaku.sKokyakuNo = Me.lblKokyakuCode.Text
            If Not clsDat.GetKokyakuInfo(uKokyaku, frmMain.sArrKokyaku) Then   'アドレス帳の顧客番号を検索
                Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(393)))
                GoTo JUMP_EXIT
            End If
        End If
        Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(392)))
' Reached both after the normal path and from the lookup failure; both dialogs are disposed either
' way.
JUMP_EXIT:
        '終了処理
        frmDiag.Dispose()
        frmDiagEN.Dispose()
        frmDiag = Nothing
        clsDat = Nothing
        frmDiagEN = Nothing
    End Sub
#End Region

#Region "データ削除　日付選択"
    ''' <summary>
    ''' Opens the calendar and clears the customer labels before reading the result, so the search
    ''' in DispKokyakuIchiran runs on the date alone. The picked date is shown in display form.
    ''' </summary>
    Private Sub btnSokuteiShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSokuteiShow.Click
        Dim frmDiag As dlgCalendar
        Dim sDate As String

        frmDiag = New dlgCalendar

        frmDiag.pbTop = Me.Top + 125    'ボタンの少し下にフォームを移動
        frmDiag.pbLeft = Me.Left + 25
        frmDiag.ShowDialog()
        Me.lblKokyakuCode.Text = ""
        Me.lblKokyakuName.Text = ""
        ' If the converted date does not read back as a date, it is dropped and the previous date
        ' label is kept, even though the customer has already been cleared.
        If frmDiag.DialogResult = Windows.Forms.DialogResult.OK AndAlso Not frmDiag.sSelectDate.Trim = "" Then
            Dim tTst As Date
            ' sSelectDate goes through the same conversion that is applied to folder names. The
            ' display text is then converted back and parsed as yyyyMMdd, so only a date that
            ' survives the round trip reaches the label.
            sDate = clsLanguage.DirDateToDispString(frmDiag.sSelectDate)
            If Date.TryParseExact(clsLanguage.DispDateToDirString(sDate), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, tTst) Then
                Me.lblSokuteibi.Text = sDate
            End If
        End If
        frmDiag.Dispose()
        frmDiag = Nothing

        Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(394)))
    End Sub
#End Region

#Region "測定データ検索表示"
    ''' <summary>
    ''' Chooses the listing from the radio buttons, with the wait cursor covering the search. Both
    ''' listing routines clear the grid before they search, so a failed search leaves it empty.
    ''' </summary>
    Private Sub btnDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click
        Call MsgOut(lblMsg, "INFO", "")
        Me.Cursor = Cursors.WaitCursor
        If rdoKokyaku.Checked Then
            ' 割り当て済みの空場データ
            Call DispKokyakuIchiran()
        Else
            ' 未登録データ
            Call DispMitourokuIchiran()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ' 割り当て済みの空場データ
    Private Sub DispKokyakuIchiran()
        ' Builds rows from the measurement management records: by customer through
        ' GetKeisokuKanri, or by date through GetKeisokuKanriDate, which also returns a customer
        ' number for each record. The three arrays start as a single empty string, so an empty
        ' first element after a successful call means no records were found.
        Dim clsDat As New clsDataAccess
        Dim clsDef As New clsDefine
        Dim tDD As Date
        Dim iCnt As Integer
        Dim iKind As Integer
        Dim sNoArr() As String = {""}
        Dim sDirArr() As String = {""}
        Dim sFileArr() As String = {""}
        Dim sKokyakuCode As String      '顧客番号
        Dim sKind As String
        Dim sDateStr As String          '日付変換用
        Dim iIdx As Integer
        Dim iDRow As DataGridViewRow

        ' グリッドビュー初期化
        Me.GridIchiran.Rows.Clear()
        ' The customer code takes precedence when both labels are filled. The two pickers clear
        ' each other's label, so normally only one of them is set.
        sKokyakuCode = Me.lblKokyakuCode.Text.Trim
        sDateStr = Me.lblSokuteibi.Text.Trim
        If sKokyakuCode = "" And sDateStr = "" Then
            Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(395)))
            Exit Sub
        End If

        If sDateStr <> "" Then
            Try
                ' The label only ever holds text that passed the check in btnSokuteiShow_Click.
                ' Here it is turned back into the eight-digit yyyyMMdd form that
                ' GetKeisokuKanriDate searches on.
                tDD = Date.ParseExact(clsLanguage.DispDateToDirString(sDateStr), "yyyyMMdd", Nothing)    ' 日付書式チェック
                sDateStr = tDD.ToString("yyyyMMdd")
            Catch ex As Exception
                Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(396)))      'キー()データアクセスエラー
                Exit Sub
            End Try
        End If
        If sKokyakuCode <> "" Then
            If clsDat.GetKeisokuKanri(sKokyakuCode, sDirArr, sFileArr, frmMain.sArrSokutei) Then    ' 測定管理テーブルアクセス
                ' A customer with no records gets error 397, whereas the date search below just
                ' returns with an empty grid and no message.
                If sDirArr(0).Length = 0 Then
                    Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(397)))
                    Exit Sub
                End If
                ' GetKeisokuKanri returns no customer numbers, so sNoArr is grown to the length of
                ' sDirArr and filled with the searched code. DeleteWariate later reads that number
                ' back from column 8.
                For iIdx = 0 To sDirArr.Length - 1
                    ReDim Preserve sNoArr(iIdx)
                    sNoArr(iIdx) = sKokyakuCode
                Next
            Else
                Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(398) & sKokyakuCode))   'キー()データアクセスエラー
                Exit Sub
            End If
        Else
            ' The date search returns customer numbers, folders and files as parallel arrays. By
            ' this point sDateStr holds the eight-digit yyyyMMdd form.
            If Not clsDat.GetKeisokuKanriDate(sDateStr, sNoArr, sDirArr, sFileArr, frmMain.sArrSokutei) Then  ' 測定管理テーブルアクセス
                Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(398) & sKokyakuCode))   'キー()データアクセスエラー
                Exit Sub
            End If
            If sDirArr(0).Length = 0 Then Exit Sub
        End If

        ' グリッドビューに追加
        iCnt = 0
        ' Each entry in sDirArr becomes one row, so sFileArr and sNoArr must hold at least as many
        ' entries or the indexing fails.
        For iIdx = 0 To sDirArr.Length - 1
            '　カラムの内容を設定
            iDRow = New DataGridViewRow
            iDRow.CreateCells(Me.GridIchiran)
            With iDRow
                iCnt += 1
                .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .Cells(0).Value = iCnt      ' No.
                .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Cells(1).Value = False     ' 選択
                .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(2).Value = sDirArr(iIdx) ' データフォルダ
                .Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(3).Value = sFileArr(iIdx) ' データファイル

                ' 測定日表示
                .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Cells(4).Value = clsLanguage.DirDateToDispString(sDirArr(iIdx))

                ' 時間表示
                .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' File names are read by position. For example, 0930XY01.CSV gives the time 09:30
                ' from characters 0 to 3, the kind XY from the two characters starting eight from
                ' the end, and the branch 01 from characters 6 and 7. A name shorter than eight
                ' characters throws here.
                .Cells(5).Value = sFileArr(iIdx).Substring(0, 2) & ":" & sFileArr(iIdx).Substring(2, 2)

                ' データ種別
                sKind = sFileArr(iIdx).Substring(sFileArr(iIdx).Length - 8, 2)
                .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' The kind code is looked up in clsDef.P_CsvKind, and the same index picks the
                ' display name from clsLanguage.P_CsvKindName, so both arrays must keep the same
                ' order. An unknown code leaves the cell empty.
                iKind = Array.IndexOf(clsDef.P_CsvKind, sKind)
                If iKind >= 0 Then
                    .Cells(6).Value = clsLanguage.P_CsvKindName(iKind)
                Else
                    .Cells(6).Value = ""
                End If

                ' 枝番
                .Cells(7).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Cells(7).Value = sFileArr(iIdx).Substring(6, 2)

                ' 顧客ナンバー
                .Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(8).Value = sNoArr(iIdx)
            End With
            GridIchiran.Rows.Add(iDRow)
        Next
        ' Scrolling to row 0 is done only when at least one row exists, because that index does
        ' not exist in an empty grid.
        If iCnt > 0 Then
            GridIchiran.FirstDisplayedScrollingRowIndex = 0
            Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(399)))   '対象データの一覧から削除したいデータを選択してください。
        End If
        ' The grid is made visible even when no rows were added.
        GridIchiran.Visible = True

        ' 終了処理
        clsDat = Nothing
        clsDef = Nothing

    End Sub

    ' 未登録データ
    Private Sub DispMitourokuIchiran()
        ' Lists every CSV file in the date folders under UNKNOWN, beside the application folder,
        ' with the newest date first and no customer number. No management records are consulted.
        Dim clsfl As New clsFileIO
        Dim clsDef As New clsDefine
        Dim cnt As Integer
        Dim iKind As Integer
        Dim iCntF As Integer
        Dim sDatePath As String
        Dim sKind As String
        Dim sDirArr() As String = {""}
        Dim sFileArr() As String = {""}
        Dim sFiles() As String = {""}
        Dim ii As Integer
        Dim iTmp As Integer
        Dim sFolder As String
        Dim iDRow As DataGridViewRow

        ' カレントフォルダの設定
        sFolder = Application.StartupPath & "\..\UNKNOWN\"

        ' グリッドビュー初期化
        Me.GridIchiran.Rows.Clear()

        ' 未登録ファイル検索
        If Not clsfl.pfGetDirs(sFolder, "????????", sDirArr) Then Exit Sub    ' フォルダー(日付)名
        ' pfGetDirs returns full paths. Cutting sFolder's length off the front leaves the
        ' eight-character folder name, which relies on each returned path starting with exactly
        ' the text of sFolder.
        For ii = 0 To sDirArr.Length - 1
            sDirArr(ii) = sDirArr(ii).Substring(sFolder.Length, 8)
        Next
        ' Eight-digit yyyyMMdd names sort in the same order as their dates, so Sort followed by
        ' Reverse puts the newest folder first.
        Array.Sort(sDirArr)     ' フォルダー(日付)名：昇順
        Array.Reverse(sDirArr)  ' フォルダー(日付)名：降順

        ' グリッドビューに追加
        cnt = 0
        For iCntF = 0 To sDirArr.Length - 1
            ' Here sDatePath holds the date folder path.
            sDatePath = sFolder & sDirArr(iCntF) & "\"
            ' A date folder whose file search fails is skipped and adds no rows.
            If clsfl.pfGetFiles(sDatePath, "????????.CSV", sFiles) Then
                iTmp = 0
                For ii = 0 To sFiles.Length - 1
                    ' The length test keeps only names of exactly twelve characters, eight
                    ' characters plus .CSV, whatever else the pattern matched.
                    If sFiles(ii).Length = sDatePath.Length + 12 Then
                        ' sFileArr is reused for every date folder and only ever grows. iTmp
                        ' counts how many entries belong to the current folder, so leftover
                        ' entries from earlier folders beyond iTmp are ignored.
                        ReDim Preserve sFileArr(iTmp)
                        sFileArr(iTmp) = sFiles(ii)
                        iTmp += 1
                    End If
                Next
                For ii = 0 To iTmp - 1
                    sFileArr(ii) = sFileArr(ii).Substring(sDatePath.Length, 12)
                Next

                For ii = 0 To iTmp - 1
                    '　カラムの内容を設定
                    iDRow = New DataGridViewRow
                    iDRow.CreateCells(Me.GridIchiran)
                    With iDRow
                        cnt += 1
                        .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' cnt runs across all date folders, so the numbering continues from one
                        ' folder to the next.
                        .Cells(0).Value = cnt
                        .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Cells(1).Value = False
                        .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Cells(2).Value = sDirArr(iCntF)
                        .Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Cells(3).Value = sFileArr(ii)

                        ' 測定日表示
                        .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Cells(4).Value = clsLanguage.DirDateToDispString(sDirArr(iCntF))

                        ' 時間表示
                        .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Cells(5).Value = sFileArr(ii).Substring(0, 2) & ":" & sFileArr(ii).Substring(2, 2)

                        ' データ種別
                        sKind = sFileArr(ii).Substring(sFileArr(ii).Length - 8, 2)
                        .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                        iKind = Array.IndexOf(clsDef.P_CsvKind, sKind)
                        If iKind >= 0 Then
                            .Cells(6).Value = clsLanguage.P_CsvKindName(iKind)
                        Else
                            .Cells(6).Value = ""
                        End If

                        ' 枝番
                        .Cells(7).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Cells(7).Value = sFileArr(ii).Substring(6, 2)

                        ' 顧客ナンバー
                        .Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                        ' Unknown data has no customer, so column 8 stays empty; DeleteMitouroku
                        ' does not read it.
                        .Cells(8).Value = ""
                    End With
                    GridIchiran.Rows.Add(iDRow)
                Next
            End If
        Next

        ' グリッドビュー表示
        If cnt > 0 Then
            GridIchiran.FirstDisplayedScrollingRowIndex = 0
            Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(400)))   '対象データの一覧から削除したいデータを選択してください。
        End If
        GridIchiran.Visible = True

        ' 終了処理
        clsfl = Nothing
        clsDef = Nothing
    End Sub
#End Region

#Region "全選択"
    ''' <summary>
    ''' The delete routines act on exactly the rows whose column-1 value is True, so after this
    ''' every listed row will be deleted.
    ''' </summary>
    Private Sub btnAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click
        Dim iCnt As Integer
        For iCnt = 0 To GridIchiran.RowCount - 1
            ' 「選択」列をチェックオンにする
            GridIchiran.Item(1, iCnt).Value = True
        Next
    End Sub
#End Region

#Region "選択全解除"
    ''' <summary>
    ''' After this, a delete finds no checked row and reports that nothing is selected.
    ''' </summary>
    Private Sub btnAllKaijyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllKaijyo.Click
        Dim iCnt As Integer
        For iCnt = 0 To GridIchiran.RowCount - 1
            ' 「選択」列をチェックオフにする
            GridIchiran.Item(1, iCnt).Value = False
        Next
    End Sub
#End Region

#Region "データ削除"
    ''' <summary>
    ''' Asks for confirmation in the current mode, deletes the checked rows, and on success runs the
    ''' listing again through btnDisp_Click so the grid shows what remains. Answering No changes
    ''' nothing.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Call MsgOut(lblMsg, "INFO", "")
        If rdoKokyaku.Checked Then   ' 顧客割り当て済みデータ
            If MessageBox.Show(CStr(clsLanguage.LanguageItemList(402) & vbCr & vbCr & clsLanguage.LanguageItemList(403)), CStr(clsLanguage.LanguageItemList(401)), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' 顧客割り当て済みデータの削除
                Me.Cursor = Cursors.WaitCursor
                If DeleteWariate() Then
                    ' The refresh clears lblMsg first, so the completion message is replaced by
                    ' the listing's hint or left empty.
                    Call btnDisp_Click(sender, e)   ' 再表示
                End If
            End If
        Else    ' 未登録データ
            If MessageBox.Show(CStr(clsLanguage.LanguageItemList(405) & vbCr & vbCr & clsLanguage.LanguageItemList(406)), CStr(clsLanguage.LanguageItemList(404)), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' 未登録データをゴミ箱にも残さず削除する
                Me.Cursor = Cursors.WaitCursor
                If DeleteMitouroku() Then
                    Call btnDisp_Click(sender, e)   ' 再表示
                End If
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ' 顧客割り当て済みデータの削除
    Private Function DeleteWariate() As Boolean
        ' For each checked row, the management record is deleted first and then the CSV file under
        ' the CSV folder. The first failure stops the loop, so rows before it stay deleted and
        ' later rows are untouched. Returns True only when at least one row was checked and every
        ' deletion succeeded.
        Dim clsDat As New clsDataAccess
        Dim iCnt As Integer
        Dim i As Integer
        Dim sNo As String
        Dim sFld As String
        Dim sFil As String
        Dim sDir As String
        Dim sErrMsg As String = ""

        ' 処理メッセージの消去
        Call MsgOut(lblMsg, "INFO", "")

        ' 初期化
        DeleteWariate = False
        sDir = Application.StartupPath & "\..\CSV\"    ' CSVフォルダー

        iCnt = 0

        ' 選択されたデータの確認
        For i = 0 To GridIchiran.RowCount - 1
            ' Rows are created with False in this column, so only boxes turned on by the user or
            ' by btnAllSelect count.
            If GridIchiran.Item(1, i).Value = True Then
                iCnt += 1
                sNo = CStr(GridIchiran.Item(8, i).Value)   ' 顧客番号
                sFld = CStr(GridIchiran.Item(2, i).Value)  ' データフォルダー
                sFil = CStr(GridIchiran.Item(3, i).Value)  ' データファイル
                If Not clsDat.DeleteKeisokuKanri(sNo, sFld, sFil, frmMain.sArrSokutei) Then  ' 測定管理テーブルアクセス
                    Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(407) & sNo & "," & sFld & "," & sFil))      '測定管理テーブル削除エラー
                    GoTo JUMP_EXIT
                End If
                ' データファイル削除
                If Not DeleteCsvFileData(sDir, sFld, sFil, sErrMsg) Then
                    ' The message shown is built from the path; the text that DeleteCsvFileData
                    ' put into sErrMsg is not displayed.
                    Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(408) & sDir & "\" & sFld & "\" & sFil))    ' データファイル削除エラー
                    GoTo JUMP_EXIT
                End If
            End If
        Next

        If iCnt = 0 Then    ' データ未選択の時
            Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(409)))
        Else
            DeleteWariate = True
            Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(410)))  '処理が終了しました。
        End If

        ' 終了処理
JUMP_EXIT:
        ' JUMP_EXIT is shared by success and failure; the result stays False unless the success
        ' branch set it.
        clsDat = Nothing
        Me.Cursor = Cursors.Default

        Return DeleteWariate
    End Function

    ' 未登録データの削除
    Private Function DeleteMitouroku() As Boolean
        ' The first loop only counts checked rows, so nothing is touched when none are checked.
        ' The second loop deletes each checked file from its UNKNOWN date folder and then the file
        ' of the same name under the CSV folder. It stops at the first failure, with earlier rows
        ' already gone.
        Dim iCnt As Integer
        Dim i As Integer
        Dim sFld As String
        Dim sFil As String
        Dim sDummy As String = ""
        Dim sDir As String
        Dim sErrMsg As String = ""

        ' 処理メッセージの消去
        Call MsgOut(lblMsg, "INFO", "")

        ' 初期化
        Me.Cursor = Cursors.WaitCursor
        sDir = Application.StartupPath & "\..\CSV\"       ' CSVフォルダー
        ' The UNKNOWN root has no trailing separator because DeleteCsvFileData inserts its own
        ' between the parts.
        Dim sFld2 As String = Application.StartupPath & "\..\UNKNOWN"

        DeleteMitouroku = False

        iCnt = 0

        ' 選択されたデータの確認
        For i = 0 To GridIchiran.RowCount - 1
            If GridIchiran.Item(1, i).Value = True Then
                iCnt += 1
                sFld = CStr(GridIchiran.Item(2, i).Value)  ' データフォルダー
                sFil = CStr(GridIchiran.Item(3, i).Value)  ' データファイル
            End If
        Next
        If iCnt = 0 Then    ' データ未選択の時
            Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(411)))
            GoTo JUMP_EXIT
        Else
            For i = 0 To GridIchiran.RowCount - 1
                If GridIchiran.Item(1, i).Value = True Then
                    sFld = CStr(GridIchiran.Item(2, i).Value)   ' データフォルダー
                    sFil = CStr(GridIchiran.Item(3, i).Value)   ' データファイル

                    ' 未登録フォルダーから削除
                    sFld2 = Application.StartupPath & "\..\UNKNOWN"      ' 未登録フォルダー
                    If Not DeleteCsvFileData(sFld2, sFld, sFil, sDummy) Then
                        Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(412) & sFld2 & "\" & sFld & "\" & sFil))   '未登録データ削除　エラー
                        GoTo JUMP_EXIT
                    End If

                    ' データファイル削除
                    If Not DeleteCsvFileData(sDir, sFld, sFil, sDummy) Then
                        ' Also reached when the CSV folder holds no file of that name, because
                        ' DeleteCsvFileData returns False for a missing file.
                        Call MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(413) & sDir & "\" & sFld & "\" & sFil))    ' データファイル削除エラー
                        GoTo JUMP_EXIT
                    End If
                End If
            Next
        End If

        DeleteMitouroku = True

        ' 処理メッセージの表示
        Call MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(414)))    ' 選択された未登録データの削除が完了しました

        ' 終了処理
JUMP_EXIT:
        Me.Cursor = Cursors.Default
        Return DeleteMitouroku
    End Function

    ' データファイル削除
    Private Function DeleteCsvFileData(ByVal sRootPath As String, ByVal sDir As String, ByVal sName As String, ByRef sErrMsg As String) As Boolean
        ' Deletes root\dir\name and, when that leaves no eight-character .CSV file in the folder,
        ' deletes the folder too, so an emptied date folder disappears from later listings.
        ' Returns False with sErrMsg untouched when the file is not there, and False with a
        ' message when a deletion or the file count fails.
        Dim clsFl As New clsFileIO
        Dim sFile As String
        Dim sFiles() As String = {}
        Dim sCsvDir As String

        ' 初期化
        DeleteCsvFileData = False

        ' データファイル
        sFile = sRootPath & "\" & sDir & "\" & sName
        If clsFl.pfCheckFile(sFile) Then
            If clsFl.pfDeleteFile(sFile) Then   ' データファイル削除
                ' データファイルをすべて削除した時（データフォルダーのファイル数が０）、データフォルダーを削除
                sCsvDir = sRootPath & "\" & sDir
                If clsFl.pfGetFiles(sCsvDir, "????????.CSV", sFiles) Then    ' CSVファイルの数を得る
                    ' Only files matching ????????.CSV are counted, so a folder that still holds
                    ' other files is still passed to pfDeleteDir.
                    If sFiles.Length < 1 Then
                        If Not clsFl.pfDeleteDir(sCsvDir) Then
                            sErrMsg = CStr(clsLanguage.LanguageItemList(415) & sCsvDir)    ' CSVフォルダー削除エラー
                            GoTo JUMP_EXIT
                        End If
                    End If
                Else
                    sErrMsg = CStr(clsLanguage.LanguageItemList(416) & sCsvDir)     ' CSVフォルダー取得エラー
                    GoTo JUMP_EXIT
                End If
                DeleteCsvFileData = True
            Else
                sErrMsg = CStr(clsLanguage.LanguageItemList(417) & sFile)      '　データファイル削除エラー
            End If
        End If

JUMP_EXIT:
        Return DeleteCsvFileData
    End Function
#End Region

#Region "閉じる"
    ''' <summary>
    ''' One handler serves the close buttons on all three tabs.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, btnBackupClose.Click, btnRestoreClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

#Region "データバックアップ　フォルダ選択"
    ''' <summary>
    ''' The folder already shown is passed as the starting point, so a second browse opens where the
    ''' first one ended. A False return keeps the old label.
    ''' </summary>
    Private Sub btnBackupShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupShow.Click
        Dim clsDia As New clsDialog
        Dim sSelPath As String = ""
        Dim sFromPath As String = ""
        If Not Me.lblBackupDir.Text.Trim = "" Then sSelPath = Me.lblBackupDir.Text

        If clsDia.dlgFolderBrowser(CStr(clsLanguage.LanguageItemList(418)), sSelPath, sFromPath, True) Then
            Me.lblBackupDir.Text = sFromPath
        End If

        ' 終了処理
        clsDia = Nothing
    End Sub
#End Region

#Region "データバックアップ　バックアップ開始"
    ''' <summary>
    ''' Copies CSV, UNKNOWN and DATA from the folder above the executable into destination\name, in
    ''' that order, and stops at the first failed copy; copies already made are left in place. The
    ''' start button stays disabled during the run and is re-enabled at JUMP_EXIT on every path.
    ''' </summary>
    Private Sub btnBackupStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupStart.Click
        Dim clsFl As New clsFileIO
        Dim sSlPth As String = ""
        Dim sToPth As String = "" '作成先パス
        Dim sFilPth As String = ""    'ファイルパス
        Call MsgOut(lblBackupMsg, "INFO", "")

        btnBackupStart.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        '保存先パスとファイル名よりバックアップのルートパスを作る。
        sToPth = lblBackupDir.Text.Trim
        If sToPth.Trim = "" Then
            Call MsgOut(lblBackupMsg, "ERR", CStr(clsLanguage.LanguageItemList(424)))    ' バックアップ格納先を指定してください。
            GoTo JUMP_EXIT
        Else
            'ファイルパス生成
            sFilPth = sToPth & "\" & txtBackupFile.Text
            ' The path is built before the name is checked, but an empty name is rejected before
            ' the path is used.
            If txtBackupFile.Text.Trim = "" Then
                Call MsgOut(lblBackupMsg, "ERR", CStr(clsLanguage.LanguageItemList(420)))    ' バックアップファイル名を指定してください。
                GoTo JUMP_EXIT
            End If
            ' The backup is a folder, so an existing folder with that name blocks the run instead
            ' of being merged into.
            If clsFl.pfCheckDir(sFilPth) Then   ' ファイル名が存在する場合エラー
                Call MsgOut(lblBackupMsg, "ERR", CStr(clsLanguage.LanguageItemList(419)))    ' 指定したファイルは既に存在します。上書きする場合は、指定したファイルを削除してください
                GoTo JUMP_EXIT
            End If
        End If

        Dim CurrentPath As String = Application.StartupPath & "\..\"   ' カレントフォルダー
        Dim sFromDir As String

        ' CSVフォルダーのバックアップ
        sFromDir = CurrentPath & "CSV\"
        ' CSV and DATA are given with a trailing separator and UNKNOWN without one; restore uses
        ' the same forms for the same folders.
        If Not clsFl.pfCopyDir(sFromDir, sToPth & "\" & txtBackupFile.Text & "\CSV\") Then
            Call MsgOut(lblBackupMsg, "ERR", CStr(clsLanguage.LanguageItemList(421)))
            GoTo JUMP_EXIT
        End If

        ' UNKNOWNフォルダーのバックアップ
        sFromDir = CurrentPath & "UNKNOWN"
        If Not clsFl.pfCopyDir(sFromDir, sToPth & "\" & txtBackupFile.Text & "\UNKNOWN") Then
            Call MsgOut(lblBackupMsg, "ERR", CStr(clsLanguage.LanguageItemList(422)))    ' アクセスエラー
            GoTo JUMP_EXIT
        End If

        ' DATAフォルダーのバックアップ
        sFromDir = CurrentPath & "DATA\"
        If Not clsFl.pfCopyDir(sFromDir, sToPth & "\" & txtBackupFile.Text & "\DATA\") Then
            Call MsgOut(lblBackupMsg, "ERR", CStr(clsLanguage.LanguageItemList(423)))    ' アクセスエラー
            GoTo JUMP_EXIT
        End If

        Call MsgOut(lblBackupMsg, "INFO", CStr(clsLanguage.LanguageItemList(425)))  '「バックアップ処理を完了しました。」

JUMP_EXIT:
        ' 終了処理
        clsFl = Nothing

        Me.btnBackupStart.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub
#End Region

#Region "データ復元　フォルダ選択"
    Private Sub btnRestoreShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreShow.Click
        Dim clsDia As New clsDialog
        Dim sFromPath As String = ""

        If clsDia.dlgFolderBrowser(CStr(clsLanguage.LanguageItemList(426)), "", sFromPath, True) Then
            Me.lblRestoreFile.Text = sFromPath
        End If

        ' 終了処理
        clsDia = Nothing
    End Sub
#End Region

#Region "データ復元　復元開始"
    ''' <summary>
    ''' Either restores from a chosen backup or reinitialises. For a restore, the user confirms, the
    ''' live folders are moved under BACKUP using BackupDefault names, the backup is copied in, and
    ''' frmMain.fReadData reloads the data; failures go to the rollback labels. For initialisation,
    ''' the live folders are deleted and recreated empty without keeping any copy, and the data is
    ''' then reloaded.
    ''' </summary>
    Private Sub btnRestoreStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreStart.Click
        Dim clsFl As New clsFileIO    'データ保守クラス
        Dim sData As String = ""
        Dim srcDir As String        'コピー元
        Dim sCurPth As String       'カレントフォルダー
        Dim sSrcPth As String = ""  'データパス
        Dim sDstPth As String = ""  'データパス

        Call MsgOut(lblRestoreMsg, "INFO", "")  'メッセージ表示領域クリア

        btnRestoreStart.Enabled = False

        sCurPth = Application.StartupPath & "\..\"
        'リストア選択時の設定
        If rdoRestore.Checked Then
            '△△△△△△リストア時チェック△△△△△△
            srcDir = lblRestoreFile.Text  'リストアパス
            ' A path shorter than nine characters is refused as well as an empty one.
            If lblRestoreFile.Text.Trim = "" Or lblRestoreFile.Text.Length < 9 Then
                Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(427)))    ' バックアップ格納先を指定してください。
                GoTo JUMP_EXIT
            Else
                ' The three source folders are checked only while chkCopyCSV is off; with it on,
                ' the copy steps below run without this check.
                If chkCopyCSV.Checked = False Then    'CSV復元選択
                    'CSVパス作成
                    sDstPth = sCurPth & "CSV\"    ' CSVフォルダー
                    sSrcPth = lblRestoreFile.Text.Trim & "\CSV\"
                    'リストアファイルパス
                    If Not clsFl.pfCheckDir(sSrcPth) Then
                        Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(428)))   'CSVパス作成エラー
                        GoTo JUMP_EXIT
                    End If

                    '未登録データのパス作成
                    sDstPth = sCurPth & "UNKNOWN"    'カレントフォルダー内の未登録フォルダー名
                    sSrcPth = lblRestoreFile.Text.Trim & "\UNKNOWN"
                    If Not clsFl.pfCheckDir(sSrcPth) Then
                        Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(429)))
                        GoTo JUMP_EXIT
                    End If

                    'DATAのパス作成
                    sDstPth = sCurPth & "DATA\" '顧客情報データ格納フォルダーパス
                    sSrcPth = lblRestoreFile.Text.Trim & "\DATA\"
                    If Not clsFl.pfCheckDir(sSrcPth) Then
                        Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(430)))    ' データバックアップフォルダーDATAは存在しません。
                        GoTo JUMP_EXIT
                    End If
                End If
            End If
        Else
            srcDir = sCurPth & "INITDB\TRACE_PC_INIT.bak"   'コピー元を初期設定場所に設定
        End If

        ' Nothing on disk changes before this confirmation; answering No goes straight to
        ' JUMP_EXIT.
        If MessageBox.Show(CStr(clsLanguage.LanguageItemList(432) & vbCr & vbCr & clsLanguage.LanguageItemList(433)), CStr(clsLanguage.LanguageItemList(431)), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            'フォルダーのバックアップ
            If rdoRestore.Checked Then   '復元選択のみバックアップ実施
                ' バックアップ先のフォルダーの作成または削除
                Dim sBackupPth As String = sCurPth & "BACKUP"
                ' A BACKUP folder left from an earlier run is deleted first, so only one set of
                ' saved folders exists and the moves below do not run into existing targets.
                If clsFl.pfCheckDir(sBackupPth) Then
                    If Not clsFl.pfDeleteDir(sBackupPth) Then
                        Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(434)))
                        GoTo JUMP_EXIT
                    End If
                End If
                If Not clsFl.pfMakeDir(sBackupPth) Then    ' バックアップフォルダー生成
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(435)))
                    GoTo JUMP_EXIT
                End If

                'CSVフォルダーのバックアップ
                sDstPth = sCurPth & "CSV\"    ' CSVフォルダー
                ' A missing live folder is created before it is moved, so pfMoveDir always has a
                ' source and the rollback has something to move back.
                If Not clsFl.pfCheckDir(sDstPth) Then
                    If Not clsFl.pfMakeDir(sDstPth) Then
                        Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(436)))    ' CSVフォルダー作成エラー
                        GoTo JUMP_EXIT
                    End If
                End If
                ' A failed move goes to JUMP_EXIT_ALT, which tries to move all the saved folders
                ' back.
                If Not clsFl.pfMoveDir(sCurPth & "CSV\", sCurPth & "BACKUP\" & BackupDefault & "_CSV\") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(437)))    ' CSVフォルダーバックアップエラー
                    GoTo JUMP_EXIT_ALT
                End If

                ' 未登録データのバックアップ
                sDstPth = sCurPth & "UNKNOWN"    ' 未登録データフォルダー
                If Not clsFl.pfCheckDir(sDstPth) Then
                    If Not clsFl.pfMakeDir(sDstPth) Then
                        Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(438)))   '未登録データフォルダー作成エラー
                        GoTo JUMP_EXIT
                    End If
                End If
                If Not clsFl.pfMoveDir(sCurPth & "UNKNOWN", sCurPth & "BACKUP\" & BackupDefault & "_UNKNOWN") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(439)))   ' 未登録データフォルダーバックアップエラー
                    GoTo JUMP_EXIT_ALT
                End If

                ' DATAフォルダーのバックアップ
                sDstPth = sCurPth & "DATA\"     ' DATAフォルダー
                If Not clsFl.pfCheckDir(sDstPth) Then
                    If Not clsFl.pfMakeDir(sDstPth) Then
                        Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(440)))    ' DATAフォルダー作成エラー
                        GoTo JUMP_EXIT
                    End If
                End If
                If Not clsFl.pfMoveDir(sCurPth & "DATA\", sCurPth & "BACKUP\" & BackupDefault & "_DATA\") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(441)))  ' DATAフォルダーバックアップエラー
                    GoTo JUMP_EXIT_ALT
                End If
            End If

            ' With rdoInitDB chosen, the Else branch deletes and recreates each folder in turn. A
            ' failure there ends at JUMP_EXIT without any rollback, because nothing was moved to
            ' BACKUP in this mode.
            If rdoRestore.Checked Then   '復元選択時のみ復元実施
                ' バックアップからの復元を行う場合、CSVフォルダーのコピー
                sDstPth = sCurPth & "CSV\"
                sSrcPth = lblRestoreFile.Text.Trim & "\CSV\"
                ' A failed copy goes to JUMP_EXIT_COPY, which removes the partly restored live
                ' folders and then falls through into JUMP_EXIT_ALT to move the saved folders
                ' back.
                If Not clsFl.pfCopyDir(sSrcPth, sDstPth) Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(442)))   'バックアップファイルの復元　エラー　CSVフォルダー
                    GoTo JUMP_EXIT_COPY
                End If

                ' 未登録データのコピー
                sDstPth = sCurPth & "UNKNOWN"
                sSrcPth = lblRestoreFile.Text.Trim & "\UNKNOWN"
                If Not clsFl.pfCopyDir(sSrcPth, sDstPth) Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(443)))       'バックアップファイルの復元　エラー　Unknown
                    GoTo JUMP_EXIT_COPY
                End If

                ' DATAフォルダーのコピー
                sDstPth = sCurPth & "DATA\"
                sSrcPth = lblRestoreFile.Text.Trim & "\DATA\"
                If Not clsFl.pfCopyDir(sSrcPth, sDstPth) Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(444)))
                    GoTo JUMP_EXIT_COPY
                End If
            Else
                '初期化が選択された時のフォルダー再作成
                If Not clsFl.pfDeleteDir(sCurPth & "CSV\") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(445)))     'CSVフォルダー削除エラー
                    GoTo JUMP_EXIT
                End If
                If Not clsFl.pfMakeDir(sCurPth & "CSV\") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(446)))   'CSVフォルダー生成　エラー
                    GoTo JUMP_EXIT
                End If
                If Not clsFl.pfDeleteDir(sCurPth & "UNKNOWN") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(447)))   '未登録　フォルダー　削除エラー
                    GoTo JUMP_EXIT
                End If
                If Not clsFl.pfMakeDir(sCurPth & "UNKNOWN") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(448)))   '未登録　フォルダー　生成エラー
                    GoTo JUMP_EXIT
                End If
                If Not clsFl.pfDeleteDir(sCurPth & "DATA\") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(449)))   'DATAフォルダー　削除エラー
                    GoTo JUMP_EXIT
                End If
                If Not clsFl.pfMakeDir(sCurPth & "DATA\") Then
                    Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(450)))   'DATAフォルダー生成エラー
                    GoTo JUMP_EXIT
                End If
            End If

            ' データの再読込
            If Not frmMain.fReadData(sData) Then
                ' fReadData returns its own message text in sData, and that text is shown as it
                ' is.
                Call MsgOut(lblRestoreMsg, "ERR", sData)
                GoTo JUMP_EXIT
            End If
            Call MsgOut(lblRestoreMsg, "INFO", CStr(clsLanguage.LanguageItemList(451)))
            ' The success path jumps over both rollback blocks.
            GoTo JUMP_EXIT

' Reached only from a failed copy from the backup: what was copied so far is deleted, so that
' the saved folders can move back into place.
JUMP_EXIT_COPY:
            ' pfCheckDir guards each deletion, so a folder the copy never created is skipped.
            For Each sDir As String In New String() {"CSV\", "UNKNOWN", "DATA\"}
                If clsFl.pfCheckDir(sCurPth & sDir) Then clsFl.pfDeleteDir(sCurPth & sDir)
            Next

' Reached from a failed move or copy. All three moves back are tried no matter which one failed.
' MsgOut replaces the label text, so only the last error stays visible.
JUMP_EXIT_ALT:
            ' バックアップしたフォルダーを元に戻す
            If Not clsFl.pfMoveDir(sCurPth & "BACKUP\" & BackupDefault & "_CSV\", sCurPth & "CSV\") Then
                Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(437)))
            End If

            If Not clsFl.pfMoveDir(sCurPth & "BACKUP\" & BackupDefault & "_UNKNOWN", sCurPth & "UNKNOWN") Then
                Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(439)))
            End If

            If Not clsFl.pfMoveDir(sCurPth & "BACKUP\" & BackupDefault & "_DATA\", sCurPth & "DATA\") Then
                Call MsgOut(lblRestoreMsg, "ERR", CStr(clsLanguage.LanguageItemList(441)))
            End If
        End If

' Every path, including the early validation exits, ends here and re-enables the start button.
JUMP_EXIT:
        ' 終了処理
        clsFl = Nothing
        Me.btnRestoreStart.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub
#End Region

#Region "メッセージ出力"
    '**************************************************
    'メッセージ出力処理
    'メッセージ表示を出力する
    '引数(IN))   　sMode：エラークラス
    '引数(IN))      sMsg：出力メッセージ
    '戻り値      　なし
    '**************************************************
    Private Sub MsgOut(ByVal objMsg As System.Windows.Forms.Label, ByVal sMode As String, ByVal sMsg As String)
        '表示色設定
        Select Case sMode
            ' ERR shows red, INFO shows blue and any other mode shows black. The text replaces the
            ' label's content, so an empty message clears it.
            Case "ERR"
                objMsg.ForeColor = Color.Red
            Case "INFO"
                objMsg.ForeColor = Color.Blue
            Case Else
                objMsg.ForeColor = Color.Black
        End Select
        'メッセージ表示
        objMsg.Text = sMsg
    End Sub
#End Region

End Class

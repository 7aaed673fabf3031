' Lists measurement CSV files found under a LIST folder on a chosen drive, copies the ticked ones
' into local CSV and UNKNOWN stores beside the application folder, and then mirrors an STC file
' from the drive root. Control runs in this order: btnDriveSel sets txtInputPas, btnDisp fills
' GridIchiran including hidden folder and file-name columns, and btnInputCSV reads those hidden
' columns back to build the copy paths. Each per-row copy ORs a flag from ENUM_DATA_COPY_TYPE into
' iInputResult, and the final message is chosen from the combined value. MsgOut colours and sets
' the status label for each step.
Imports System.IO
Imports System.Drawing
Imports System.Windows
Public Class frmInputCSV
    Dim row As New DataGridViewRow()

    ''' <summary>
    ''' Values are distinct bits (1, 2, 4), so the results of many rows can be ORed into
    ''' iInputResult and still be told apart; 3, 5, 6 and 7 are the mixed cases tested in
    ''' btnInputCSV_Click.
    ''' </summary>
    Private Enum ENUM_DATA_COPY_TYPE
        CopyData = 1                     'データコピー実行　　　　　　　　　　　　　　　　　　　旧）１０１０
        NoCopyDataKnow = 2               '既にデータコピー済み（測定データ登録済み（測定値あり）　旧）１０１１
        NoCopyDataUnknown = 4            '既にデータコピー済み（未処理）　                        旧）１０１２
    End Enum

    ''' <summary>
    ''' Accumulated OR of ENUM_DATA_COPY_TYPE flags for one import run; it is reset to 0 at the
    ''' start of btnInputCSV_Click and set only by SaveCsvData and SaveCsvDataUnknown.
    ''' </summary>
    Private iInputResult As Integer

    ''' <summary>
    ''' Fills every caption from clsLanguage.LanguageItemList entries 16 to 33 and fixes grid
    ''' behaviour; the column indexes used here must match the ones btnDisp_Click writes and
    ''' btnInputCSV_Click reads.
    ''' </summary>
    Private Sub frmInputCSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objGrid As DataGridViewColumn

        'ラベル初期化
        Me.Text = CStr(clsLanguage.LanguageItemList(16))
        Label1.Text = CStr(clsLanguage.LanguageItemList(17))
        Label2.Text = CStr(clsLanguage.LanguageItemList(18))
        GridIchiran.Columns(0).HeaderText = CStr(clsLanguage.LanguageItemList(19))
        GridIchiran.Columns(1).HeaderText = CStr(clsLanguage.LanguageItemList(20))
        GridIchiran.Columns(2).HeaderText = CStr(clsLanguage.LanguageItemList(21))
        GridIchiran.Columns(3).HeaderText = CStr(clsLanguage.LanguageItemList(22))
        GridIchiran.Columns(4).HeaderText = CStr(clsLanguage.LanguageItemList(23))
        GridIchiran.Columns(5).HeaderText = CStr(clsLanguage.LanguageItemList(24))
        GridIchiran.Columns(6).HeaderText = CStr(clsLanguage.LanguageItemList(25))
        GridIchiran.Columns(7).HeaderText = CStr(clsLanguage.LanguageItemList(26))
        btnDriveSel.Text = CStr(clsLanguage.LanguageItemList(27))
        btnDisp.Text = CStr(clsLanguage.LanguageItemList(28))
        btnAllSelect.Text = CStr(clsLanguage.LanguageItemList(29))
        btnAllKaijyo.Text = CStr(clsLanguage.LanguageItemList(30))
        btnInputCSV.Text = CStr(clsLanguage.LanguageItemList(31))
        btnClose.Text = CStr(clsLanguage.LanguageItemList(32))

        'テキトリ初期化
        txtInputPas.Text = ""

        '背景白
        txtInputPas.BackColor = Color.White

        'テキスト使用不可
        txtInputPas.Enabled = False

        'サイズ変更できない
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        'グリッドソート不可
        With GridIchiran
            For Each objGrid In .Columns
                objGrid.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            'ヘッダー中央寄せ
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            '行追加なし
            .AllowUserToAddRows = False

            '行ヘッダー非表示
            .RowHeadersVisible = False

            '単一選択
            .MultiSelect = False


            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            '幅の変更なし
            .AllowUserToResizeColumns = False

            '高さの変更なし
            .AllowUserToResizeRows = False

            '読み取り専用
            .Columns(0).ReadOnly = True
            ' Column 1 is the only editable cell: it is the checkbox that btnInputCSV_Click tests
            ' to decide which rows to import.
            .Columns(1).ReadOnly = False
            .Columns(2).ReadOnly = True
            ' Columns 2 and 3 are hidden but hold the raw date folder name and the 12-character
            ' file name that btnInputCSV_Click uses to build paths, so they must stay populated
            ' even though the user never sees them.
            .Columns(2).Visible = False
            .Columns(3).ReadOnly = True
            .Columns(3).Visible = False

            .Columns(4).ReadOnly = True
            .Columns(5).ReadOnly = True
            .Columns(6).ReadOnly = True
            .Columns(7).ReadOnly = True
        End With
        MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(33))) '記録メディアにある測定データをリスト表示し、測定データの取込を実行してください
    End Sub

    Private Sub frmInputCSV_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so the size is reset to 531 by 473 each time the form regains
        ' focus, not only once.
        Me.Height = 531
        Me.Width = 473
    End Sub

    Private Sub btnDriveSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDriveSel.Click
        'ドライブ選択

        Dim objFIO As New clsFileIO()
        Dim objDrive As dlgDrive
        Dim sDrive As String = ""

        objDrive = New dlgDrive()

        MsgOut(lblMsg, "INFO", "")
        objDrive.ShowDialog()
        ' Read before the result check, so sDrive is taken even when the dialog is cancelled; it
        ' is only used on OK.
        sDrive = objDrive.pSetDrive

        If objDrive.DialogResult = Windows.Forms.DialogResult.OK Then
            If sDrive.Trim <> "" Then
                ' Appending LIST\ makes the input path end with a separator; btnDisp_Click relies
                ' on this when it strips the path prefix and appends folder names.
                txtInputPas.Text = sDrive & "LIST\"
            Else
                MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(34))) 'ドライブを選択してください
                GoTo EndOfSub
            End If
        End If

        ' Also reached after a cancelled dialog, in which case the previous txtInputPas value,
        ' empty on first use, is checked.
        If objFIO.pfCheckDir(txtInputPas.Text) = False Then
            MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(35))) 'ＳＤカードの所在を確認してください
        End If

EndOfSub:
        objDrive.Dispose()
        objDrive = Nothing
        objFIO = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the drive: date folders under the LIST path come newest first, and
    ''' within each folder there is one row for each 12-character CSV file.
    ''' </summary>
    Private Sub btnDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click

        Dim row As DataGridViewRow
        Dim objFIO As New clsFileIO()
        Dim objDefine As New clsDefine()
        Dim nDataKbinx As Integer
        Dim i As Integer

        Dim j As Integer

        Dim sDir() As String = {""}
        Dim sDatePath As String
        Dim sKind As String
        Dim sFile() As String = {""}
        Dim sFileAll() As String = {""}
        Dim iCnt As Integer

        Dim nFileSu As Integer

        MsgOut(lblMsg, "INFO", "")

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        'サイズ変更できない
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        'パスあるか
        If txtInputPas.Text.Trim = "" Then
            Me.Cursor = Windows.Forms.Cursors.Default
            MessageBox.Show(CStr(clsLanguage.LanguageItemList(36))) '一覧の表示をする前にドライブ選択をしてください
            Return
        End If

        '内容クリア
        GridIchiran.Rows.Clear()

        If objFIO.pfGetDirs(txtInputPas.Text, "????????", sDir) Then
            'YYYYMMDDでソート
            For i = 0 To sDir.Length - 1
                ' Keeps only the 8-character folder name that follows the input path; this assumes
                ' pfGetDirs returns full paths beginning with txtInputPas.Text.
                sDir(i) = sDir(i).Substring(txtInputPas.Text.Length, 8)
            Next
            Array.Sort(sDir)
            ' Sort then Reverse gives descending order, so with YYYYMMDD names the latest date
            ' folder is listed first.
            Array.Reverse(sDir)

            iCnt = 0
            For j = 0 To sDir.Length - 1
                '日付毎のフォルダ
                sDatePath = txtInputPas.Text & sDir(j) & "\"
                If objFIO.pfGetFiles(sDatePath, "????????.CSV", sFileAll) = True Then
                    nFileSu = 0
                    ' Keeps only entries whose full path is exactly the date path plus 12
                    ' characters, that is, names shaped like ????????.CSV directly in this folder;
                    ' longer names matched by the wildcard are skipped.
                    For i = 0 To sFileAll.Length - 1
                        '※日付毎のフォルダの中にサブフォルダは含まない
                        '測定データファイル(????????.CSV）
                        If sFileAll(i).Length = sDatePath.Length + 12 Then
                            'ただし、"____________.CSV" 12桁のものは拡張子中の標準キーボードにない字面の漢字のファイル名はPCにインストールされているエンコードで出力されるため、無視する
                            ReDim Preserve sFile(nFileSu)
                            ' sFile is grown with ReDim Preserve and not cleared between folders,
                            ' but only the first nFileSu entries, rewritten for this folder, are
                            ' read below.
                            sFile(nFileSu) = sFileAll(i)
                            nFileSu += 1
                        End If
                    Next

                    For i = 0 To nFileSu - 1
                        ' Strips the folder path so that sFile holds the bare 12-character name
                        ' stored in hidden column 3.
                        sFile(i) = sFile(i).Substring(sDatePath.Length, 12)
                    Next

                    For i = 0 To nFileSu - 1
                        row = New DataGridViewRow()
                        row.CreateCells(GridIchiran)
                        With row
                            ' iCnt keeps counting across folders, so column 0 numbers the rows
                            ' 1..n over the whole list; it also tells the end of the method
                            ' whether any row was added.
                            iCnt += 1
                            .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Cells(0).Value = iCnt
                            .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .Cells(1).Value = False
                            .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Cells(2).Value = sDir(j)
                            .Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Cells(3).Value = sFile(i)
                            .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .Cells(4).Value = clsLanguage.DirDateToDispString(sDir(j))

                            .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                            ' Fields are cut from fixed positions of the 12-character name. For
                            ' 0915AB03.CSV, column 5 shows 09:15, sKind is AB (length 12 minus 8
                            ' gives index 4), and column 7 shows 03.
                            .Cells(5).Value = sFile(i).Substring(0, 2) & ":" & sFile(i).Substring(2, 2)
                            sKind = sFile(i).Substring(sFile(i).Length - 8, 2)
                            .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                            ' sKind is looked up in clsDefine.P_CsvKind, and its index selects the
                            ' display name from clsLanguage.P_CsvKindName, so both arrays must
                            ' share the same order; an unknown kind leaves the cell empty.
                            nDataKbinx = Array.IndexOf(objDefine.P_CsvKind, sKind)

                            If nDataKbinx >= 0 Then
                                .Cells(6).Value = clsLanguage.P_CsvKindName(nDataKbinx)
                            Else
                                .Cells(6).Value = ""
                            End If
                            .Cells(7).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .Cells(7).Value = sFile(i).Substring(6, 2)
                        End With
                        GridIchiran.Rows.Add(row)
                    Next
                End If
            Next

            ' Scrolls back to the top only when rows exist, because setting this index on an empty
            ' grid throws.
            If iCnt > 0 Then GridIchiran.FirstDisplayedScrollingRowIndex = 0
            GridIchiran.Visible = True

        End If

        ' Shown even when pfGetDirs fails, in which case the grid is simply left empty.
        MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(37))) '表示が完了しました
EndOfSub:

        objFIO = Nothing
        objDefine = Nothing
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click
        Dim i As Integer

        For i = 0 To GridIchiran.RowCount - 1
            ' Only the checkbox column changes; row selection is not touched.
            GridIchiran(1, i).Value = True
        Next
    End Sub

    Private Sub btnAllKaijyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllKaijyo.Click
        Dim i As Integer

        For i = 0 To GridIchiran.RowCount - 1
            GridIchiran(1, i).Value = False
        Next
    End Sub

    ''' <summary>
    ''' For each ticked row, the file is copied first into CSV\&lt;folder&gt;\ and then into
    ''' UNKNOWN\&lt;folder&gt;\, unless it is already registered; any failure shows the path and
    ''' stops at once, skipping the STC step.
    ''' </summary>
    Private Sub btnInputCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputCSV.Click
        'フォルダ内のCSVファイルを測定データ格納フォルダにコピーする

        Dim i As Integer
        Dim sInPath As String
        Dim sOutPath As String
        Dim sUnknownPath As String
        Dim sDirPath As String
        Dim sName As String

        MsgOut(lblMsg, "INFO", "")

        If txtInputPas.Text.Trim = "" Then
            MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(38))) '一覧の表示をする前にドライブ選択を行ってください
            Return
        End If

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        iInputResult = 0
        For i = 0 To GridIchiran.RowCount - 1
            If GridIchiran(1, i).Value = True Then

                sInPath = txtInputPas.Text & GridIchiran(2, i).Value & "\" 'sdカード内

                ' Paths are relative to the parent of Application.StartupPath, so the CSV, UNKNOWN
                ' and STC stores sit beside the executable's folder.
                sOutPath = Application.StartupPath & "\..\" & "CSV\" & GridIchiran(2, i).Value & "\" '測定データ保管場所

                sUnknownPath = Application.StartupPath & "\..\" & "UNKNOWN" & "\" & GridIchiran(2, i).Value & "\" '測定データ保管場所

                sDirPath = GridIchiran(2, i).Value
                sName = GridIchiran(3, i).Value  'ファイル名

                'コピーする
                If SaveCsvData(sInPath, sOutPath, sName) = False Then
                    MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(39) & sInPath & sName)) 'のコピーに失敗しました
                    GoTo EndOfSub
                End If

                'コピーする  未測定分類コードで測定データ未登録の時
                If SaveCsvDataUnknown(sInPath, sUnknownPath, sDirPath, sName) = False Then
                    MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(39) & sInPath & sName)) 'のコピーに失敗しました
                    GoTo EndOfSub
                End If

            End If

        Next

        'STCデータコピー

        sInPath = System.IO.Path.Combine(System.IO.Path.GetPathRoot(txtInputPas.Text), "STC")
        ' The STC source comes from the root of the chosen drive, not from LIST: for X:\LIST\,
        ' GetPathRoot gives X:\ and the source folder becomes X:\STC.
        sOutPath = Application.StartupPath & "\..\STC"
        sName = "STC_FILE.CSV"

        If SaveSTCData(sInPath, sOutPath, sName) = False Then
            MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(39) & sInPath & sName)) 'のコピーに失敗しました
        Else

            ' The import button is disabled once the STC step succeeds, whatever iInputResult
            ' holds.
            btnInputCSV.Enabled = False

            ' A value of 2 or 6 gives the already-registered error, 4 alone gives message 491, and
            ' 3, 5 or 7 give the partial message. For example, one registered row sets 2 and
            ' another row copied to both stores sets 1, giving 3. A run with no ticked rows leaves
            ' 0 and falls to Case Else.
            Select Case iInputResult

                Case ENUM_DATA_COPY_TYPE.CopyData
                    MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(489))) 'バックアップを行うSDカードの測定データのバックアップが完了しました
                Case ENUM_DATA_COPY_TYPE.NoCopyDataKnow, (ENUM_DATA_COPY_TYPE.NoCopyDataKnow + ENUM_DATA_COPY_TYPE.NoCopyDataUnknown)
                    MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(490))) 'データベースが登録済みのため、取込を行えません
                Case ENUM_DATA_COPY_TYPE.NoCopyDataUnknown
                    MsgOut(lblMsg, "ERR", CStr(clsLanguage.LanguageItemList(491))) 'SDカード内にCSVファイルがないため、取込を行えません
                Case (ENUM_DATA_COPY_TYPE.NoCopyDataKnow + ENUM_DATA_COPY_TYPE.CopyData), (ENUM_DATA_COPY_TYPE.NoCopyDataUnknown + ENUM_DATA_COPY_TYPE.CopyData), (ENUM_DATA_COPY_TYPE.NoCopyDataKnow + ENUM_DATA_COPY_TYPE.NoCopyDataUnknown + ENUM_DATA_COPY_TYPE.CopyData)
                    MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(492))) '一部のみ、分類（種別）が未設定であったため、一度、前画面へ戻り、分類を選択後、再度、取り込み操作をお願い致します
                Case Else
                    MsgOut(lblMsg, "INFO", CStr(clsLanguage.LanguageItemList(40))) 'CSVファイルのコピーが終了しました
            End Select

        End If

EndOfSub:
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub


    '   パラメータ名        型  入力/出力  内容
    '   sInPath             String   IN   测定数据的路径
    '   sOutPath            String   IN   保存测定测定的路径
    '   sName               String   IN   测定数据的文件名
    '   戻り値              bool     OUT  相当于成功或异常

    '機能  CSVファイルのコピー
    Private Function SaveCsvData(ByVal sInPath As String, ByVal sOutPath As String, ByVal sName As String) As Boolean
        ' Returns True when the file is copied or is already in the store; an existing file is
        ' left untouched and adds no flag. The result is False when pfMakeDir or pfCopyFile fails,
        ' and that makes the caller stop the whole import. The third copy argument is False here,
        ' as in SaveCsvDataUnknown, but True in SaveSTCData.
        Dim objFIO As New clsFileIO()
        SaveCsvData = False

        Dim sInFile As String = sInPath & sName
        Dim sOutFile As String = sOutPath & sName

        If objFIO.pfCheckFile(sOutFile) = False Then
            '測定データ保存フォルダにファイルがないとき
            If objFIO.pfCheckDir(sOutPath) = False Then
                'その時、日付フォルダになければフォルダを作成しコピーする
                If objFIO.pfMakeDir(sOutPath) Then
                    If objFIO.pfCopyFile(sInFile, sOutFile, False) = True Then
                        SaveCsvData = True
                        'データ処理
                        iInputResult = iInputResult Or ENUM_DATA_COPY_TYPE.CopyData
                    Else
                        Exit Function
                    End If
                End If
            Else
                If objFIO.pfCopyFile(sInFile, sOutFile, False) = True Then
                    SaveCsvData = True
                    'データ処理
                    iInputResult = iInputResult Or ENUM_DATA_COPY_TYPE.CopyData
                End If
            End If
        Else
            SaveCsvData = True
        End If
EndOfPF:
    End Function

    '   パラメータ名        型  入力/出力  内容
    '   sInPath             String   IN   sd卡中测定数据的路径
    '   sUnknownPath         String   IN   保存未测定数据的路径
    '   sDir                String   IN   测定数据的日期
    '   sName               String   IN   测定数据的文件名
    '   戻り値              bool     OUT  相当于成功或异常

    ' 機能  未測定分類コードのCSVファイルのコピー
    Private Function SaveCsvDataUnknown(ByVal sInPath As String, ByVal sUnknownPath As String, ByVal sDir As String, ByVal sName As String) As Boolean
        ' Order matters: the database check runs first, so a file that ChkTourokuSumi reports as
        ' registered sets NoCopyDataKnow and is never copied to UNKNOWN, even if it is absent
        ' there.
        Dim objDA As New clsDataAccess()
        Dim objFIO As New clsFileIO()
        SaveCsvDataUnknown = False

        Dim sInFile As String = sInPath & sName
        Dim sOutFile As String = sUnknownPath & sName

        If objDA.ChkTourokuSumi(sDir, sName, frmMain.sArrSokutei) = True Then
            SaveCsvDataUnknown = True
            'データ処理
            iInputResult = iInputResult Or ENUM_DATA_COPY_TYPE.NoCopyDataKnow
            objDA = Nothing
            GoTo EndOfPF
        End If

        If objFIO.pfCheckFile(sOutFile) = False Then
            '測定データ保存フォルダにファイルがないとき
            If objFIO.pfCheckDir(sUnknownPath) = False Then
                'その時、未測定フォルダに日付フォルダいないならば、フォルダを作成しコピーする
                If objFIO.pfMakeDir(sUnknownPath) = True Then
                    If objFIO.pfCopyFile(sInFile, sOutFile, False) = True Then
                        SaveCsvDataUnknown = True
                        'データ処理
                        iInputResult = iInputResult Or ENUM_DATA_COPY_TYPE.CopyData
                    Else
                        GoTo EndOfPF
                    End If
                End If
            Else
                If objFIO.pfCopyFile(sInFile, sOutFile, False) = True Then
                    SaveCsvDataUnknown = True
                    'データ処理
                    iInputResult = iInputResult Or ENUM_DATA_COPY_TYPE.CopyData
                End If
            End If
        Else
            ' An existing UNKNOWN copy still returns True but sets NoCopyDataUnknown instead of
            ' CopyData, which is the only way iInputResult gains the value 4.
            SaveCsvDataUnknown = True
            'データ処理
            iInputResult = iInputResult Or ENUM_DATA_COPY_TYPE.NoCopyDataUnknown
        End If
EndOfPF:
    End Function

    ' 機能  STCファイルのコピー
    Private Function SaveSTCData(ByVal sInPath As String, ByVal sOutPath As String, ByVal sName As String) As Boolean
        ' Keeps the stored STC in step with the card: a present source is copied with the third
        ' argument True, an absent source causes any stored copy to be deleted, and both cases
        ' count as success.
        Dim objFIO As New clsFileIO()
        SaveSTCData = False

        Dim sInFile As String = System.IO.Path.Combine(sInPath, sName)
        Dim sOutFile As String = System.IO.Path.Combine(sOutPath, sName)

        If objFIO.pfCheckFile(sInFile) = True Then
            '測定データ保存フォルダにファイルがないとき
            If objFIO.pfCheckDir(sOutPath) = False Then
                'その時、日付フォルダになければフォルダを作成しコピーする
                If objFIO.pfMakeDir(sOutPath) Then
                    If objFIO.pfCopyFile(sInFile, sOutFile, True) = True Then
                        SaveSTCData = True
                    Else
                        Exit Function
                    End If
                End If
            Else
                If objFIO.pfCopyFile(sInFile, sOutFile, True) = True Then
                    SaveSTCData = True
                End If
            End If
        Else
            If objFIO.pfCheckFile(sOutFile) = True Then
                ' The delete result is ignored, so the function still returns True even if removal
                ' fails.
                objFIO.pfDeleteFile(sOutFile)
            End If
            SaveSTCData = True

        End If

    End Function

    ''' <summary>
    ''' ERR shows red, INFO blue and any other mode black; each status update on the form goes
    ''' through here.
    ''' </summary>
    Private Sub MsgOut(ByVal objMsg As Label, ByVal sMode As String, ByVal sMsg As String)
        Select Case sMode
            Case "ERR"
                objMsg.ForeColor = Color.Red
            Case "INFO"
                objMsg.ForeColor = Color.Blue
            Case Else
                objMsg.ForeColor = Color.Black
        End Select
        objMsg.Text = sMsg
    End Sub
End Class

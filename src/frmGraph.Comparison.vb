' Handles picking a measurement in GridKihon and, optionally, a second one in GridHikaku, loading
' each one's CSV file and showing both in GridSyousai before redrawing the graph. Double-clicking
' GridKihon copies that row into tSelectKihon and clears any earlier GridHikaku choice. For P1/P2
' rows with chkHikaku checked, it also fills GridHikaku through DispHikakuIchiran. It then reads
' the file into csvKihon, fills detail row 0, sets the checkboxes through setGraphCheckKihon and
' calls btnGraphDisp_Click. Double-clicking GridHikaku fills tSelectHikaku, csvHikaku and detail
' row 1, so GridHikaku only has rows after a GridKihon double-click has filled it.
Imports System.Math
Partial Public Class frmGraph
    Inherits System.Windows.Forms.Form

#Region " 比較一覧選択 "

    ''' <summary>
    ''' Fills GridHikaku with one row per record that GetKeisokuKanriHikaku returns for tKihon,
    ''' using chkKokyaku and the frmMain arrays as extra inputs. Columns 4 to 9 hold raw values that
    ''' GridHikaku_CellDoubleClick reads back by column index, so their order must match that
    ''' handler. No records shows message 335, a failed fetch shows message 336 with the customer
    ''' code, and both leave the grid empty.
    ''' </summary>
    Private Sub DispHikakuIchiran(ByVal tKihon As clsDefine.SENTAKU)
        Dim dbAccess As New clsDataAccess
        Dim Defs As New clsDefine
        Dim DataRow As System.Windows.Forms.DataGridViewRow
        Dim nSyubetu As Integer = 0
        Dim nCnt As Integer = 0
        Dim sSyubetu As String = ""
        ' Starts with one element. The check after the fetch treats a first element whose sCode is
        ' Nothing as no data, so an unfilled array counts the same as an empty result.
        Dim tKeisoku(0) As clsDefine.KEISOKU    '計測
        Dim sKokyakuCode As String = ""
        Dim i As Integer
        'メッセージラベルクリア
        MsgOut(Me.lblMsg, "INFO", "")
        '''''''''''''''''''''''''''''''''
        ' オブジェクトをビジー状態にする
        ''''''''''''''''''''''''''''''''
        Me.Cursor = Cursors.WaitCursor
        ' Cleared before the fetch, so every exit path leaves either the new rows or an empty
        ' grid, never rows from an earlier base selection.
        GridHikaku.Rows.Clear()

        sKokyakuCode = Me.txtKokyakuCode.Text
        ''''''''''''''''''''''''''''''''
        ' 比較一覧データ読込
        ''''''''''''''''''''''''''''''''
        If dbAccess.GetKeisokuKanriHikaku(chkKokyaku, tKihon, tKeisoku, frmMain.sArrSokutei, frmMain.sArrKokyaku) = True Then
            ' A zero-length array and a first record without a code both count as "nothing found"
            ' and jump to the exit label, so the loop below never runs on empty data.
            If tKeisoku.Length = 0 Then '計測データ取得成功　０件
                MsgOut(Me.lblMsg, "INFO", clsLanguage.LanguageItemList(335))  '検索条件に一致するデータが見つかりませんでした。
                GoTo DispHikakuIchiran_exit
            Else
                If tKeisoku(0).sCode Is Nothing Then
                    MsgOut(Me.lblMsg, "INFO", clsLanguage.LanguageItemList(335))  '検索条件に一致するデータが見つかりませんでした。
                    GoTo DispHikakuIchiran_exit
                End If
            End If
        Else        '計測データ取得エラー
            MsgOut(Me.lblMsg, "ERR", clsLanguage.LanguageItemList(336) & sKokyakuCode)  '計測管理データ取得エラー　得意先コード：
            GoTo DispHikakuIchiran_exit
        End If
        '''''''''''''''''''''''''''''''''''
        ' 比較した一覧をグリッドへ表示
        '''''''''''''''''''''''''''''''''''
        nCnt = 0
        ' nCnt is the 1-based list number shown in column 0; it always equals i + 1.
        For i = 0 To tKeisoku.Length - 1
            '一覧表番号
            nCnt += 1
            DataRow = New System.Windows.Forms.DataGridViewRow()
            With DataRow

                .CreateCells(Me.GridHikaku)
                '一覧表番号
                .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .Cells(0).Value = nCnt
                '顧客名
                .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(1).Value = tKeisoku(i).sKanjiName
                '計測日
                .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' The shown date is the date text of sKeisokubi plus a time built from the first
                ' four characters of sFileName. For example, a name starting "1430" shows "14:30",
                ' so file names must have at least four characters.
                .Cells(2).Value = clsLanguage.DirDateToDispString(tKeisoku(i).sKeisokubi) & " " & tKeisoku(i).sFileName.Substring(0, 2) & ":" & tKeisoku(i).sFileName.Substring(2, 2)
                '種別
                sSyubetu = tKeisoku(i).sSyubetu
                ' The index into Defs.P_CsvKind is reused as an index into
                ' clsLanguage.P_CsvKindName, so both arrays must list kinds in the same order. An
                ' unknown kind gives -1 and an empty cell.
                nSyubetu = Array.IndexOf(Defs.P_CsvKind, sSyubetu)
                If nSyubetu >= 0 Then
                    .Cells(3).Value = clsLanguage.P_CsvKindName(nSyubetu)
                Else
                    .Cells(3).Value = ""
                End If
                'コード
                .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' Columns 4 to 9 carry the raw code, date folder, file name, kind, model and maker
                ' values that the double-click handler copies into tSelectHikaku.
                .Cells(4).Value = tKeisoku(i).sCode
                '計測日フォルダ名
                .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(5).Value = tKeisoku(i).sKeisokubi
                'ファイル名
                .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(6).Value = tKeisoku(i).sFileName
                '種別２
                .Cells(7).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(7).Value = tKeisoku(i).sSyubetu
                '型式
                .Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(8).Value = tKeisoku(i).sKatasiki
                'メーカー名称
                .Cells(9).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(9).Value = tKeisoku(i).sPanelMaker  'DBから取得したメーカー名称
            End With
            Me.GridHikaku.Rows.Add(DataRow)
        Next
        ' The grid is only scrolled to the top when it has rows; setting
        ' FirstDisplayedScrollingRowIndex to 0 on an empty DataGridView would throw.
        If nCnt > 0 Then
            Me.GridHikaku.FirstDisplayedScrollingRowIndex = 0
        End If
        Me.GridHikaku.Visible = True    '20-1-4
' Reached by every GoTo and by normal fall-through, so the wait cursor is always restored.
DispHikakuIchiran_exit:
        dbAccess = Nothing
        Defs = Nothing
        '''''''''''''''''''''''''''''''''''
        ' オブジェクトを元に戻す
        '''''''''''''''''''''''''''''''''''
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Uses the current cell's row rather than e.RowIndex and fills tSelectKihon from columns 1 and
    ''' 4 to 9, the same layout DispHikakuIchiran builds. If the CSV read fails it returns before
    ''' setGraphCheckKihon and the redraw, so the graph keeps the earlier base data.
    ''' </summary>
    Private Sub GridKihon_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridKihon.CellDoubleClick

        Dim nIdx As Integer
        Dim sFile As String
        '２１－８（機種対応拡張と商品名で表示）
        Dim sSyubetu As String

        MsgOut(Me.lblMsg, "INFO", "")
        nIdx = GridKihon.CurrentCell.RowIndex
        If nIdx >= 0 Then
            tSelectKihon.sKokyakuName = GridKihon.Item(1, nIdx).Value
            tSelectKihon.sKokyakuCode = GridKihon.Item(4, nIdx).Value
            tSelectKihon.sKeisokubi = GridKihon.Item(5, nIdx).Value
            tSelectKihon.sFileName = GridKihon.Item(6, nIdx).Value
            tSelectKihon.sSyubetu = GridKihon.Item(7, nIdx).Value
            tSelectKihon.sKatasiki = GridKihon.Item(8, nIdx).Value
            tSelectKihon.sPanelMaker = GridKihon.Item(9, nIdx).Value   '20-1-4新規追加
            '20-1-4 列数拡大に伴う初期表示列番号変更
            GridKihon.Rows.Item(nIdx).Selected = True
            ' The summary text joins columns 1, 2 and 3 (name, date/time and kind name) with ", ".
            txtKihonData.Text = GridKihon.Item(1, nIdx).Value & ", " & GridKihon.Item(2, nIdx).Value & ", " & GridKihon.Item(3, nIdx).Value  '顧客名， 計測日
        Else
            txtKihonData.Text = ""
        End If

        '比較一覧をクリア
        GridHikaku.Rows.Clear()
        txtHikakuData.Text = ""
        ' An empty tSelectHikaku.sSyubetu marks "no comparison loaded"; a new base choice always
        ' drops the old comparison, because the comparison list depends on the base row.
        tSelectHikaku.sSyubetu = ""

        '比較一覧を表示 if文が追加されているときに分けて
        If chkHikaku.Checked AndAlso (tSelectKihon.sSyubetu = "P1" Or tSelectKihon.sSyubetu = "P2") Then
            DispHikakuIchiran(tSelectKihon)
        End If

        ''''''''''''''''''
        ' 計測データを読み込む
        ''''''''''''''''''
        'Ａ変換
        csvKihon.sDtType = ""

        ' csvKihon is reset to one-element placeholders before reading, so no value from the
        ' earlier file survives in the headers or data before pfReadCsv runs.
        csvKihon.Header1 = {""}
        csvKihon.Header2 = {""}
        csvKihon.Header3 = {""}
        csvKihon.Header4 = {""}
        csvKihon.Header5 = {""}
        csvKihon.Header6 = {""}
        ReDim csvKihon.tData(0)
        ReDim csvKihon.tData(0).fData(0)
        csvKihon.tData(0).fData(0) = 0

        '指定種別のデータをCSV形式で開く
        sSyubetu = tSelectKihon.sSyubetu
        ' The file path is <startup folder>\..\CSV\<sKeisokubi>\<sFileName>, meaning one subfolder
        ' per measurement date in a CSV folder beside the program folder.
        sFile = Application.StartupPath & "\..\CSV\" & tSelectKihon.sKeisokubi & "\" & tSelectKihon.sFileName
        If clsFIO.pfReadCsv(sSyubetu, sFile, csvKihon) Then

            '２１－８
            '全長課題追加により復活
            '長さはA変換した後にコピー
            RenzokuDispControl(False)
            ' RenzokuDispControl(False) runs first, so kinds other than VA/VV/AA always leave the
            ' per-day controls off. For these three kinds, the days are reset to 0 and the data is
            ' split into pcsvKihonDay. Day 0 is copied into csvKihon, and the controls are turned
            ' on only if the split succeeds.
            If tSelectKihon.sSyubetu = "VA" Or tSelectKihon.sSyubetu = "VV" Or tSelectKihon.sSyubetu = "AA" Then
                pMAXDAY = 0
                pCURDAY = 0
                If BunkatuKihonData(csvKihon, pcsvKihonDay) = True Then
                    copyKihonData(pcsvKihonDay(pCURDAY), csvKihon)
                    RenzokuDispControl(True)
                Else
                    RenzokuDispControl(False)
                End If
            End If

            '画面詳細データを表示
            Call DispSyousaiData("KIHON", tSelectKihon, csvKihon)
        Else
            csvKihon.sDtType = ""  'データ取得を失敗した場合、前画面の表示が消えないよう、sDtType="",return　追加
            MsgOut(Me.lblMsg, "ERR", clsLanguage.LanguageItemList(337) & tSelectKihon.sKeisokubi & "/" & tSelectKihon.sFileName)  '計測データ読込エラー：計測日フォルダ/ファイル名>
            ' Returning here skips setGraphCheckKihon and btnGraphDisp_Click, unlike the
            ' comparison handler, which still redraws after a failed read.
            Exit Sub
        End If

        '基本一覧データの画面設定を表示
        Call setGraphCheckKihon()

        ' Redraws the graph with the double-click's sender and event args once the detail grid and
        ' checkboxes are set.
        btnGraphDisp_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Copies the selected comparison row into tSelectHikaku, reads its file into csvHikaku and
    ''' fills detail row 1. The graph is redrawn whether or not the read succeeds; after a failure
    ''' csvHikaku.sDtType is "".
    ''' </summary>
    Private Sub GridHikaku_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridHikaku.CellDoubleClick

        Dim nIdx As Integer
        Dim sFile As String
        '２１－８（機種対応拡張と商品名で表示）
        Dim sSyubetu As String

        nIdx = GridHikaku.CurrentCell.RowIndex
        If nIdx >= 0 Then
            tSelectHikaku.sKokyakuName = GridHikaku.Item(1, nIdx).Value
            tSelectHikaku.sKokyakuCode = GridHikaku.Item(4, nIdx).Value
            tSelectHikaku.sKeisokubi = GridHikaku.Item(5, nIdx).Value
            tSelectHikaku.sFileName = GridHikaku.Item(6, nIdx).Value
            tSelectHikaku.sSyubetu = GridHikaku.Item(7, nIdx).Value
            '２１－８（機種対応拡張と商品名で表示）
            tSelectHikaku.sKatasiki = GridHikaku.Item(8, nIdx).Value
            '20-1-4
            tSelectHikaku.sPanelMaker = GridHikaku.Item(9, nIdx).Value

            GridHikaku.Rows.Item(nIdx).Selected = True
            ' Summary text in the same "name, date/time, kind" format as txtKihonData.
            txtHikakuData.Text = GridHikaku.Item(1, nIdx).Value & ", " & GridHikaku.Item(2, nIdx).Value & ", " & GridHikaku.Item(3, nIdx).Value  '顧客名， 計測日
        Else
            txtHikakuData.Text = ""
        End If

        ''''''''''''''''''
        ' 計測データを読み込む
        ''''''''''''''''''
        'Ａ変換
        csvHikaku.sDtType = ""

        csvHikaku.Header1 = {""}
        csvHikaku.Header2 = {""}
        csvHikaku.Header3 = {""}
        csvHikaku.Header4 = {""}
        csvHikaku.Header5 = {""}
        csvHikaku.Header6 = {""}
        ReDim csvHikaku.tData(0)
        ReDim csvHikaku.tData(0).fData(0)
        csvHikaku.tData(0).fData(0) = 0

        '指定種別のデータをCSV形式で開く
        sSyubetu = tSelectHikaku.sSyubetu
        sFile = Application.StartupPath & "\..\CSV\" & tSelectHikaku.sKeisokubi & "\" & tSelectHikaku.sFileName
        If clsFIO.pfReadCsv(sSyubetu, sFile, csvHikaku) Then  'csvHikaku
            '20-1-4
            '画面詳細データを表示　グラフ表示ボタン（btnGraphDisp_Click）→グラフ描画（pfGraphDrow_Grid）の前に移動
            Call DispSyousaiData("HIKAKU", tSelectHikaku, csvHikaku)

        Else
            csvHikaku.sDtType = ""  'データ取得を失敗した場合、前画面の表示が消えないよう、sDtType="",return　追加
            MsgOut(Me.lblMsg, "ERR", clsLanguage.LanguageItemList(338) & tSelectHikaku.sKeisokubi & "/" & tSelectHikaku.sFileName)  '計測データ読込エラー：計測日フォルダ/ファイル名>
        End If

        ' Called on both success and failure, so the graph is always redrawn after a comparison
        ' double-click.
        btnGraphDisp_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Writes one selection into GridSyousai: "KIHON" uses row 0 and first blanks the whole grid,
    ''' which also removes any old comparison row. "HIKAKU" uses row 1 and blanks only that row. Any
    ''' other sMode writes row 0 with nothing cleared. Values come from SelData and from CsvData
    ''' header fields at fixed positions.
    ''' </summary>
    Private Sub DispSyousaiData(ByVal sMode As String, ByVal SelData As clsDefine.SENTAKU, ByVal CsvData As clsDefine.CsvData)

        Dim dbAccess As New clsDataAccess
        Dim nLine As Integer = 0
        Dim nSyubetu As Integer = 0
        Dim nCol As Integer
        Dim nRowCnt As Integer
        Dim sSyubetu As String = ""
        Dim sPanelMakerName As String = ""

        Select Case sMode

            Case "KIHON"
                nLine = 0
                For nRowCnt = 0 To GridSyousai.Rows.Count - 1
                    For nCol = 0 To GridSyousai.ColumnCount - 1
                        GridSyousai(nCol, nRowCnt).Value = ""
                    Next
                Next

            Case "HIKAKU"
                nLine = 1
                For nCol = 0 To GridSyousai.ColumnCount - 1
                    GridSyousai(nCol, nLine).Value = ""
                Next

        End Select

        GridSyousai(0, nLine).Value = SelData.sKokyakuName
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(1, nLine).Value = clsLanguage.DirDateToDispString(SelData.sKeisokubi) & " " & SelData.sFileName.Substring(0, 2) & ":" & SelData.sFileName.Substring(2, 2)

        '種別
        sSyubetu = SelData.sSyubetu
        ' Same kind-to-name lookup as the list grid, here through clsDef.P_CsvKind, with an empty
        ' cell for an unknown kind.
        nSyubetu = Array.IndexOf(clsDef.P_CsvKind, sSyubetu)
        If nSyubetu >= 0 Then
            GridSyousai(2, nLine).Value = clsLanguage.P_CsvKindName(nSyubetu)
        Else
            GridSyousai(2, nLine).Value = ""
        End If

        'CSVデータから機種名
        '20-1-4 列数拡大に伴う列番号移動
        'upd 2016-09-13 機種名を取得する場所を変更
        '２１－８（機種対応拡張と商品名で表示）
        GridSyousai(3, nLine).Value = CsvData.Header4(5)
        '２１－８
        'SELDATAからコード
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(4, nLine).Value = SelData.sFileName.Substring(6, 2)

        'CSVデータから台番号
        '20-1-4 列数拡大に伴う列番号移動
        Dim sTaiban As String = "**"
        ' sTaiban starts as "**". Header2(2) replaces it when that field does not start with "*",
        ' and Header2(1) is then appended under the same rule. For example, "12" and "3" give "12
        ' 3", "*" and "3" give "**3", and both starred give "**". Both fields must be non-empty
        ' for Substring(0, 1).
        If CsvData.Header2(2).Substring(0, 1) <> "*" Then
            sTaiban = CsvData.Header2(2) & " "
        End If
        If CsvData.Header2(1).Substring(0, 1) <> "*" Then
            sTaiban = sTaiban & CsvData.Header2(1)
        End If
        GridSyousai(5, nLine).Value = sTaiban

        'CSVデータから測定点ＩＤ
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(6, nLine).Value = CsvData.Header2(4)

        'CSVデータからレビュー
        Select Case SelData.sSyubetu
            ' The review goes to column 7 for AA/VV/VA and to column 8 for P1/P2. Other kinds
            ' leave both columns as cleared above.
            Case "AA", "VV", "VA"
                '20-1-4 列数拡大に伴う列番号移動
                GridSyousai(7, nLine).Value = CsvData.Header2(6)
            ' P1/P2 files put the review in column 8 instead of 7, because their detail row uses a
            ' different column layout.
            Case "P1", "P2"
                '列数が異なるため条件追加
                '20-1-4 列数拡大に伴う列番号移動
                GridSyousai(8, nLine).Value = CsvData.Header2(6)
        End Select

        'CSVデータから補正定数A
        '20-1-3
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(9, nLine).Value = CsvData.Header3(1)
        'CSVデータから補正定数V
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(10, nLine).Value = CsvData.Header3(3)

        'CSVデータから測定条件
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(11, nLine).Value = CsvData.Header3(5) & " " & CsvData.Header3(6) & " " & CsvData.Header3(7)
        'CSVデータから顧客名
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(12, nLine).Value = CsvData.Header4(1)
        'CSVデータから台番号
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(13, nLine).Value = CsvData.Header4(3)

        'CSVデータからメーカー名称
        'EXCELデータからパネルメーカー名称に表示を変更 20-1-4
        '20-1-4 列数拡大に伴う列番号移動
        sPanelMakerName = ""
        ' Column 14 keeps the "" from the clearing step when GetPanelMakerName returns False for
        ' SelData.sPanelMaker.
        If dbAccess.GetPanelMakerName(SelData.sPanelMaker, sPanelMakerName, frmMain.sArrMaker) Then
            GridSyousai(14, nLine).Value = sPanelMakerName
        End If

        'CSVデータから機種名
        '２１－８（機種対応拡張と商品名で表示）
        '20-1-4 列数拡大に伴う列番号移動
        GridSyousai(15, nLine).Value = SelData.sKatasiki

    End Sub

    'チェックボックスによる処理切替。
    Private Sub chkHikaku_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHikaku.CheckedChanged
        'ラベル表示クリア
        MsgOut(Me.lblMsg, "INFO", "")
        '選択された表示を消す
        txtHikakuData.Text = ""
        'CheckがTrueの場合、比較一覧表データを表示するfalseの場合非表示
        If chkHikaku.Checked Then
            ' Checking the box only empties and shows GridHikaku. The list is filled again on the
            ' next GridKihon double-click, and only for a P1/P2 base row.
            GridHikaku.Rows.Clear()
            GridHikaku.Visible = True
            MsgOut(Me.lblMsg, "INFO", clsLanguage.LanguageItemList(339))  '比較一覧で比較データを選択してください。
        Else
            ' Unchecking drops the comparison: the kind is cleared, detail row 1 is blanked, the
            ' list is hidden and chkKokyaku, an input to the comparison query, is reset.
            tSelectHikaku.sSyubetu = ""
            Call clearSyousaiData(GridSyousai, 1)
            GridHikaku.Visible = False
            chkKokyaku.Checked = False
        End If

    End Sub
    'クリア処理
    'Gridの2行目を消すため追加
    Private Sub clearSyousaiData(ByVal GridSyousai As System.Windows.Forms.DataGridView, ByVal nIdx As Integer)
        Dim nCol As Integer

        ' Clears row nIdx of the form's own GridSyousai through Me, whatever grid is passed in.
        For nCol = 0 To Me.GridSyousai.ColumnCount - 1
            Me.GridSyousai(nCol, nIdx).Value = ""
        Next
    End Sub
#End Region

#Region " 基本一覧データ　表示列チェック "
    ''' <summary>
    ''' Chooses the option panel for tSelectKihon.sSyubetu and places it at the graph control's
    ''' top-left corner. VA/VV/AA use grpString, P1/P2 use grpTokusei, and any other kind changes
    ''' nothing. Each station or quantity checkbox is first hidden and unchecked, then shown and
    ''' checked only when its csvKihon header field is non-empty.
    ''' </summary>
    Private Sub setGraphCheckKihon()
        Dim i As Integer = 0
        Dim sString As String = ""

        i = 0

        Select Case tSelectKihon.sSyubetu
            Case "VA", "VV", "AA"       '長さ
                'グラフコントロールの左上座標にパネル表示する
                grpString.Top = GraphControlTop
                grpString.Left = GraphControlLeft
                grpString.Visible = True

                'チェックボックス操作のため閉じる
                grpTokusei.Visible = False
                grpKihonData.Visible = False

                '計測種別
                sString = csvKihon.Header1(0)
                ' Joins Header1(0) and Header1(1) with "/", skipping empty parts. For example, "A"
                ' and "B" give "A/B", "" and "B" give "B", and "A" and "" give "A".
                If csvKihon.Header1(1) <> "" Then
                    If sString = "" Then
                        sString = csvKihon.Header1(1)
                    Else
                        sString = sString & "/" & csvKihon.Header1(1)
                    End If
                End If
                Me.lblKeisokuSyubetu.Text = sString

                'ヘッダ5,6 ST1～4(Header5( 1, 4, 7,10)) 電圧(Header6(1,2,3))
                'Beforeにデータが格納されているので、Afterも同じデータ
                'ST1～4
                Me.chkST1_ST.Visible = False
                Me.chkST1_ST.Checked = False
                Me.chkST2_ST.Visible = False
                Me.chkST2_ST.Checked = False
                Me.chkST3_ST.Visible = False
                Me.chkST3_ST.Checked = False
                Me.chkST4_ST.Visible = False
                Me.chkST4_ST.Checked = False
                ' For these kinds the four station fields sit every third place in Header5 (1, 4,
                ' 7, 10); the P1/P2 branch uses every fourth place.
                If csvKihon.Header5(1) <> "" Then
                    Me.chkST1_ST.Visible = True
                    Me.chkST1_ST.Checked = True
                End If
                If csvKihon.Header5(4) <> "" Then
                    Me.chkST2_ST.Visible = True
                    Me.chkST2_ST.Checked = True
                End If
                If csvKihon.Header5(7) <> "" Then
                    Me.chkST3_ST.Visible = True
                    Me.chkST3_ST.Checked = True
                End If
                If csvKihon.Header5(10) <> "" Then
                    Me.chkST4_ST.Visible = True
                    Me.chkST4_ST.Checked = True
                End If

                '電圧
                Me.chkDenatu.Visible = False
                Me.chkDenatu.Checked = False
                Me.chkDenryoku.Visible = False
                Me.chkDenryoku.Checked = False
                Me.chkDenryu.Visible = False
                Me.chkDenryu.Checked = False

                ' i counts how many of voltage and current were found. Power is shown when present
                ' but checked only if fewer than two others were checked. For example, voltage and
                ' current both present give i = 2 and power stays unchecked, while only voltage
                ' gives i = 1 and power is checked.
                If csvKihon.Header6(1) <> "" Then
                    Me.chkDenatu.Visible = True
                    Me.chkDenatu.Checked = True
                    i = i + 1
                End If
                If csvKihon.Header6(2) <> "" Then
                    Me.chkDenryu.Visible = True
                    Me.chkDenryu.Checked = True
                    i = i + 1
                End If
                If csvKihon.Header6(3) <> "" Then
                    Me.chkDenryoku.Visible = True
                    If i < 2 Then
                        Me.chkDenryoku.Checked = True
                    Else
                        Me.chkDenryoku.Checked = False
                    End If
                End If

            ' P1/P2: the string panel is hidden and the characteristic panel shown, the comparison
            ' and reference labels are blanked, and the reference group is hidden until later code
            ' fills it.
            Case "P1", "P2"                   '特性
                '基本一覧がP1P2の場合、パネルを選択する必要なし
                grpString.Visible = False

                'グラフコントロールの左上座標にパネル表示する
                grpTokusei.Top = GraphControlTop
                grpTokusei.Left = GraphControlLeft
                grpTokusei.Visible = True

                Me.lblKeisokuSyubetu.Text = csvKihon.Header1(0)
                Call clearHikakumoto()
                '特性データ、基準データのデータ初期化
                grpKihonData.Visible = True  'データが表示されないから（CLKn)
                Call clearKijunData()
                grpKijunData.Visible = False
                '初期値を設定
                chkIVTokusei.Visible = False
                chkIVTokusei.Checked = False
                chkPVTokusei.Visible = False
                chkPVTokusei.Checked = False
                '比較項目にてラジオボタンで基本データが非表示にチェックを消さないと表示されない。
                chkIVTokusei.Visible = True
                chkIVTokusei.Checked = True
                chkPVTokusei.Visible = True
                chkKihonData.Visible = False
                chkKihonData.Checked = False
                chkKisoTokusei.Visible = False
                chkKisoTokusei.Checked = False
                ' chkIVTokusei was just checked, so this branch always runs here. It leaves
                ' chkKihonData shown and checked and chkKisoTokusei shown but unchecked, while
                ' chkPVTokusei is shown but unchecked.
                If chkIVTokusei.Checked = True Then
                    chkKihonData.Visible = True
                    chkKihonData.Checked = True
                    chkKisoTokusei.Visible = True
                    chkKisoTokusei.Checked = False
                End If

                'ヘッダ5,6 ST1～4(Header5( 1, 4, 7,10)) 電圧(Header6(1,2,3))
                'Afterにデータが格納されているので、Afterも同じデータ
                'ST1～4
                Me.chkST1_TK.Visible = False
                Me.chkST1_TK.Checked = False
                Me.chkST2_TK.Visible = False
                Me.chkST2_TK.Checked = False
                Me.chkST3_TK.Visible = False
                Me.chkST3_TK.Checked = False
                Me.chkST4_TK.Visible = False
                Me.chkST4_TK.Checked = False
                ' Station fields for P1/P2 are every fourth place in Header5 (1, 5, 9, 13), so a
                ' station box appears only when its field is non-empty.
                If csvKihon.Header5(1) <> "" Then
                    Me.chkST1_TK.Visible = True
                    Me.chkST1_TK.Checked = True
                End If
                If csvKihon.Header5(5) <> "" Then
                    Me.chkST2_TK.Visible = True
                    Me.chkST2_TK.Checked = True
                End If
                If csvKihon.Header5(9) <> "" Then
                    Me.chkST3_TK.Visible = True
                    Me.chkST3_TK.Checked = True
                End If
                If csvKihon.Header5(13) <> "" Then
                    Me.chkST4_TK.Visible = True
                    Me.chkST4_TK.Checked = True
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Blanks six value labels (FF, Isc, Voc, Pm, Ipm, Vpm) for each of the four stations, 24
    ''' labels in all, before new P1/P2 data is shown.
    ''' </summary>
    Private Sub clearHikakumoto()
        ' ＦＦ
        Me.lblST1FF.Text = ""
        Me.lblST2FF.Text = ""
        Me.lblST3FF.Text = ""
        Me.lblST4FF.Text = ""

        ' Ｉｓｃ
        Me.lblST1Isc.Text = ""
        Me.lblST2Isc.Text = ""
        Me.lblST3Isc.Text = ""
        Me.lblST4Isc.Text = ""

        ' Ｖｏｃ
        Me.lblST1Voc.Text = ""
        Me.lblST2Voc.Text = ""
        Me.lblST3Voc.Text = ""
        Me.lblST4Voc.Text = ""

        ' ＰＭ
        Me.lblST1Pm.Text = ""
        Me.lblST2Pm.Text = ""
        Me.lblST3Pm.Text = ""
        Me.lblST4Pm.Text = ""

        ' Ｉｐｍ
        Me.lblST1Ipm.Text = ""
        Me.lblST2Ipm.Text = ""
        Me.lblST3Ipm.Text = ""
        Me.lblST4Ipm.Text = ""

        ' Ｖｐｍ
        Me.lblST1Vpm.Text = ""
        Me.lblST2Vpm.Text = ""
        Me.lblST3Vpm.Text = ""
        Me.lblST4Vpm.Text = ""

    End Sub

    ''' <summary>
    ''' Blanks the matching 24 reference labels (the _KJ set), in the same quantity and station
    ''' order as clearHikakumoto.
    ''' </summary>
    Private Sub clearKijunData()

        Me.lblST1FF_KJ.Text = ""
        Me.lblST2FF_KJ.Text = ""
        Me.lblST3FF_KJ.Text = ""
        Me.lblST4FF_KJ.Text = ""

        ' Ｉｓｃ
        Me.lblST1Isc_KJ.Text = ""
        Me.lblST2Isc_KJ.Text = ""
        Me.lblST3Isc_KJ.Text = ""
        Me.lblST4Isc_KJ.Text = ""

        ' Ｖｏｃ
        Me.lblST1Voc_KJ.Text = ""
        Me.lblST2Voc_KJ.Text = ""
        Me.lblST3Voc_KJ.Text = ""
        Me.lblST4Voc_KJ.Text = ""

        ' ＰＭ
        Me.lblST1Pm_KJ.Text = ""
        Me.lblST2Pm_KJ.Text = ""
        Me.lblST3Pm_KJ.Text = ""
        Me.lblST4Pm_KJ.Text = ""

        ' Ｉｐｍ
        Me.lblST1Ipm_KJ.Text = ""
        Me.lblST2Ipm_KJ.Text = ""
        Me.lblST3Ipm_KJ.Text = ""
        Me.lblST4Ipm_KJ.Text = ""

        ' Ｖｐｍ
        Me.lblST1Vpm_KJ.Text = ""
        Me.lblST2Vpm_KJ.Text = ""
        Me.lblST3Vpm_KJ.Text = ""
        Me.lblST4Vpm_KJ.Text = ""

    End Sub
#End Region


End Class

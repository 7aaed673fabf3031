' Lets the user pick a customer, list that customer's measurement records, tick some of them,
' choose a drive, and copy the ticked CSV files from a CSV folder next to the application's
' startup folder into a LIST folder on that drive. The customer dialog fills txtKNo and txtName.
' btnDisp_Click passes the customer code to clsDataAccess.GetKeisokuKanri and turns the folder and
' file arrays it gets back into grid rows, keeping both names in hidden columns 2 and 3.
' btnOutputCSV_Click reads the check box in column 1 and those hidden columns, then calls
' CopyCsvToSDCard once for each ticked row. A customer must be chosen before listing, and a drive
' before output, and MsgOut reports every outcome in lblMsg.
Option Explicit On

Imports System.Collections.Generic
Imports System.Windows.Forms.Control

Public Class frmOutPutCsv

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmOutPutCsv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フォーム表示言語変更
        Me.Text = clsLanguage.LanguageItemList(41)
        Label1.Text = clsLanguage.LanguageItemList(51)
        Label2.Text = clsLanguage.LanguageItemList(43)
        Label3.Text = clsLanguage.LanguageItemList(42)
        GridIchiran.Columns(0).HeaderText = clsLanguage.LanguageItemList(44)
        GridIchiran.Columns(1).HeaderText = clsLanguage.LanguageItemList(45)
        GridIchiran.Columns(2).HeaderText = clsLanguage.LanguageItemList(46)
        GridIchiran.Columns(3).HeaderText = clsLanguage.LanguageItemList(47)
        GridIchiran.Columns(4).HeaderText = clsLanguage.LanguageItemList(48)
        GridIchiran.Columns(5).HeaderText = clsLanguage.LanguageItemList(49)
        GridIchiran.Columns(6).HeaderText = clsLanguage.LanguageItemList(50)
        btnKokyaku.Text = clsLanguage.LanguageItemList(52)
        btnDriveSel.Text = clsLanguage.LanguageItemList(56)
        btnDisp.Text = clsLanguage.LanguageItemList(53)
        btnAllSelect.Text = clsLanguage.LanguageItemList(54)
        btnAllKaijyo.Text = clsLanguage.LanguageItemList(55)
        btnOutputCSV.Text = clsLanguage.LanguageItemList(57)
        btnClose.Text = clsLanguage.LanguageItemList(58)

        ' The three text boxes are disabled, so their values can only come from the customer and
        ' drive dialogs, never from typing.
        txtCardPas.Text = ""
        txtCardPas.BackColor = Color.White
        txtCardPas.Enabled = False

        txtKNo.Text = ""
        txtKNo.Enabled = False
        txtKNo.BackColor = Color.White

        txtName.Text = ""
        txtName.Enabled = False
        txtName.BackColor = Color.White


        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        With GridIchiran
            ' Sorting is turned off, so the rows stay in the order built from the data arrays and
            ' match the running number in column 0.
            For Each w_Col As DataGridViewColumn In .Columns
                w_Col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' Only the check box column 1 can be edited. Columns 2 and 3 are hidden but hold the
            ' folder name and file name that the output step reads back.
            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = False
            .Columns(2).ReadOnly = True
            .Columns(2).Visible = False
            .Columns(3).ReadOnly = True
            .Columns(3).Visible = False
            .Columns(4).ReadOnly = True
            .Columns(5).ReadOnly = True
            .Columns(6).ReadOnly = True
        End With
        MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(59))
    End Sub

    ''' <summary>
    ''' フォームアクティベート
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmOutPutCsv_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The fixed size is set again every time the form is activated, not only on load.
        Me.Height = 631
        Me.Width = 423
    End Sub

    ''' <summary>
    ''' 顧客選択ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnKokyaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKokyaku.Click

        Dim w_Kokyaku As dlgKokyaku
        Dim w_KokyakuEN As dlgKokyakuEN
        Dim w_Dr As DialogResult
        Dim w_KokyakuCode As String
        Dim w_KokyakuName As String

        ' Both dialogs are created, but only the one matching the current language is shown. Both
        ' are disposed at the end.
        w_Kokyaku = New dlgKokyaku
        w_KokyakuEN = New dlgKokyakuEN
        w_Dr = Windows.Forms.DialogResult.Cancel
        w_KokyakuName = String.Empty
        w_KokyakuCode = String.Empty

        ' If LanguageType matches neither case, w_Dr stays Cancel and the text boxes are left
        ' unchanged.
        Select Case clsLanguage.LanguageType
            Case clsLanguage.LanguageKind.Japanese
                'ダイアログの表示位置設定
                w_Kokyaku.pbTop = Me.Top + 150
                w_Kokyaku.pbLeft = Me.Left + 25
                'ダイアログ表示
                w_Kokyaku.ShowDialog()
                '結果取得
                w_Dr = w_Kokyaku.DialogResult
                w_KokyakuName = w_Kokyaku.sKokyakuName
                w_KokyakuCode = w_Kokyaku.sKokyakuCode

            Case clsLanguage.LanguageKind.English_US
                'ダイアログの表示位置設定
                w_KokyakuEN.pbTop = Me.Top + 150
                w_KokyakuEN.pbLeft = Me.Left + 25
                'ダイアログ表示
                w_KokyakuEN.ShowDialog()
                '結果取得
                w_Dr = w_KokyakuEN.DialogResult
                w_KokyakuName = w_KokyakuEN.sKokyakuName
                w_KokyakuCode = w_KokyakuEN.sKokyakuCode

        End Select

        'ダイアログがOKボタンで終了の場合
        If w_Dr = DialogResult.OK _
        AndAlso w_KokyakuName.Trim() <> String.Empty Then

            ' These are set only when the dialog closed with OK and the name is not blank. The
            ' code is copied as returned, and its blank check is done later in btnDisp_Click.
            txtName.Text = w_KokyakuName
            txtKNo.Text = w_KokyakuCode

        End If

        w_Kokyaku.Dispose()
        w_Kokyaku = Nothing
        w_KokyakuEN.Dispose()
        w_KokyakuEN = Nothing

    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 一覧表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click
        ' The grid is cleared before validation, so any failed attempt also removes the previous
        ' list. Every exit path goes through Finally_Proc to restore the cursor.
        Dim w_DataAccess As clsDataAccess = New clsDataAccess
        Dim w_define As clsDefine = New clsDefine
        Dim i As Integer
        Dim w_KeisokuIdx As Integer
        Dim w_objRow As DataGridViewRow

        Dim w_Kind As String

        ' Both arrays start with one empty element and are passed to GetKeisokuKanri together with
        ' frmMain.sArrSokutei.
        Dim w_strArrFolders() As String = {""}
        Dim w_strArrFiles() As String = {""}
        Dim w_strKokyaku As String
        Dim w_index As Integer

        MsgOut(lblMsg, "INFO", "")

        'カーソルを砂時計にする
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        'GridIchiran を空にする
        GridIchiran.Rows.Clear()


        '顧客コード　入力チェック
        If txtKNo.Text.Trim() = "" Then
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(60))
            GoTo Finally_Proc
        End If
        '取得対象顧客
        w_strKokyaku = Me.txtKNo.Text

        '処理
        If w_DataAccess.GetKeisokuKanri(w_strKokyaku, _
                                        w_strArrFolders, _
                                        w_strArrFiles, _
                                        frmMain.sArrSokutei) = False Then

            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(62) & w_strKokyaku)
            GoTo Finally_Proc
        End If

        ' An empty first folder name, which is what the initial array holds, is treated as "no
        ' records" and not as an error.
        If w_strArrFolders(0).Length = 0 Then
            MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(61))
            GoTo Finally_Proc
        End If

        '  コントロールへのセット
        '  GridIchiran
        w_KeisokuIdx = 0

        ' The folder and file arrays are read in parallel by the same index, so the file array
        ' needs at least as many entries as the folder array.
        For i = 0 To w_strArrFolders.Length - 1

            '行オブジェクトを作る
            w_objRow = New DataGridViewRow()

            '行オブジェクトにセル・アイテムを作る
            w_objRow.CreateCells(GridIchiran)

            '各セルへの設定
            With w_objRow
                ' The number shown in column 0 starts at 1: the first row shows 1, the second
                ' shows 2.
                w_KeisokuIdx = w_KeisokuIdx + 1
                .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .Cells(0).Value = w_KeisokuIdx
                .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Cells(1).Value = False


                .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(2).Value = w_strArrFolders(i)

                .Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(3).Value = w_strArrFiles(i)


                .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' The folder name is passed to clsLanguage.DirDateToDispString to produce the date
                ' shown in column 4.
                .Cells(4).Value = clsLanguage.DirDateToDispString(w_strArrFolders(i))

                .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' The first four characters of the file name are shown as a time. For example, a
                ' name starting with "0930" shows "09:30". The name must be at least four
                ' characters long.
                .Cells(5).Value = w_strArrFiles(i).Substring(0, 2) & ":" & w_strArrFiles(i).Substring(2, 2)


                ' The kind code is the two characters that start eight characters before the end
                ' of the file name. For a 20-character name, that is Substring(12, 2).
                w_Kind = w_strArrFiles(i).Substring(w_strArrFiles(i).Length - 8, 2)

                .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' The code is looked up in clsDefine.P_CsvKind, and the same index is used in
                ' clsLanguage.P_CsvKindName, so the two lists must stay in the same order. A code
                ' that is not found leaves column 6 blank.
                w_index = Array.IndexOf(w_define.P_CsvKind, w_Kind)
                If w_index >= 0 Then
                    .Cells(6).Value = clsLanguage.P_CsvKindName(w_index)
                Else
                    .Cells(6).Value = ""
                End If

            End With

            'コレクションオブジェクトへのAdd
            GridIchiran.Rows.Add(w_objRow)

        Next i

        ' The grid scrolls to the first row only when at least one row was added.
        If w_KeisokuIdx > 0 Then
            GridIchiran.FirstDisplayedScrollingRowIndex = 0
        End If

        GridIchiran.Visible = True

        MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(63))

        '------------------------------------------------------
        '終了処理
        '------------------------------------------------------
Finally_Proc:
        ' Reached from every exit path, so the wait cursor is always reset.
        w_define = Nothing
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' 全て選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click
        'GridIchiran
        Dim i As Integer
        ' Sets column 1 on every row, which is the check box that btnOutputCSV_Click tests.
        For i = 0 To GridIchiran.RowCount - 1
            GridIchiran.Item(1, i).Value = True
        Next i
    End Sub

    ''' <summary>
    ''' 選択解除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAllKaijyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllKaijyo.Click
        'GridIchiran
        Dim i As Integer
        For i = 0 To GridIchiran.RowCount - 1
            GridIchiran.Item(1, i).Value = False
        Next i
    End Sub

    ''' <summary>
    ''' ドライブ選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDriveSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDriveSel.Click
        Dim w_FileIO As clsFileIO
        Dim w_sel As dlgDrive
        Dim w_SetDrive As String = ""

        w_FileIO = New clsFileIO
        w_sel = New dlgDrive
        ' pSetDrive is read whatever button closed the dialog, but it is used only when the result
        ' is OK.
        w_sel.ShowDialog()
        w_SetDrive = w_sel.pSetDrive

        ' On Cancel, txtCardPas keeps its earlier value, and that older path is still checked
        ' below.
        If w_sel.DialogResult = DialogResult.OK Then
            If w_SetDrive.Trim() <> "" Then
                txtCardPas.Text = w_SetDrive
            Else
                MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(64))
                Exit Sub
            End If
        End If

        ' Checks whatever path is now in txtCardPas, including an earlier one or an empty one when
        ' the dialog was cancelled.
        If w_FileIO.pfCheckDir(txtCardPas.Text) = False Then
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(65))
            Exit Sub
        End If

        MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(66))

        w_sel.Dispose()
        w_sel = Nothing
        w_FileIO = Nothing

    End Sub

    ''' <summary>
    ''' SDカードへの書き込み
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOutputCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputCSV.Click
        'Write CSV
        Dim w_FileIO As clsFileIO
        Dim StartupPath As String
        Dim n As Integer
        Dim w_FileName As String
        Dim w_ErrMsg As String = ""
        Dim w_SDCardPath As String
        Dim w_Date As String

        w_ErrMsg = ""

        w_FileIO = New clsFileIO

        'カーソルを砂時計にする
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        MsgOut(lblMsg, "INFO", "")

        ' A drive must have been chosen with btnDriveSel first, because txtCardPas cannot be typed
        ' into.
        If txtCardPas.Text.Trim() = "" Then
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(67))
            GoTo Finally_Proc
        End If

        '存在するドライブか確認
        If w_FileIO.pfCheckDir(txtCardPas.Text) = False Then
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(68))
            GoTo Finally_Proc
        End If

        ' The source root is the CSV folder beside the startup folder's parent, for example
        ' "<startup>\..\CSV\".
        StartupPath = Application.StartupPath & "\..\CSV\"
        ' The drive text is joined directly to "LIST\", so it must end with a separator. For
        ' example, "E:\" gives "E:\LIST\".
        w_SDCardPath = txtCardPas.Text & "LIST\"

        For n = 0 To GridIchiran.RowCount - 1

            ' Unticked rows are skipped. Each ticked row supplies its folder name (column 2) and
            ' file name (column 3).
            If GridIchiran.Item(1, n).Value = True Then

                w_Date = GridIchiran.Item(2, n).Value
                w_FileName = GridIchiran.Item(3, n).Value

                ' Copying stops at the first failure. Files already copied for earlier rows stay
                ' on the drive, and the button stays enabled so the user can retry.
                If CopyCsvToSDCard(StartupPath, w_SDCardPath, w_Date, w_FileName, w_ErrMsg) = False Then
                    MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(69) & w_ErrMsg & " >" & StartupPath & "\" & w_Date & "\" & w_FileName)
                    GoTo Finally_Proc
                End If

            End If
        Next

        ' Reached only when every ticked row copied, including when no row was ticked. Nothing in
        ' this form turns the button back on.
        btnOutputCSV.Enabled = False

        'SDカードへ書き込みが完了しました。 
        MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(70))

Finally_Proc:
        'カーソルを元に戻す
        Me.Cursor = System.Windows.Forms.Cursors.Default

        w_FileIO = Nothing

    End Sub

    ''' <summary>
    ''' ファイルコピー
    ''' </summary>
    ''' <param name="sCsvPath">コピー元</param>
    ''' <param name="sSDCardPath">コピー先</param>
    ''' <param name="sDate">日付</param>
    ''' <param name="sFileName">ファイル名</param>
    ''' <param name="sErrMsg">エラーメッセージ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CopyCsvToSDCard(ByVal sCsvPath As String, _
                                   ByVal sSDCardPath As String, _
                                   ByVal sDate As String, _
                                   ByVal sFileName As String, _
                                   ByRef sErrMsg As String) As Boolean

        ' The function returns False unless it reaches a successful copy, because every Exit
        ' Function runs before the result is set to True.
        Dim w_FileIO As clsFileIO
        Dim w_RetVal As Boolean
        Dim w_strSrcFile As String
        Dim w_strDstFile As String

        w_FileIO = New clsFileIO
        w_RetVal = False

        ' The source and destination use the same date folder and file name under different roots.
        ' For example, "<root>\CSV\" & folder & "\" & file.
        w_strSrcFile = sCsvPath & sDate & "\" & sFileName
        w_strDstFile = sSDCardPath & sDate & "\" & sFileName

        'コピー元ファイル存在チェック
        If w_FileIO.pfCheckFile(w_strSrcFile) = False Then
            ' A missing source file is reported with its name, and the function returns False.
            sErrMsg = clsLanguage.LanguageItemList(73) & sFileName
            Exit Function
        End If

        'ファイル コピー先のフォルダーが存在するか調査する
        Dim w_sSDCardPathSubPath As String = sSDCardPath & sDate
        ' If the date folder does not yet exist under LIST on the drive, it is created before
        ' copying.
        If w_FileIO.pfCheckDir(w_sSDCardPathSubPath) = False Then
            'コピー先のフォルダが存在しないときは作成する
            If w_FileIO.pfMakeDir(w_sSDCardPathSubPath) = False Then
                'フォルダの作成操作に失敗した
                sErrMsg = clsLanguage.LanguageItemList(71) & sSDCardPath & "\" & sDate

                Exit Function
            Else
                ' The copy is made only after the folder was created successfully. True is passed
                ' as the third argument of pfCopyFile.
                If w_FileIO.pfCopyFile(w_strSrcFile, w_strDstFile, True) = True Then
                    CopyCsvToSDCard = True
                Else
                    sErrMsg = clsLanguage.LanguageItemList(72) & w_strSrcFile
                    Exit Function
                End If
            End If
        Else
            'フォルダーが存在する場合ファイル・コピー
            If w_FileIO.pfCopyFile(w_strSrcFile, w_strDstFile, True) = True Then
                CopyCsvToSDCard = True
            Else
                sErrMsg = clsLanguage.LanguageItemList(72) & w_strSrcFile
                Exit Function
            End If
        End If
        ' Only reachable after one of the two successful copy branches, since every failure branch
        ' has already exited.
        CopyCsvToSDCard = True

        w_FileIO = Nothing

    End Function

    ''' <summary>
    ''' メッセージ表示
    ''' </summary>
    ''' <param name="objMsg">表示先ラベル</param>
    ''' <param name="sMode">種別</param>
    ''' <param name="sMsg">メッセージ</param>
    ''' <remarks></remarks>
    Private Sub MsgOut(ByVal objMsg As System.Windows.Forms.Label, ByVal sMode As String, ByVal sMsg As String)
        ' "ERR" shows the message in red, "INFO" in blue, and any other mode in black. An empty
        ' message clears the label.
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

''' <summary>
''' Lets the user attach measurement CSV files waiting in the UNKNOWN folder to a customer, or
''' detach a customer's files and return them to UNKNOWN. The two radio buttons choose the mode.
''' btnDisp fills the grid from either the UNKNOWN folder tree or the customer's management records,
''' and btnKokyaku fills txtKNo and txtName from a customer dialog. btnAction then works on the
''' checked grid rows: it assigns them through KokyakuWariate, or releases them through
''' KokyakuKaijyo, and then rebuilds the listing. Both listings use the same column layout. Hidden
''' columns 2 and 3 hold the folder name and the file name, which the action methods read back.
''' Every status text goes through MsgOut into lblMsg.
''' </summary>
Public Class frmWariate

    ''' <summary>
    ''' Sets every caption from clsLanguage.LanguageItemList and starts in assign mode with the
    ''' customer fields empty. It also locks the grid layout so that only column 1, the check box,
    ''' can be edited by the user.
    ''' </summary>
    Private Sub frmWariate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim GridCol As System.Windows.Forms.DataGridViewColumn
        With Me
            .Text = clsLanguage.LanguageItemList(74)
            rdoWariate.Text = clsLanguage.LanguageItemList(85)
            rdoKaijyo.Text = clsLanguage.LanguageItemList(86)
            Label1.Text = clsLanguage.LanguageItemList(75)
            Label2.Text = clsLanguage.LanguageItemList(76)
            GridIchiran.Columns(0).HeaderText = clsLanguage.LanguageItemList(77)
            GridIchiran.Columns(1).HeaderText = clsLanguage.LanguageItemList(78)
            GridIchiran.Columns(2).HeaderText = clsLanguage.LanguageItemList(79)
            GridIchiran.Columns(3).HeaderText = clsLanguage.LanguageItemList(80)
            GridIchiran.Columns(4).HeaderText = clsLanguage.LanguageItemList(81)
            GridIchiran.Columns(5).HeaderText = clsLanguage.LanguageItemList(82)
            GridIchiran.Columns(6).HeaderText = clsLanguage.LanguageItemList(83)
            GridIchiran.Columns(7).HeaderText = clsLanguage.LanguageItemList(84)
            btnKokyaku.Text = clsLanguage.LanguageItemList(87)
            btnDisp.Text = clsLanguage.LanguageItemList(88)
            btnAllSelect.Text = clsLanguage.LanguageItemList(89)
            btnAllKaijyo.Text = clsLanguage.LanguageItemList(90)
            btnAction.Text = clsLanguage.LanguageItemList(91)
            btnClose.Text = clsLanguage.LanguageItemList(93)
            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            rdoWariate.Checked = True
            rdoKaijyo.Checked = False
            ' Both customer fields are disabled, so in this form only btnKokyaku_Click fills them.
            ' The white background keeps them from looking greyed out.
            txtKNo.Enabled = False
            txtKNo.BackColor = Color.White
            txtName.Enabled = False
            txtName.BackColor = Color.White
            With GridIchiran
                For Each GridCol In .Columns
                    GridCol.SortMode = DataGridViewColumnSortMode.NotSortable
                Next
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .AllowUserToAddRows = False
                .RowHeadersVisible = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .AllowUserToResizeColumns = False
                .AllowUserToResizeRows = False
                ' Columns 2 and 3 are hidden but must stay in place, because the listing methods
                ' write the folder name and file name there and the action methods read them back
                ' by index.
                .Columns(0).ReadOnly = True
                .Columns(1).ReadOnly = False
                .Columns(2).ReadOnly = True
                .Columns(2).Visible = False
                .Columns(3).ReadOnly = True
                .Columns(3).Visible = False
                .Columns(4).ReadOnly = True
                .Columns(5).ReadOnly = True
                .Columns(6).ReadOnly = True
                .Columns(7).ReadOnly = True
            End With
        End With
        MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(94))
    End Sub

    ''' <summary>
    ''' Runs on every activation, so any change to the form's size is undone the next time the form
    ''' gets focus.
    ''' </summary>
    Private Sub frmWariate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Height = 501
        Me.Width = 815
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Clearing the grid on a mode switch stops rows listed for one mode from being acted on by the
    ''' other mode's action.
    ''' </summary>
    Private Sub rdoWariate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoWariate.CheckedChanged
        btnAction.Text = clsLanguage.LanguageItemList(91)
        GridIchiran.Rows.Clear()
    End Sub

    Private Sub rdoKaijyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoKaijyo.CheckedChanged
        btnAction.Text = clsLanguage.LanguageItemList(92)
        GridIchiran.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Message 95 is shown after either listing, whatever the listing itself reported.
    ''' </summary>
    Private Sub btnDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click
        MsgOut(lblMsg, "INFO", "")
        Me.Cursor = Cursors.WaitCursor
        If rdoWariate.Checked Then
            DispWariateIchiran()
        Else
            DispKaijyoIchiran()
        End If
        MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(95))
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both modes need a customer number, because assigning writes it into new management records
    ''' and releasing deletes records under it.
    ''' </summary>
    Private Sub btnAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAction.Click
        MsgOut(lblMsg, "INFO", "")
        If txtKNo.Text.Trim = "" Then
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(96))
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Assigning runs without a prompt, while releasing asks Yes/No first. After the action,
        ' the matching listing is rebuilt so that the rows just processed reflect the new state.
        If rdoWariate.Checked Then
            KokyakuWariate()
            DispWariateIchiran()
        Else
            If MessageBox.Show(clsLanguage.LanguageItemList(98) & vbCr & vbCr & clsLanguage.LanguageItemList(99), clsLanguage.LanguageItemList(97), MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                KokyakuKaijyo()
                DispKaijyoIchiran()
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the Japanese or the English customer dialog, depending on clsLanguage.LanguageType,
    ''' placed 210 pixels below and 25 pixels right of this form's top-left corner. Both dialogs are
    ''' built and disposed, but at most one is shown. For any other language value, no dialog opens,
    ''' DlgResult stays Cancel and the else branch runs.
    ''' </summary>
    Private Sub btnKokyaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKokyaku.Click
        Dim objDataAccess As New clsDataAccess
        Dim objForm As dlgKokyaku
        Dim objFormEN As dlgKokyakuEN
        Dim KokyakuInf As clsDefine.KOKYAKU = Nothing
        Dim DlgResult As DialogResult = Windows.Forms.DialogResult.Cancel
        Dim sTmpName As String = String.Empty
        Dim sTmpCode As String = String.Empty

        objForm = New dlgKokyaku
        objFormEN = New dlgKokyakuEN
        MsgOut(lblMsg, "INFO", "")

        Select Case clsLanguage.LanguageType
            Case clsLanguage.LanguageKind.Japanese
                objForm.pbTop = Me.Top + 210
                objForm.pbLeft = Me.Left + 25
                objForm.ShowDialog()
                DlgResult = objForm.DialogResult
                sTmpName = objForm.sKokyakuName
                sTmpCode = objForm.sKokyakuCode
            Case clsLanguage.LanguageKind.English_US
                objFormEN.pbTop = Me.Top + 210
                objFormEN.pbLeft = Me.Left + 25
                objFormEN.ShowDialog()
                DlgResult = objFormEN.DialogResult
                sTmpName = objFormEN.sKokyakuName
                sTmpCode = objFormEN.sKokyakuCode
        End Select

        ' The selection is taken only when the dialog returned OK with a non-blank name.
        If DlgResult = Windows.Forms.DialogResult.OK AndAlso Not sTmpName.Trim = String.Empty Then
            txtName.Text = sTmpName
            txtKNo.Text = sTmpCode
            '顧客テーブル読込み
            KokyakuInf.sKokyakuNo = txtKNo.Text
            ' Looks the customer up in frmMain.sArrKokyaku. If the lookup fails, the error is
            ' shown but txtKNo and txtName keep the chosen values.
            If Not objDataAccess.GetKokyakuInfo(KokyakuInf, frmMain.sArrKokyaku) Then
                MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(100))
            Else
                MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(101))
            End If

        Else
            MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(101))
        End If

        objForm.Dispose()
        objFormEN.Dispose()
        objForm = Nothing
        objFormEN = Nothing
    End Sub

    ''' <summary>
    ''' RowCount - 1 is the last row index. With an empty grid the loop runs from 0 to -1 and does
    ''' nothing.
    ''' </summary>
    Private Sub btnAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click
        Dim MRow As Integer
        Dim RecCnt As Integer
        RecCnt = GridIchiran.RowCount() - 1
        For MRow = 0 To RecCnt
            GridIchiran.Item(1, MRow).Value = True 'Check
        Next
    End Sub

    Private Sub btnAllKaijyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllKaijyo.Click
        Dim MRow As Integer
        Dim RecCnt As Integer
        RecCnt = GridIchiran.RowCount() - 1
        For MRow = 0 To RecCnt
            GridIchiran.Item(1, MRow).Value = False 'Check Off
        Next
    End Sub

#Region "Private Method"
    ''' <summary>
    ''' 未割当測定データ一覧の検索・表示
    ''' </summary>
    Private Sub DispWariateIchiran()
        ' Scans StartupPath\..\UNKNOWN\ for subfolders with 8-character names and lists, newest
        ' name first, every 12-character CSV file inside them. Row numbers in column 0 continue
        ' across folders rather than restarting for each folder.
        Dim objFileIO As New clsFileIO
        Dim objDefine As New clsDefine
        Dim iKaisu As Integer
        Dim iFileCnt As Integer
        Dim iFileIdx As Integer
        Dim iIdx As Integer
        Dim objGridRow As DataGridViewRow
        Dim sFolder() As String = {""}
        Dim sFileName() As String = {""}
        Dim sDir As String
        Dim sDatePath As String
        Dim sKind As String
        Dim iFileKaisu As Integer
        Dim sUnknownFile() As String = {""}
        Dim iDirIdx As Integer

        Dim RowCount As Integer

        sDir = System.Windows.Forms.Application.StartupPath & "\..\UNKNOWN\"

        GridIchiran.Rows.Clear()

        ' The code expects each path returned in sFolder to start with sDir, so
        ' Substring(sDir.Length, 8) leaves just the 8-character folder name.
        If objFileIO.pfGetDirs(sDir, "????????", sFolder) Then
            For iKaisu = 0 To sFolder.Length - 1
                sFolder(iKaisu) = sFolder(iKaisu).Substring(sDir.Length, 8)
            Next
            ' Sorting and then reversing gives descending order. For example, {"A","C","B"}
            ' becomes C, B, A.
            Array.Sort(sFolder)
            Array.Reverse(sFolder)
            RowCount = 0
            For iDirIdx = 0 To sFolder.Length - 1
                sDatePath = sDir & sFolder(iDirIdx) & "\"
                If objFileIO.pfGetFiles(sDatePath, "????????.CSV", sFileName) Then
                    iFileKaisu = 0
                    For iFileCnt = 0 To sFileName.Length() - 1
                        ' Keeps only paths exactly 12 characters longer than the folder path, that
                        ' is an 8-character name plus ".CSV", whatever else the wildcard search
                        ' returned. With a folder path of 30 characters, only paths of 42
                        ' characters are kept.
                        If sFileName(iFileCnt).Length() = sDatePath.Length() + 12 Then
                            ' sUnknownFile is reused across folders and never reset, so only entries
                            ' 0 to iFileKaisu - 1 belong to the current folder.
                            ReDim Preserve sUnknownFile(iFileKaisu)
                            sUnknownFile(iFileKaisu) = sFileName(iFileCnt)
                            iFileKaisu = iFileKaisu + 1
                        End If
                    Next
                    For iFileCnt = 0 To iFileKaisu - 1
                        ' Cuts off the folder path, leaving the bare 12-character file name that
                        ' is stored in hidden column 3.
                        sUnknownFile(iFileCnt) = sUnknownFile(iFileCnt).Substring(sDatePath.Length, 12)
                    Next
                    For iFileIdx = 0 To iFileKaisu - 1
                        objGridRow = New DataGridViewRow()
                        objGridRow.CreateCells(GridIchiran)
                        With objGridRow
                            RowCount = RowCount + 1
                            .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Cells(0).Value = RowCount  '行番号
                            .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .Cells(1).Value = False
                            .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Cells(2).Value = sFolder(iDirIdx)
                            .Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Cells(3).Value = sUnknownFile(iFileIdx)
                            .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .Cells(4).Value = clsLanguage.DirDateToDispString(sFolder(iDirIdx))
                            .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            ' Columns 5 to 7 are slices of the file name. For "ABCDEFGH.CSV",
                            ' column 5 gets "AB:CD", sKind gets the 2 characters starting at
                            ' Length - 8 = 4, which is "EF", and column 7 gets "GH".
                            .Cells(5).Value = sUnknownFile(iFileIdx).Substring(0, 2) & ":" & sUnknownFile(iFileIdx).Substring(2, 2)
                            sKind = sUnknownFile(iFileIdx).Substring(sUnknownFile(iFileIdx).Length - 8, 2)
                            .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                            ' The index found in objDefine.P_CsvKind is reused in
                            ' clsLanguage.P_CsvKindName, so both arrays must list the kinds in the
                            ' same order. A code that is not found leaves the cell blank.
                            iIdx = Array.IndexOf(objDefine.P_CsvKind, sKind)
                            If iIdx >= 0 Then
                                .Cells(6).Value = clsLanguage.P_CsvKindName(iIdx)
                            Else
                                .Cells(6).Value = ""
                            End If
                            .Cells(7).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .Cells(7).Value = sUnknownFile(iFileIdx).Substring(6, 2)
                        End With
                        GridIchiran.Rows.Add(objGridRow)
                    Next
                End If
            Next
            ' The guard keeps the grid from being scrolled to row 0 when no row exists.
            If RowCount > 0 Then
                GridIchiran.FirstDisplayedScrollingRowIndex = 0
            End If
            ' When pfGetDirs fails, the grid stays cleared and no error message is shown.
            GridIchiran.Visible = True
        End If

        objFileIO = Nothing
        objDefine = Nothing
    End Sub

    ''' <summary>
    ''' 割当済測定データ一覧の検索・表示
    ''' </summary>
    Private Sub DispKaijyoIchiran()
        ' Lists the measurement records held for the customer in txtKNo. GetKeisokuKanri returns
        ' two parallel arrays: sDate holds the folder name and sTime holds the file name. This
        ' fills the same columns the unassigned listing uses, so KokyakuKaijyo can read columns 2
        ' and 3 in the same way.
        Dim objDataAccess As New clsDataAccess
        Dim objDefine As New clsDefine
        Dim iRecCnt As Integer
        Dim iKaisu As Integer
        Dim iIdx As Integer
        Dim objGridRow As DataGridViewRow
        Dim sDate() As String = {""}
        Dim sTime() As String = {""}
        Dim sKind As String
        Dim sKokyakuNo As String

        GridIchiran.Rows.Clear()
        sKokyakuNo = txtKNo.Text

        If objDataAccess.GetKeisokuKanri(sKokyakuNo, sDate, sTime, frmMain.sArrSokutei) Then
            ' An empty first entry is taken to mean the customer has no records, so the grid is
            ' left empty with no message.
            If sDate(0).Length = 0 Then
                Exit Sub
            End If
        Else
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(102) & sKokyakuNo)
            Exit Sub
        End If
        iRecCnt = 0
        For iKaisu = 0 To sDate.Length - 1
            objGridRow = New DataGridViewRow()
            objGridRow.CreateCells(GridIchiran)
            With objGridRow
                iRecCnt = iRecCnt + 1
                .Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .Cells(0).Value = iRecCnt  '行番号
                .Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Cells(1).Value = False
                .Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(2).Value = sDate(iKaisu)
                .Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Cells(3).Value = sTime(iKaisu)

                .Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Cells(4).Value = clsLanguage.DirDateToDispString(sDate(iKaisu))
                .Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Uses the same slicing as the unassigned listing, so each sTime entry must be at
                ' least 8 characters long for Length - 8 and Substring(6, 2) to be valid.
                .Cells(5).Value = sTime(iKaisu).Substring(0, 2) & ":" & sTime(iKaisu).Substring(2, 2)
                sKind = sTime(iKaisu).Substring(sTime(iKaisu).Length - 8, 2)
                .Cells(6).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                iIdx = Array.IndexOf(objDefine.P_CsvKind, sKind)
                If iIdx >= 0 Then
                    .Cells(6).Value = clsLanguage.P_CsvKindName(iIdx)
                Else
                    .Cells(6).Value = ""
                End If
                .Cells(7).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Cells(7).Value = sTime(iKaisu).Substring(6, 2)
            End With
            GridIchiran.Rows.Add(objGridRow)
        Next
        GridIchiran.FirstDisplayedScrollingRowIndex = 0
        GridIchiran.Visible = True

        objDataAccess = Nothing
        objDefine = Nothing
    End Sub

    ''' <summary>
    ''' 顧客の割当
    ''' </summary>
    Private Function KokyakuWariate() As Boolean
        ' Works in two passes over the checked rows. The first pass counts them and stops before
        ' anything changes if ChkKeisokuKanri reports that any row is already registered; sMsg
        ' then carries that function's detail into the error text. The second pass handles one row
        ' at a time. On the first failure it jumps to ExitProc, and rows processed before that
        ' stay assigned. It returns True only when every checked row succeeded.
        Dim objDataAccess As New clsDataAccess
        Dim objFileIO As New clsFileIO
        Dim iRecCnt As Integer
        Dim iIdx As Integer

        Dim bRet As Boolean

        Dim sDir As String
        Dim sTmp As String
        Dim sTmpPath1 As String
        Dim sTmpPath2 As String

        Dim sName As String
        Dim sMsg As String

        sTmp = ""
        sMsg = ""
        MsgOut(lblMsg, "INFO", "")

        Me.Cursor = Cursors.WaitCursor
        bRet = False

        ' 選択数　確認
        iRecCnt = 0
        For iIdx = 0 To GridIchiran.RowCount() - 1
            If GridIchiran.Item(1, iIdx).Value = True Then
                iRecCnt = iRecCnt + 1

                sDir = GridIchiran.Item(2, iIdx).Value
                sName = GridIchiran.Item(3, iIdx).Value
                If objDataAccess.ChkKeisokuKanri(sDir, sName, sMsg, frmMain.sArrSokutei) Then
                    MsgOut(lblMsg, "ERR", sDir & "\" & sName & clsLanguage.LanguageItemList(103) & sMsg & clsLanguage.LanguageItemList(104))
                    GoTo ExitProc
                End If
            End If
        Next

        ' No checked row means nothing is changed, and an error is shown.
        If iRecCnt = 0 Then
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(105))
        Else
            For iIdx = 0 To GridIchiran.RowCount() - 1

                If GridIchiran.Item(1, iIdx).Value = True Then

                    sDir = GridIchiran.Item(2, iIdx).Value
                    sName = GridIchiran.Item(3, iIdx).Value

                    ' The CSV path keeps its trailing separator and the UNKNOWN path has none.
                    ' CopyCsvData and DeleteCsvDataUnknown each add a separator before the folder
                    ' name.
                    sTmpPath1 = System.Windows.Forms.Application.StartupPath & "\..\CSV\"
                    sTmpPath2 = System.Windows.Forms.Application.StartupPath & "\..\UNKNOWN"

                    'CSV.UNKNOWN 管理DB作成
                    If Not objDataAccess.MakeKeisokuKanriData(txtKNo.Text, sDir, sName, frmMain.sArrSokutei) Then
                        MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(106) & sTmpPath2 & "\" & sDir & "\" & sName)
                        GoTo ExitProc
                    End If

                    'CSVへコピー
                    If Not CopyCsvData(sTmpPath2, sTmpPath1, sDir, sName, sTmp) Then
                        MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(107) & sTmpPath1 & "\" & sDir & "\" & sName)
                        GoTo ExitProc
                    End If
                    'UNKNOWNデータの削除
                    If Not DeleteCsvDataUnknown(sTmpPath2, sDir, sName, sTmp) Then
                        MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(108) & sTmpPath2 & "\" & sDir & "\" & sName)
                        GoTo ExitProc
                    End If
                End If
            Next
            bRet = True
            MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(109))
        End If

' Reached both on success and on every failure jump, so the cursor is always reset and bRet keeps
' False unless the whole loop finished.
ExitProc:
        Me.Cursor = Cursors.Default

        objDataAccess = Nothing

        KokyakuWariate = bRet
    End Function

    ''' <summary>
    ''' 顧客割当解除
    ''' </summary>
    Private Function KokyakuKaijyo() As Boolean
        ' Unlike KokyakuWariate, this moves each checked row back as soon as the counting loop
        ' reaches it, with no separate check pass. A failure stops the loop, and rows handled
        ' before it stay released. sMsg receives the error text that CopyCsvToUnknown sets.
        Dim RecCnt As Integer
        Dim i As Integer
        Dim bRet As Boolean
        Dim sTmp As String
        Dim sMsg As String

        sTmp = ""
        sMsg = ""
        MsgOut(lblMsg, "INFO", "")
        bRet = False

        ' StartDirPath keeps its trailing separator and UnknownDirPath has none, which is the form
        ' CopyCsvToUnknown joins them in.
        Dim StartDirPath As String = System.Windows.Forms.Application.StartupPath + "\..\CSV\"
        Dim CSVDir As String
        Dim CSVName As String
        Dim UnknownDirPath As String = System.Windows.Forms.Application.StartupPath + "\..\UNKNOWN"

        ' 選択数　確認
        RecCnt = 0
        For i = 0 To GridIchiran.RowCount() - 1
            If GridIchiran.Item(1, i).Value = True Then
                RecCnt = RecCnt + 1

                CSVDir = GridIchiran.Item(2, i).Value
                CSVName = GridIchiran.Item(3, i).Value

                If Not CopyCsvToUnknown(StartDirPath, UnknownDirPath, CSVDir, CSVName, sMsg) Then
                    MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(110) & sMsg & " >" & UnknownDirPath & "\" & CSVDir & "\" & CSVName)
                    GoTo ExitProc
                End If

            End If
        Next

        ' With no checked row, the loop changed nothing, and the function reports an error and
        ' returns False.
        If RecCnt = 0 Then
            MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(111))
        Else
            bRet = True
            MsgOut(lblMsg, "INFO", clsLanguage.LanguageItemList(112))
        End If

ExitProc:
        Me.Cursor = Cursors.Default
        KokyakuKaijyo = bRet
    End Function

    ''' <summary>
    ''' UNKNOWNフォルダからCSVフォルダへコピー
    ''' </summary>
    Private Function CopyCsvData(ByVal sUnknownPath As String, ByVal sCSVPath As String, _
                                 ByVal sDir As String, ByVal sName As String, _
                                 ByRef sErrMsg As String) As Boolean
        ' Copies UNKNOWN\sDir\sName to CSV\sDir\sName and creates the CSV subfolder first if it
        ' does not exist. On a failed folder creation or a failed copy, it sets sErrMsg and
        ' returns False.
        Dim objFileIO As New clsFileIO
        Dim bRet As Boolean
        Dim sFileName() As String = {}
        Dim sTmpUnknownPath As String
        Dim sTmpCsvPath As String
        Dim sFrom As String
        Dim sTo As String

        bRet = False

        sTmpUnknownPath = sUnknownPath & "\" & sDir
        sTmpCsvPath = sCSVPath & "\" & sDir
        sFrom = sTmpUnknownPath & "\" & sName
        sTo = sTmpCsvPath & "\" & sName

        ' When the source file does not exist, the function returns False and leaves sErrMsg as
        ' the caller passed it.
        If objFileIO.pfCheckFile(sFrom) Then

            If Not objFileIO.pfCheckDir(sTmpCsvPath) Then    '宛先のフォルダが有るかどうか
                If Not objFileIO.pfMakeDir(sTmpCsvPath) Then '無ければ作成
                    sErrMsg = clsLanguage.LanguageItemList(113) & sTmpCsvPath
                    Exit Function
                End If
            End If

            If Not objFileIO.pfCopyFile(sFrom, sTo, True) Then
                sErrMsg = clsLanguage.LanguageItemList(114) & sFrom
                Exit Function
            End If
            bRet = True
        End If
        CopyCsvData = bRet
    End Function

    ''' <summary>
    ''' CSVフォルダのデータ削除(UNKNOWNフォルダ)
    ''' </summary>
    Private Function DeleteCsvDataUnknown(ByVal sUnknownPath As String, ByVal sDir As String, ByVal sName As String, _
                                         ByRef sErrMsg As String) As Boolean
        Dim objFileIO As New clsFileIO
        Dim bRet As Boolean
        Dim sFileName() As String = {}
        Dim sTmpPath As String

        bRet = False

        sTmpPath = sUnknownPath & "\" + sDir + "\" + sName
        If objFileIO.pfCheckFile(sTmpPath) Then
            If objFileIO.pfDeleteFile(sTmpPath) Then
                ' 空のフォルダは削除
                ' ファイルが一つもなければ、フォルダを削除する
                sTmpPath = sUnknownPath & "\" + sDir
                If Not objFileIO.pfGetFiles(sTmpPath, "????????.CSV", sFileName) Then
                    sErrMsg = clsLanguage.LanguageItemList(116) & sTmpPath
                    Exit Function
                End If
                ' Only files matching the 8-character CSV pattern count here. Any other files in
                ' the folder do not stop the attempt to delete it.
                If sFileName.Length < 1 Then
                    If Not objFileIO.pfDeleteDir(sTmpPath) Then
                        sErrMsg = clsLanguage.LanguageItemList(115) & sTmpPath
                        Exit Function
                    End If
                End If
                bRet = True
            Else
                ' At this point sTmpPath still holds the file path, so the message names the file
                ' that could not be deleted.
                sErrMsg = clsLanguage.LanguageItemList(117) & sTmpPath
            End If
        End If

        DeleteCsvDataUnknown = bRet
    End Function

    ''' <summary>
    ''' CSVからUNKNOWNへコピー
    ''' </summary>
    Private Function CopyCsvToUnknown(ByVal sCsvPath As String, ByVal sUnknownPath As String, _
                                     ByVal sDate As String, ByVal sFileName As String, _
                                     ByRef sErrMsg As String) As Boolean
        ' Puts an assigned file back in UNKNOWN and then deletes its management record for the
        ' customer in txtKNo. It returns True only when both steps succeed, and it sets sErrMsg on
        ' each failure.
        Dim objDataAccess As New clsDataAccess
        Dim objFileIO As New clsFileIO
        Dim bRet As Boolean
        Dim sFileName1() As String = {}
        Dim sFrom As String
        Dim sTo As String

        bRet = False

        ' sCsvPath must end with a separator, because sDate is appended directly. sUnknownPath must
        ' not, because a separator is added here.
        sFrom = sCsvPath & sDate & "\" & sFileName
        sTo = sUnknownPath & "\" & sDate & "\" & sFileName

        ' A missing source file fails at once with the file name in sErrMsg, and no record is
        ' deleted.
        If objFileIO.pfCheckFile(sFrom) Then

            Dim sMakeDir As String = sUnknownPath & "\" & sDate

            ' Both branches copy the file. The first branch copies only after it has created the
            ' missing UNKNOWN subfolder.
            If Not objFileIO.pfCheckDir(sMakeDir) Then    '宛先のフォルダが有るかどうか
                If Not objFileIO.pfMakeDir(sMakeDir) Then '無ければ作成
                    sErrMsg = clsLanguage.LanguageItemList(119) & sUnknownPath & "\" & sDate
                    Exit Function
                End If
                If Not objFileIO.pfCopyFile(sFrom, sTo, True) Then
                    sErrMsg = clsLanguage.LanguageItemList(120) & sFrom
                    Exit Function
                End If
                bRet = True

            ElseIf objFileIO.pfCopyFile(sFrom, sTo, True) Then    'コピー先があればそのままコピー
                bRet = True
            Else
                sErrMsg = clsLanguage.LanguageItemList(120) & sFrom
                Exit Function
            End If
        Else
            sErrMsg = clsLanguage.LanguageItemList(121) & sFileName
            Exit Function
        End If

        ' The management record is deleted only once the file is back in UNKNOWN, so a failed
        ' copy leaves the measurement assigned.
        If Not objDataAccess.DeleteKeisokuKanri(txtKNo.Text, sDate, sFileName, frmMain.sArrSokutei) Then
            sErrMsg = clsLanguage.LanguageItemList(118) & txtKNo.Text & "," & sDate & "," & sFileName
            Exit Function
        End If

        objDataAccess = Nothing
        CopyCsvToUnknown = bRet
    End Function

    ''' <summary>
    ''' Colours the label by mode, red for "ERR", blue for "INFO" and black for anything else, then
    ''' sets its text. Callers pass an empty message to clear the label before starting an
    ''' operation.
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
#End Region

End Class

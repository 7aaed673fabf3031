' Draws the selected measurement data on a chart with two chart groups and manages the controls
' around it. The display button clears the chart and reads the checkboxes into a display-parameter
' structure through setDispPara_VA or setDispPara_P1. It then checks the selection and passes the
' chart, the parameters and csvKihon to the clsGraph routine for the data type (VA, VV, AA or P1,
' P2). BunkatuKihonData splits a multi-day dataset into per-day blocks and sets pMAXDAY.
' DayPageControl moves pCURDAY within 0..pMAXDAY and copies that day's block into csvKihon through
' copyKihonData, after which the before/next buttons redraw by calling the display handler. MsgOut
' colours and fills the status label that all of these report to.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Chart

Partial Public Class frmGraph
    Inherits System.Windows.Forms.Form


    '選択された計測データブロック情報

    '選択された計測データ単位：日時期間


    Private Sub btnGraphDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphDisp.Click
        ' Both helpers are created on each click and released at END_PROC, which every early exit
        ' jumps to.
        Dim clsGra As clsGraph = New clsGraph
        Dim dbACC As clsDataAccess = New clsDataAccess

        ' The status text is emptied in INFO mode first, so an old error does not stay on screen
        ' after a successful redraw.
        Call MsgOut(lblMsg, "INFO", "")
        ' Both chart groups are emptied before any check, so an early exit leaves a blank chart
        ' rather than the previous graph.
        Me.CChart.ChartGroups(0).ChartData.SeriesList.Clear()
        Me.CChart.ChartGroups(1).ChartData.SeriesList.Clear()
        Call clearHikakumoto()
        Me.grpKihonData.Visible = False
        Call clearKijunData()
        Me.grpKijunData.Visible = False
        ' DoEvents lets the cleared chart and hidden group boxes repaint before drawing starts.
        System.Windows.Forms.Application.DoEvents()


        If csvKihon.iDtCnt < 1 Then
            Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(340))
            GoTo END_PROC
        End If

        ' Every legend label is hidden before drawing, so none from the previous graph stays
        ' visible.
        lblHanreiDenatu.Visible = False
        lblHanreiDenryoku.Visible = False
        lblHanreiDenryu.Visible = False
        lblHanreiIV.Visible = False
        lblHanreiPV.Visible = False
        lblHanreiKihon.Visible = False
        lblHanreiHikaku.Visible = False
        lblHanreiKiso.Visible = False

        clsGra.frmGra = Me

        ''''''''''''''''''''''''''''''''''''''''
        '表示パラメータ設定
        ''''''''''''''''''''''''''''''''''''''''
        Dim dCap As clsDefine.GRAXY

        Dim CsvData As clsSTCData


        ' The type of the selected basic block picks the branch; any other value draws nothing and
        ' falls through to the cleanup.
        Select Case tSelectKihon.sSyubetu
            Case "VA", "VV", "AA"
                '表示パラメータの設定
                GraPara_VA = New clsDefine.GRAPARA_VA
                ' The structure is freshly created and setDispPara_VA only ever sets fields to 1,
                ' so the sum below is zero exactly when none of iDenatu, iDenryoku or iDenryu was
                ' selected.
                Call setDispPara_VA(GraPara_VA)
                If GraPara_VA.iDenatu + GraPara_VA.iDenryoku + GraPara_VA.iDenryu = 0 Then
                    Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(341))
                    GoTo END_PROC
                End If

                ' With two days or more (pMAXDAY is the last day's index) the date of the current
                ' day's first record is shown, and the graph is drawn in continuous mode.
                If Me.pMAXDAY > 0 Then
                    '連続データの場合、最初に表示されている時点の日付を表示する
                    lblRenzokuDate.Text = clsLanguage.DateToDispString(Me.csvKihon.tData(0).dtTime)
                    ' A False result only jumps to cleanup; no message is written here.
                    If clsGra.GraphDisp_VA(Me.CChart, GraPara_VA, csvKihon, True) = False Then
                        GoTo END_PROC
                    End If
                Else
                    If clsGra.GraphDisp_VA(Me.CChart, GraPara_VA, csvKihon, False) = False Then
                        GoTo END_PROC
                    End If
                End If

            Case "P1", "P2"
                '初期表示設定（ダミー）
                dCap.dX_MIN = 99999.9
                dCap.dX_MAX = 0
                dCap.dY_MIN = 99999.9
                dCap.dY_MAX = 0
                dCap.dY2_MIN = 99999.9
                dCap.dY2_MAX = 0

                '表示パラメータの設定
                GraPara_P1 = New clsDefine.GRAPARA_P1
                Call setDispPara_P1(GraPara_P1)
                ' The State of this object later decides whether panel values come from it or from
                ' a database lookup by sKatasiki.
                CsvData = New clsSTCData(Me.csvKihon.Header4, 6)
                ' At least one of iIV and iPV must be set, and when iIV is set one of iKihon or
                ' iKiso must also be set. For example, IV checked with neither sub-option stops at
                ' the second check.
                If GraPara_P1.iIV + GraPara_P1.iPV = 0 Then
                    Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(342))
                    GoTo END_PROC
                End If
                If GraPara_P1.iIV = 1 AndAlso GraPara_P1.iKihon + GraPara_P1.iKiso = 0 Then
                    Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(343))
                    GoTo END_PROC
                End If


                ' With comparison enabled but no comparison block type selected, only the basic
                ' data is drawn, with the last argument False.
                If chkHikaku.Checked = True Then
                    If tSelectHikaku.sSyubetu = "" Then
                        If clsGra.GraphDisp_P1(Me.CChart, GraPara_P1, Me.PanelInf, dCap, Me.csvKihon, False) = False Then
                            GoTo END_PROC
                        End If
                    Else
                        'データチェック
                        If Me.csvHikaku.iDtCnt < 1 Then
                            Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(344))
                            GoTo END_PROC
                        Else
                            '0548/新規生成、保存データともに表示
                            GraPara_P1.iKiso = 1
                            ' The comparison view forces iKiso on and iKihon and iPV off, then
                            ' mirrors this onto the checkboxes so the form matches what is drawn.
                            ' Unchecking chkPVTokusei here raises its CheckedChanged handler,
                            ' which, because a comparison type is selected, applies the same
                            ' combination again.
                            GraPara_P1.iKihon = 0
                            GraPara_P1.iPV = 0
                            Me.chkKisoTokusei.Checked = True
                            Me.chkKihonData.Checked = False
                            Me.chkPVTokusei.Checked = False

                            ' A State of True takes the panel values from CsvData and blanks model
                            ' and maker. Otherwise the model name must be non-blank and is looked
                            ' up with GetPanelInfKatasiki into PanelInf.
                            If CsvData.State = True Then
                                '0548/新規計測データの場合
                                With Me.PanelInf
                                    .sPanelKata = String.Empty
                                    .sPanelMaker = String.Empty

                                    .fTanraku = CsvData.Tanraku
                                    .fKaihou = CsvData.Kaihou
                                    .fTyokuretu = CsvData.Tyokuretu
                                    .fKyokusen = CsvData.Kyokusen
                                End With
                            Else
                                'パネル情報取得
                                If Me.tSelectKihon.sKatasiki.Trim = "" Then
                                    'TK:447 open an avoid intermittent error
                                    Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(345))
                                    GoTo END_PROC
                                ElseIf dbACC.GetPanelInfKatasiki(Me.tSelectKihon.sKatasiki, Me.PanelInf, frmMain.sArrPanel) = False Then
                                    Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(346))
                                    GoTo END_PROC
                                End If
                            End If
                            ' The basic data is drawn first with True; the comparison data
                            ' csvHikaku is added by GraphDisp_P1_DF only if that first call
                            ' succeeded.
                            If clsGra.GraphDisp_P1(Me.CChart, GraPara_P1, Me.PanelInf, dCap, Me.csvKihon, True) = False Then
                                GoTo END_PROC
                            Else
                                If clsGra.GraphDisp_P1_DF(Me.CChart, GraPara_P1, Me.PanelInf, dCap, Me.csvHikaku) = False Then
                                    GoTo END_PROC
                                End If
                            End If
                        End If
                    End If
                Else
                    '新規生成、保存データともに表示
                    If GraPara_P1.iKiso = 1 Then
                        If CsvData.State = True Then
                            '新規計測データの場合
                            'パネル情報をため入れ
                            With Me.PanelInf
                                .sPanelKata = String.Empty
                                .sPanelMaker = String.Empty

                                .fTanraku = CsvData.Tanraku
                                .fKaihou = CsvData.Kaihou
                                .fTyokuretu = CsvData.Tyokuretu
                                .fKyokusen = CsvData.Kyokusen
                            End With
                        Else
                            'パネル情報取得
                            If Me.tSelectKihon.sKatasiki.Trim = "" Then
                                'TK:447 open an avoid intermittent error
                                Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(345))
                                GoTo END_PROC
                            ElseIf dbACC.GetPanelInfKatasiki(Me.tSelectKihon.sKatasiki, Me.PanelInf, frmMain.sArrPanel) = False Then
                                Call MsgOut(lblMsg, "ERR", clsLanguage.LanguageItemList(346))
                                GoTo END_PROC
                            End If
                        End If
                    End If
                    If clsGra.GraphDisp_P1(Me.CChart, GraPara_P1, Me.PanelInf, dCap, Me.csvKihon, False) = False Then
                        'TK-894 error must display error, but processing continue
                    End If
                End If
        End Select


        'リソース解放
END_PROC:
        ' Reached both by normal completion and by every GoTo, so both helper references are
        ' always released.
        dbACC = Nothing
        clsGra = Nothing
    End Sub


    ''' <summary>
    ''' Works on the caller's structure by reference and only sets fields to 1, never back to 0, so
    ''' it depends on the caller passing a freshly created structure.
    ''' </summary>
    Private Sub setDispPara_VA(ByRef GraPara_VA As clsDefine.GRAPARA_VA)
        Dim DTCnt As Integer = 0

        If Me.chkST1_ST.Checked = True Then GraPara_VA.iST1 = 1
        If Me.chkST2_ST.Checked = True Then GraPara_VA.iST2 = 1
        If Me.chkST3_ST.Checked = True Then GraPara_VA.iST3 = 1
        If Me.chkST4_ST.Checked = True Then GraPara_VA.iST4 = 1

        If Me.chkDenatu.Checked = True Then
            DTCnt = DTCnt + 1
            GraPara_VA.iDenatu = 1
        End If
        If Me.chkDenryu.Checked = True Then
            DTCnt = DTCnt + 1
            GraPara_VA.iDenryu = 1
        End If
        ' When both of the first two items are checked, chkDenryoku is unchecked before it is
        ' read. For example, with all three checked, DTCnt is 2 and the result is iDenatu=1,
        ' iDenryu=1, iDenryoku=0.
        If DTCnt > 1 Then
            Me.chkDenryoku.Checked = False
        End If
        If Me.chkDenryoku.Checked = True Then GraPara_VA.iDenryoku = 1

    End Sub

    ''' <summary>
    ''' Maps each checked box to 1 and leaves the rest untouched, like setDispPara_VA, so a new
    ''' structure must be passed in.
    ''' </summary>
    Private Sub setDispPara_P1(ByRef GraPara_P1 As clsDefine.GRAPARA_P1)
        If Me.chkST1_TK.Checked = True Then GraPara_P1.iST1 = 1
        If Me.chkST2_TK.Checked = True Then GraPara_P1.iST2 = 1
        If Me.chkST3_TK.Checked = True Then GraPara_P1.iST3 = 1
        If Me.chkST4_TK.Checked = True Then GraPara_P1.iST4 = 1

        If Me.chkIVTokusei.Checked = True Then GraPara_P1.iIV = 1
        If Me.chkPVTokusei.Checked = True Then GraPara_P1.iPV = 1

        If Me.chkKihonData.Checked = True Then GraPara_P1.iKihon = 1
        If Me.chkKisoTokusei.Checked = True Then GraPara_P1.iKiso = 1

    End Sub


    ''' <summary>
    ''' Checking IV defaults to Kihon checked and Kiso unchecked. If PV is also checked, both
    ''' sub-options are hidden but Kihon stays checked, so setDispPara_P1 still reports iKihon=1 and
    ''' the IV check in the display handler passes. Unchecking IV clears and hides both.
    ''' </summary>
    Private Sub chkIVTokusei_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIVTokusei.CheckedChanged
        If chkIVTokusei.Checked = True Then
            'ストロークツールの場合、デフォルトは「基本データ」チェック
            Me.chkKihonData.Checked = True
            Me.chkKisoTokusei.Checked = False
            Me.chkKihonData.Visible = True
            Me.chkKisoTokusei.Visible = True

            '基本データと性能データが両方選択されている場合

            If Me.chkPVTokusei.Checked = True Then
                'I-V特性
                Me.chkKihonData.Visible = False
                Me.chkKisoTokusei.Visible = False
            End If
        Else
            Me.chkKihonData.Checked = False
            Me.chkKisoTokusei.Checked = False
            Me.chkKihonData.Visible = False
            Me.chkKisoTokusei.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The behaviour depends on whether a comparison block type is selected; this handler also runs
    ''' when the display handler or this handler itself changes chkPVTokusei.
    ''' </summary>
    Private Sub chkPVTokusei_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPVTokusei.CheckedChanged
        If Me.tSelectHikaku.sSyubetu = "" Then
            If chkPVTokusei.Checked = True Then
                Me.chkKihonData.Checked = False
                Me.chkKisoTokusei.Checked = False
                Me.chkKihonData.Visible = False
                Me.chkKisoTokusei.Visible = False

                ' Kihon is re-checked while hidden so that IV without visible sub-options still
                ' satisfies the iKihon+iKiso check when graphing.
                If chkIVTokusei.Checked = True Then
                    Me.chkKihonData.Checked = True
                End If
            Else
                'チェックを外す時はデフォルト：基本データチェック
                Me.chkKihonData.Checked = True
                Me.chkKisoTokusei.Checked = False
                Me.chkKihonData.Visible = True
                Me.chkKisoTokusei.Visible = True
            End If
        Else
            'データ比較対象が選択してあるときの基本データ、基本特性模擬データのチェックケース（NO54）
            Me.chkIVTokusei.Checked = True
            ' If PV was checked, this assignment re-enters this handler, which takes the same
            ' branch and sets the same values.
            Me.chkPVTokusei.Checked = False
            Me.chkKihonData.Checked = False
            Me.chkKisoTokusei.Checked = True
            Me.chkKihonData.Visible = True
            Me.chkKisoTokusei.Visible = True
        End If

    End Sub

    Private Sub chkKihonData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKihonData.CheckedChanged

    End Sub


    ''' <summary>
    ''' The page is set to landscape, and the first Letter-sized paper (English US) or A4 paper
    ''' (other languages) the printer offers is chosen. If neither is found, the printer's default
    ''' size stays.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrtDlg As System.Windows.Forms.PrintDialog = New PrintDialog
        Dim PrtDoc As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument
        Dim hardCopy As NonHCopyNet.HardCopyClass = New NonHCopyNet.HardCopyClass()

        PrtDlg.Document = PrtDoc

        If PrtDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrtDoc.DefaultPageSettings.Landscape = True

            For Each p As System.Drawing.Printing.PaperSize In PrtDoc.PrinterSettings.PaperSizes

                If clsLanguage.LanguageType.Equals(CInt(clsLanguage.LanguageKind.English_US)) Then
                    If p.Kind = Printing.PaperKind.Letter Then
                        PrtDoc.DefaultPageSettings.PaperSize = p
                        Exit For
                    End If
                Else
                    If p.Kind = Printing.PaperKind.A4 Then
                        PrtDoc.DefaultPageSettings.PaperSize = p
                        Exit For
                    End If
                End If
            Next
            ' DoEvents and a 500 ms pause let the form repaint where the dialog was before
            ' HardCopy runs.
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
            hardCopy.HardCopy(True, PrtDoc)
        End If

    End Sub

    ''' <summary>
    ''' 計測日時の違う計測データを配列に格納する関数
    ''' </summary>
    ''' <param name="pData">計測データ</param>
    ''' <param name="pDataDay">生成された日付単位計測データ配列</param>
    ''' <returns>計測期間が2日以上か、1日かを示す論理値が返る。</returns>
    ''' <remarks></remarks>
    Private Function BunkatuKihonData(ByVal pData As clsDefine.CsvData, ByRef pDataDay() As clsDefine.CsvData) As Boolean
        ' Records are grouped by change of day in the yyyyMMdd key, so each run of same-day
        ' records forms one block. For example, records on day 1, day 1, day 2 give pMAXDAY=1,
        ' block 0 with iDtCnt 2, block 1 with iDtCnt 1, and a result of True. A single-day set
        ' leaves pMAXDAY at 0 and returns False.
        Dim ii As Integer
        BunkatuKihonData = False

        ' Starting at -1 lets the first record's day change raise pMAXDAY to index 0.
        Me.pMAXDAY = -1

        Dim sDAY As String = ""
        Dim iDTCnt As Integer

        ' Element 0 receives the headers up front, so pDataDay holds one element even when pData
        ' has no records.
        ReDim pDataDay(0)
        pDataDay(0).sDtType = pData.sDtType
        pDataDay(0).Header1 = pData.Header1
        pDataDay(0).Header2 = pData.Header2
        pDataDay(0).Header3 = pData.Header3
        pDataDay(0).Header4 = pData.Header4
        pDataDay(0).Header5 = pData.Header5
        pDataDay(0).Header6 = pData.Header6

        iDTCnt = 0
        For ii = 0 To pData.iDtCnt - 1

            If sDAY = pData.tData(ii).dtTime.ToString("yyyyMMdd") Then
                ReDim Preserve pDataDay(Me.pMAXDAY).tData(ii)
                ReDim pDataDay(Me.pMAXDAY).tData(ii).fData(pData.tData(ii).fData.Length)
                pDataDay(Me.pMAXDAY).tData(iDTCnt).dtTime = pData.tData(ii).dtTime
                pDataDay(Me.pMAXDAY).tData(iDTCnt).fData = pData.tData(ii).fData
                iDTCnt = iDTCnt + 1
                pDataDay(Me.pMAXDAY).iDtCnt = iDTCnt
            Else
                sDAY = pData.tData(ii).dtTime.ToString("yyyyMMdd")
                iDTCnt = 0
                Me.pMAXDAY = Me.pMAXDAY + 1
                ReDim Preserve pDataDay(Me.pMAXDAY)
                pDataDay(Me.pMAXDAY).sDtType = pData.sDtType
                pDataDay(Me.pMAXDAY).Header1 = pData.Header1
                pDataDay(Me.pMAXDAY).Header2 = pData.Header2
                pDataDay(Me.pMAXDAY).Header3 = pData.Header3
                pDataDay(Me.pMAXDAY).Header4 = pData.Header4
                pDataDay(Me.pMAXDAY).Header5 = pData.Header5
                pDataDay(Me.pMAXDAY).Header6 = pData.Header6
                ReDim Preserve pDataDay(Me.pMAXDAY).tData(ii)
                ReDim pDataDay(Me.pMAXDAY).tData(ii).fData(pData.tData(ii).fData.Length)

                pDataDay(Me.pMAXDAY).tData(iDTCnt).dtTime = pData.tData(ii).dtTime
                pDataDay(Me.pMAXDAY).tData(iDTCnt).fData = pData.tData(ii).fData
                iDTCnt = iDTCnt + 1
                pDataDay(Me.pMAXDAY).iDtCnt = iDTCnt
            End If
        Next
        '２日分以上ある場合、連続データ有り、期間制御ボタンを表示する
        If Me.pMAXDAY > 0 Then
            BunkatuKihonData = True
        End If

    End Function

    ''' <summary>
    ''' Copies the headers and the record count, then the time and fData of each record. Any
    ''' exception makes the result False, though DayPageControl does not check it.
    ''' </summary>
    Private Function copyKihonData(ByVal pDataDay As clsDefine.CsvData, ByRef pData As clsDefine.CsvData)
        copyKihonData = True
        Try
            pData.sDtType = pDataDay.sDtType
            pData.Header1 = pDataDay.Header1
            pData.Header2 = pDataDay.Header2
            pData.Header3 = pDataDay.Header3
            pData.Header4 = pDataDay.Header4
            pData.Header5 = pDataDay.Header5
            pData.Header6 = pDataDay.Header6
            pData.iDtCnt = pDataDay.iDtCnt

            For ii As Integer = 0 To pDataDay.iDtCnt - 1
                ReDim Preserve pData.tData(ii)
                ReDim pData.tData(ii).fData(pDataDay.tData(ii).fData.Length)
                pData.tData(ii).dtTime = pDataDay.tData(ii).dtTime
                pData.tData(ii).fData = pDataDay.tData(ii).fData
            Next
        Catch ex As Exception
            copyKihonData = False
        End Try
    End Function

    ''' <summary>
    ''' 日時期間制御ビジビリティ操作
    ''' </summary>
    ''' <param name="bAction"></param>
    ''' <remarks></remarks>
    Private Sub RenzokuDispControl(ByVal bAction As Boolean)

        ' The date label and both paging buttons always share the same visibility.
        Me.lblRenzokuDate.Visible = bAction
        Me.btnRenzokuBefore.Visible = bAction
        Me.btnRenzokuNext.Visible = bAction

    End Sub

    ''' <summary>
    ''' Redraws only when DayPageControl accepted the move and replaced csvKihon.
    ''' </summary>
    Private Sub btnRenzokuBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenzokuBefore.Click
        If DayPageControl(-1) Then
            Call btnGraphDisp_Click(sender, e)
        End If

    End Sub

    Private Sub btnRenzokuNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenzokuNext.Click
        If DayPageControl(1) Then
            Call btnGraphDisp_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Ｇｒａｐｈされている日時の前後の日付データにページをめくる
    ''' </summary>
    ''' <param name="iAction"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DayPageControl(ByVal iAction As Integer) As Boolean
        ' A step past either end puts pCURDAY back on the bound, shows an error and returns False,
        ' leaving csvKihon unchanged. For example, with pMAXDAY=2 and pCURDAY=2, Next gives 3,
        ' which is reset to 2, and no redraw follows.
        DayPageControl = False
        Call MsgOut(Me.lblMsg, "INFO", "")
        Me.pCURDAY = Me.pCURDAY + iAction

        If Me.pCURDAY < 0 Then
            Me.pCURDAY = 0
            Call MsgOut(Me.lblMsg, "ERR", clsLanguage.LanguageItemList(347))
            Exit Function
        ElseIf Me.pCURDAY > Me.pMAXDAY Then
            Me.pCURDAY = Me.pMAXDAY
            Call MsgOut(Me.lblMsg, "ERR", clsLanguage.LanguageItemList(348))
            Exit Function
        End If

        Call copyKihonData(Me.pcsvKihonDay(Me.pCURDAY), Me.csvKihon)
        DayPageControl = True

    End Function

    ''' <summary>
    ''' ERR shows the text in red, INFO in blue and any other mode in black; the text is always
    ''' replaced, so INFO with an empty string clears the label.
    ''' </summary>
    Public Sub MsgOut(ByVal objMsg As System.Windows.Forms.Label, ByVal sMode As String, ByVal sMsg As String)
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

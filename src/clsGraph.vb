Option Explicit On

Imports C1.Win.C1Chart

'*********************************************************************************
' グラフ表示クラス
'   frmGraph のチャートに計測データのグラフを描き、特性値と凡例を表示する。
'   コードに書かれていない列の並びは、次のとおりとする。
'     VA/VV/AA：時刻の後、ストリングごとに3列（電圧、電流、電力）
'               STn → fData((n-1)*3)、fData((n-1)*3+1)、fData((n-1)*3+2)
'     P1/P2   ：時刻の後、ストリングごとに4列（電圧、電流、残りの2列は使わない）
'               STn → fData((n-1)*4)、fData((n-1)*4+1)
'     日射量[W/m2] = Header4(1)、温度[℃] = Header4(3)（詳細データの日射量、温度の欄）
'*********************************************************************************
Public Class clsGraph

    ''' <summary>
    ''' The form whose chart, labels and message line every method here reads or writes, so it must
    ''' be assigned before any GraphDisp call.
    ''' </summary>
    Public frmGra As frmGraph           '表示先の画面

    '基準状態（STC）
    Private Const STC_NISSYA As Double = 1000       '日射量[W/m2]
    ''' <summary>
    ''' Used with STC_NISSYA only in the IEC 60891 conversion in DrawP1, as the target temperature
    ''' the measured curve is moved to.
    ''' </summary>
    Private Const STC_ONDO As Double = 25           '温度[℃]
    '空欄のセル（clsFileIO.pfReadCsv が入れる値）
    Private Const KUURAN As Single = -99.9F

    'I-V特性値
    Private Structure TOKUSEI
        ''' <summary>
        ''' A new TOKUSEI starts with every field at 0, which GetTokusei relies on as the starting
        ''' value of its maximum searches.
        ''' </summary>
        Dim dIsc As Double
        Dim dVoc As Double
        Dim dPm As Double
        Dim dIpm As Double
        Dim dVpm As Double
    End Structure

    '*********************************************************************************
    'VA/VV/AA グラフ表示（電圧、電流、電力の時間変化）
    '［引　数］CChart：チャート、GraPara：表示パラメータ、csv：計測データ
    '          bRenzoku：複数日のデータを1日ずつ表示しているとき True
    '［戻り値］True：表示、False：エラー（メッセージ表示済み）
    '*********************************************************************************
    Public Function GraphDisp_VA(ByVal CChart As C1Chart, ByVal GraPara As clsDefine.GRAPARA_VA, _
                                 ByVal csv As clsDefine.CsvData, ByVal bRenzoku As Boolean) As Boolean
        ' Index n is string ST(n+1), and a value of 1 marks it selected; the same four-flag array
        ' is built in GraphDisp_P1 and DrawP1.
        Dim iST() As Integer = {GraPara.iST1, GraPara.iST2, GraPara.iST3, GraPara.iST4}
        Dim iKomoku As New List(Of Integer)     '表示項目（0:電圧 1:電流 2:電力）1つ目は左軸、2つ目は右軸
        Dim lblHanrei() As Label = {frmGra.lblHanreiDenatu, frmGra.lblHanreiDenryu, frmGra.lblHanreiDenryoku}
        Dim dX As List(Of Double)
        Dim dY As List(Of Double)
        Dim dYMin As Double
        Dim dYMax As Double
        Dim dtFrom As Date
        Dim dtTo As Date
        Dim i As Integer
        Dim k As Integer
        Dim n As Integer

        GraphDisp_VA = False
        ' When no string is selected, the error is shown and the chart is left untouched.
        If Array.IndexOf(iST, 1) < 0 Then
            frmGra.MsgOut(frmGra.lblMsg, "ERR", CStr(LanguageItemList(475)))   'ストリングを選択してください
            Exit Function
        End If
        ' The order of adding fixes the axes: the first checked item goes to group 0 (left axis),
        ' the second to group 1 (right axis), with voltage ahead of current ahead of power.
        If GraPara.iDenatu = 1 Then iKomoku.Add(0)
        If GraPara.iDenryu = 1 Then iKomoku.Add(1)
        If GraPara.iDenryoku = 1 Then iKomoku.Add(2)

        '時間軸（連続データは表示する日の0時～24時）
        dtFrom = csv.tData(0).dtTime
        dtTo = csv.tData(csv.iDtCnt - 1).dtTime
        ' In continuous mode the axis always spans the whole day of the first sample, e.g. 06:12
        ' on one day gives 00:00 to 00:00 the next day, whatever the last sample time is.
        If bRenzoku Then
            dtFrom = dtFrom.Date
            dtTo = dtFrom.AddDays(1)
        End If

        ' Only two chart groups exist, so when all three items are checked, power is not drawn.
        For k = 0 To Math.Min(iKomoku.Count, 2) - 1
            ' Starting both limits at 0 keeps zero inside the Y range even when every value is
            ' positive or every value is negative.
            dYMin = 0
            dYMax = 0
            For n = 0 To 3
                If iST(n) = 1 Then
                    dX = New List(Of Double)
                    dY = New List(Of Double)
                    For i = 0 To csv.iDtCnt - 1
                        ' Column index is string offset plus item, e.g. ST2 current reads
                        ' fData(1*3+1) = fData(4); blank cells are skipped, so a line joins across
                        ' gaps.
                        If csv.tData(i).fData(n * 3 + iKomoku(k)) <> KUURAN Then
                            ' X values are OLE dates because the series list is switched to TimeX
                            ' below.
                            dX.Add(csv.tData(i).dtTime.ToOADate())
                            dY.Add(csv.tData(i).fData(n * 3 + iKomoku(k)))
                            dYMin = Math.Min(dYMin, dY(dY.Count - 1))
                            dYMax = Math.Max(dYMax, dY(dY.Count - 1))
                        End If
                    Next
                    ' One series per selected string, coloured like the string's label on the
                    ' form.
                    CChart.ChartGroups(k).ChartData.SeriesList.Add(dX.ToArray(), dY.ToArray(), STColor(n))
                End If
            Next
            With CChart.ChartGroups(k).ChartData.SeriesList
                .TimeX = True
                .MinX = dtFrom.ToOADate()
                .MaxX = dtTo.ToOADate()
                .MinY = dYMin
                .MaxY = dYMax
            End With
            ' The legend is indexed by item, not by axis, so it matches the item drawn.
            lblHanrei(iKomoku(k)).Visible = True
        Next

        GraphDisp_VA = True
    End Function

    '*********************************************************************************
    'P1/P2 グラフ表示（I-V特性、P-V特性）と特性値の表示
    '［引　数］CChart：チャート、GraPara：表示パラメータ、PanelInf：パネルの係数
    '          dCap：軸の最小、最大（呼び出しをまたいで広げる）、csv：計測データ
    '          bHikaku：比較データと並べて描くとき True
    '［戻り値］True：表示、False：エラー（メッセージ表示済み）
    '*********************************************************************************
    Public Function GraphDisp_P1(ByVal CChart As C1Chart, ByVal GraPara As clsDefine.GRAPARA_P1, ByVal PanelInf As clsDefine.PANEL, _
                                 ByRef dCap As clsDefine.GRAXY, ByVal csv As clsDefine.CsvData, ByVal bHikaku As Boolean) As Boolean
        Dim iST() As Integer = {GraPara.iST1, GraPara.iST2, GraPara.iST3, GraPara.iST4}
        Dim tKihon(3) As TOKUSEI
        Dim tKijun(3) As TOKUSEI
        'P-V特性だけのとき（基本データ、基準特性の指定なし）は測定データを描く
        Dim bKihon As Boolean = (GraPara.iKihon = 1 Or GraPara.iKiso = 0)
        Dim bKiso As Boolean = (GraPara.iKiso = 1)
        Dim dPm As Double = 0
        Dim dPmKJ As Double = 0
        Dim n As Integer

        ' Clearing the ratio first means a failed draw or an unchecked standard characteristic
        ' leaves no ratio from an earlier display.
        GraphDisp_P1 = False
        frmGra.lblSaidaiHiritu.Text = ""
        ' DrawP1 fills tKihon and tKijun for each selected string; unselected entries stay at
        ' zero.
        If DrawP1(CChart, GraPara, PanelInf, dCap, csv, bKihon, bKiso, False, tKihon, tKijun) = False Then
            Exit Function
        End If

        '特性値
        For n = 0 To 3
            If iST(n) = 1 Then
                If bKihon Then DispTokusei(n + 1, "", tKihon(n))
                If bKiso Then DispTokusei(n + 1, "_KJ", tKijun(n))
                ' Maximum powers are summed over the selected strings only; without the standard
                ' characteristic the tKijun values stay zero, so no ratio is shown.
                dPm = dPm + tKihon(n).dPm
                dPmKJ = dPmKJ + tKijun(n).dPm
            End If
        Next
        '最大電力量比率（測定データの最大電力 ÷ 基準特性の最大電力）
        If bKiso And dPmKJ > 0 Then
            ' Percentage with two decimals, e.g. measured 3000 W against standard 3600 W gives
            ' "83.33".
            frmGra.lblSaidaiHiritu.Text = (dPm / dPmKJ * 100).ToString("0.00")
        End If

        '基準特性の値は測定データの値の場所に出す（両方描いたときは基準特性の値）
        frmGra.grpKijunData.Location = frmGra.grpKihonData.Location
        frmGra.grpKihonData.Visible = bKihon And Not bKiso
        frmGra.grpKijunData.Visible = bKiso
        frmGra.lblHanreiIV.Visible = (GraPara.iIV = 1)
        frmGra.lblHanreiPV.Visible = (GraPara.iPV = 1)
        ' The measured-data legend also shows when a comparison is drawn.
        frmGra.lblHanreiKihon.Visible = bKihon Or bHikaku
        frmGra.lblHanreiKiso.Visible = bKiso

        GraphDisp_P1 = True
    End Function

    '*********************************************************************************
    'P1/P2 比較データの基準特性を同じチャートに描く
    '［引　数］GraphDisp_P1 と同じ（csv は比較データ）
    '［戻り値］True：表示、False：エラー（メッセージ表示済み）
    '*********************************************************************************
    Public Function GraphDisp_P1_DF(ByVal CChart As C1Chart, ByVal GraPara As clsDefine.GRAPARA_P1, ByVal PanelInf As clsDefine.PANEL, _
                                    ByRef dCap As clsDefine.GRAXY, ByVal csv As clsDefine.CsvData) As Boolean
        Dim tKihon(3) As TOKUSEI
        Dim tKijun(3) As TOKUSEI

        ' Only the comparison's standard characteristic is drawn, in a light colour; dCap is
        ' passed by reference, so the axis range grows to cover both this call and the earlier one
        ' on the same chart.
        GraphDisp_P1_DF = DrawP1(CChart, GraPara, PanelInf, dCap, csv, False, True, True, tKihon, tKijun)
        ' The comparison legend follows the result, so it hides again when the draw fails.
        frmGra.lblHanreiHikaku.Visible = GraphDisp_P1_DF
    End Function

    '*********************************************************************************
    'P1/P2 1計測分の線を描き、ストリングごとの特性値を返す
    '［引　数］bKihon：測定データを描く、bKiso：基準特性を描く、bDF：比較データ
    '          tKihon、tKijun：測定データ、基準特性の特性値（戻り）
    '［戻り値］True：描画、False：エラー（メッセージ表示済み）
    '*********************************************************************************
    Private Function DrawP1(ByVal CChart As C1Chart, ByVal GraPara As clsDefine.GRAPARA_P1, ByVal PanelInf As clsDefine.PANEL, _
                            ByRef dCap As clsDefine.GRAXY, ByVal csv As clsDefine.CsvData, _
                            ByVal bKihon As Boolean, ByVal bKiso As Boolean, ByVal bDF As Boolean, _
                            ByRef tKihon() As TOKUSEI, ByRef tKijun() As TOKUSEI) As Boolean
        Dim iST() As Integer = {GraPara.iST1, GraPara.iST2, GraPara.iST3, GraPara.iST4}
        Dim dNissya As Double = 0
        Dim dOndo As Double = 0
        Dim dV() As Double
        Dim dI() As Double
        Dim dV2() As Double
        Dim dI2() As Double
        Dim lstV As List(Of Double)
        Dim lstI As List(Of Double)
        Dim i As Integer
        Dim n As Integer

        DrawP1 = False
        ' The same selection check as GraphDisp_VA, repeated because GraphDisp_P1_DF calls this
        ' directly.
        If Array.IndexOf(iST, 1) < 0 Then
            frmGra.MsgOut(frmGra.lblMsg, "ERR", CStr(LanguageItemList(475)))   'ストリングを選択してください
            Exit Function
        End If
        ' The conversion needs irradiance and temperature from the detail header; the irradiance
        ' must be above zero because it is divided into 1000 below.
        If bKiso Then
            If csv.Header4.Length < 4 OrElse Double.TryParse(csv.Header4(1), dNissya) = False _
            OrElse Double.TryParse(csv.Header4(3), dOndo) = False OrElse dNissya <= 0 Then
                frmGra.MsgOut(frmGra.lblMsg, "ERR", CStr(LanguageItemList(476)))   '日射量、温度がないため基準特性を求められません
                Exit Function
            End If
        End If

        For n = 0 To 3
            If iST(n) = 1 Then
                '電圧、電流（空欄の行は除き、電圧の昇順に並べる）
                lstV = New List(Of Double)
                lstI = New List(Of Double)
                For i = 0 To csv.iDtCnt - 1
                    ' A row is used only when both voltage and current are present for that
                    ' string.
                    If csv.tData(i).fData(n * 4) <> KUURAN And csv.tData(i).fData(n * 4 + 1) <> KUURAN Then
                        lstV.Add(csv.tData(i).fData(n * 4))
                        lstI.Add(csv.tData(i).fData(n * 4 + 1))
                    End If
                Next
                dV = lstV.ToArray()
                dI = lstI.ToArray()
                ' Array.Sort with two arrays sorts voltages and moves each current with its
                ' voltage, giving GetTokusei the ascending order it requires.
                Array.Sort(dV, dI)
                ' Computed even when measured data is not drawn, because its Isc feeds the
                ' conversion below.
                tKihon(n) = GetTokusei(dV, dI)
                If bKihon Then
                    AddCurve(CChart, GraPara, dCap, dV, dI, STColor(n))
                End If

                If bKiso Then
                    '基準状態への換算（IEC 60891 手順1）
                    '  I2 = I1 + Isc1 × (1000 / G1 - 1) + α × (25 - T1)
                    '  V2 = V1 - Rs × (I2 - I1) - K × I2 × (25 - T1) + β × (25 - T1)
                    ReDim dV2(dV.Length - 1)
                    ReDim dI2(dI.Length - 1)
                    For i = 0 To dV.Length - 1
                        ' Example: G1 = 800, Isc = 8 and T1 = 25 give I2 = I1 + 8 × (1000/800 − 1)
                        ' = I1 + 2, and the temperature terms drop out, so V2 = V1 − fTyokuretu ×
                        ' 2.
                        dI2(i) = dI(i) + tKihon(n).dIsc * (STC_NISSYA / dNissya - 1) + PanelInf.fTanraku * (STC_ONDO - dOndo)
                        dV2(i) = dV(i) - PanelInf.fTyokuretu * (dI2(i) - dI(i)) _
                               - PanelInf.fKyokusen * dI2(i) * (STC_ONDO - dOndo) + PanelInf.fKaihou * (STC_ONDO - dOndo)
                    Next
                    tKijun(n) = GetTokusei(dV2, dI2)
                    '基準特性は暗い色、比較データの基準特性は明るい色
                    If bDF Then
                        AddCurve(CChart, GraPara, dCap, dV2, dI2, ControlPaint.Light(STColor(n)))
                    Else
                        AddCurve(CChart, GraPara, dCap, dV2, dI2, ControlPaint.Dark(STColor(n)))
                    End If
                End If
            End If
        Next

        '軸の範囲（0から）
        For i = 0 To 1
            With CChart.ChartGroups(i).ChartData.SeriesList
                .TimeX = False
                ' Both groups share one X range, starting at 0 unless a value lies below it.
                .MinX = Math.Min(0, dCap.dX_MIN)
                .MaxX = dCap.dX_MAX
            End With
        Next
        ' The left axis holds current and the right axis holds power, each starting at 0 or lower.
        CChart.ChartGroups(0).ChartData.SeriesList.MinY = Math.Min(0, dCap.dY_MIN)
        CChart.ChartGroups(0).ChartData.SeriesList.MaxY = dCap.dY_MAX
        CChart.ChartGroups(1).ChartData.SeriesList.MinY = Math.Min(0, dCap.dY2_MIN)
        CChart.ChartGroups(1).ChartData.SeriesList.MaxY = dCap.dY2_MAX

        DrawP1 = True
    End Function

    '*********************************************************************************
    '線を足す：I-V特性はグループ0（左軸）、P-V特性はグループ1（右軸）。dCap を広げる
    '*********************************************************************************
    Private Sub AddCurve(ByVal CChart As C1Chart, ByVal GraPara As clsDefine.GRAPARA_P1, ByRef dCap As clsDefine.GRAXY, _
                         ByVal dV() As Double, ByVal dI() As Double, ByVal LineColor As Color)
        ' Power per point is voltage times current.
        Dim dP(dV.Length - 1) As Double
        Dim i As Integer

        For i = 0 To dV.Length - 1
            dP(i) = dV(i) * dI(i)
            ' X limits always widen, but each Y limit widens only for the curve type that is
            ' drawn, so an unchecked type does not stretch its axis.
            dCap.dX_MIN = Math.Min(dCap.dX_MIN, dV(i))
            dCap.dX_MAX = Math.Max(dCap.dX_MAX, dV(i))
            If GraPara.iIV = 1 Then
                dCap.dY_MIN = Math.Min(dCap.dY_MIN, dI(i))
                dCap.dY_MAX = Math.Max(dCap.dY_MAX, dI(i))
            End If
            If GraPara.iPV = 1 Then
                dCap.dY2_MIN = Math.Min(dCap.dY2_MIN, dP(i))
                dCap.dY2_MAX = Math.Max(dCap.dY2_MAX, dP(i))
            End If
        Next
        ' I-V goes to group 0 and P-V to group 1, the same groups DrawP1 sets the axis limits on.
        If GraPara.iIV = 1 Then CChart.ChartGroups(0).ChartData.SeriesList.Add(dV, dI, LineColor)
        If GraPara.iPV = 1 Then CChart.ChartGroups(1).ChartData.SeriesList.Add(dV, dP, LineColor)
    End Sub

    '*********************************************************************************
    '特性値：Isc = 最大電流、Pm = 最大電力（そのときの Ipm、Vpm）
    '        Voc = 電流が0になる電圧（0まで届かない線は最後の2点から延ばす）
    '［引　数］dV、dI：電圧の昇順に並んだ点
    '*********************************************************************************
    Private Function GetTokusei(ByVal dV() As Double, ByVal dI() As Double) As TOKUSEI
        Dim tVal As New TOKUSEI
        Dim i As Integer

        For i = 0 To dV.Length - 1
            ' Because tVal starts at zero, Isc and Pm are never below zero; for tied power the
            ' first, lower-voltage point is kept, since the test is strictly greater.
            tVal.dIsc = Math.Max(tVal.dIsc, dI(i))
            If dV(i) * dI(i) > tVal.dPm Then
                tVal.dPm = dV(i) * dI(i)
                tVal.dIpm = dI(i)
                tVal.dVpm = dV(i)
            End If
        Next
        ' Voc comes from the first point after index 0 whose current is zero or below, or from the
        ' last point, drawn as a straight line through the previous point to zero current.
        For i = 1 To dV.Length - 1
            If dI(i) <= 0 Or i = dV.Length - 1 Then
                tVal.dVoc = dV(i)
                If dI(i) <> dI(i - 1) Then
                    ' Example: (30 V, 1 A) then (32 V, −1 A) gives 32 − (−1) × 2 / (−2) = 31 V; a
                    ' curve ending at (38, 2) and (40, 1) extends to 42 V. With fewer than two
                    ' points Voc stays 0.
                    tVal.dVoc = dV(i) - dI(i) * (dV(i) - dV(i - 1)) / (dI(i) - dI(i - 1))
                End If
                Exit For
            End If
        Next
        Return tVal
    End Function

    '*********************************************************************************
    '特性値の表示（lblST<n>Isc<sKJ> など。sKJ は "" か "_KJ"）
    '*********************************************************************************
    Private Sub DispTokusei(ByVal iST As Integer, ByVal sKJ As String, ByVal tVal As TOKUSEI)
        ' Controls.Find searches child containers too; each label named by the pattern must exist,
        ' or indexing (0) fails.
        With frmGra.Controls
            .Find("lblST" & iST & "Isc" & sKJ, True)(0).Text = tVal.dIsc.ToString("0.00")
            .Find("lblST" & iST & "Voc" & sKJ, True)(0).Text = tVal.dVoc.ToString("0.0")
            .Find("lblST" & iST & "Pm" & sKJ, True)(0).Text = tVal.dPm.ToString("0.0")
            .Find("lblST" & iST & "Ipm" & sKJ, True)(0).Text = tVal.dIpm.ToString("0.00")
            .Find("lblST" & iST & "Vpm" & sKJ, True)(0).Text = tVal.dVpm.ToString("0.0")
            ' The fill factor is Pm / (Isc × Voc), e.g. 192 / (8 × 40) = 0.60; when the product is
            ' not positive the label keeps its previous text.
            If tVal.dIsc * tVal.dVoc > 0 Then
                .Find("lblST" & iST & "FF" & sKJ, True)(0).Text = (tVal.dPm / (tVal.dIsc * tVal.dVoc)).ToString("0.00")
            End If
        End With
    End Sub

    '*********************************************************************************
    'ストリングの色（画面の ST1～ST4 ラベルの色）
    '*********************************************************************************
    Private Function STColor(ByVal n As Integer) As Color
        ' n is zero-based, so 0 gives ST1; changing a label's back colour on the form changes that
        ' string's line colour.
        Dim lblST() As Label = {frmGra.lblST1, frmGra.lblST2, frmGra.lblST3, frmGra.lblST4}
        Return lblST(n).BackColor
    End Function

End Class

Imports C1.Win.C1Chart

Public Class GraphTests
    ' A customer (panel PNL-1) with a VA file (ST1-ST3, one blank current cell), a VA file over two
    ' days (ST1), a P1 file at 1000 W/m2 and 25 ℃ and a P1 file at 800 W/m2 and 45 ℃ (ST1 and ST2,
    ' ST2 with twice the current);
    ' another customer's P1 measurement is registered too, and a P1 measurement whose customer is not
    ' in the customer list.
    Private Shared Sub WriteMeasurements()
        TestEnv.Reset()
        ' Both customers have maker 0001 and panel PNL-1. Customer 00000003, used in DATA.CSV, has
        ' no row here.
        TestEnv.WriteTable("USER.CSV", {"00000001", "青空太陽", "ｱｵｿﾗ", "", "", "", "", "", "", "0001", "PNL-1", "", "20240101", "20240101"},
                                       {"00000002", "川田", "ｶﾜﾀﾞ", "", "", "", "", "", "", "0001", "PNL-1", "", "20240101", "20240101"})
        TestEnv.WriteTable("MAKER.CSV", {"0001", "メーカーA"})
        ' The 0.01 in this row equals the α in the expected comparison value of the
        ' reference-curve test.
        TestEnv.WriteTable("PANEL.CSV", {"PNL-1", "0001", "0.01", "-0.5", "1", "0.01"})
        ' Customer 00000001 has two VA and two P1 files. Customer 00000002 and the unlisted
        ' 00000003 each have a P1 measurement on 12 May.
        TestEnv.WriteTable("DATA.CSV",
            {"00000001", "20240509", "1000VA01.CSV", "VA"},
            {"00000001", "20240510", "1200P101.CSV", "P1"},
            {"00000001", "20240511", "1200P102.CSV", "P1"},
            {"00000001", "20240513", "2300VA02.CSV", "VA"},
            {"00000002", "20240512", "0900P101.CSV", "P1"},
            {"00000003", "20240512", "1300P103.CSV", "P1"})
        ' At 10:10 the ST2 current is blank and its power 0. The VA test expects that point to be
        ' left out of the ST2 current line.
        WriteCsv("20240509", "1000VA01.CSV", "ストリング電圧測定,ストリング電流測定", "日射量,850,温度,45,天気,晴",
                 ",ST1,,,ST2,,,ST3,,,,,,,", "時刻,V,A,W,V,A,W,V,A,W,,,,,",
                 "2024/05/09 10:00:00,300,8,2400,301,7,2107,302,6,1812,,,,,",
                 "2024/05/09 10:10:00,310,8,2480,311,,0,312,6,1872,,,,,",
                 "2024/05/09 10:20:00,320,8,2560,321,7,2247,322,6,1932,,,,,")
        WriteCsv("20240513", "2300VA02.CSV", "ストリング電圧測定,ストリング電流測定", "日射量,850,温度,45,天気,晴",
                 ",ST1,,,,,,,,,,,,,", "時刻,V,A,W,,,,,,,,,,,",
                 "2024/05/13 23:40:00,300,8,2400,,,,,,,,,,,",
                 "2024/05/13 23:50:00,310,8,2480,,,,,,,,,,,",
                 "2024/05/14 00:00:00,320,8,2560,,,,,,,,,,,")
        Dim rows As New List(Of String)
        ' Each pair is the ST1 voltage and current, and ST2 gets the same voltage with twice the
        ' current. Example: "20,4" gives ST1 20 V and 4 A and ST2 20 V and 8 A. Those are the
        ' maximum-power points, 80 W and 160 W, that the P1 test expects.
        For Each p In {"0,5", "10,5", "20,4", "25,2", "30,0"}
            Dim v = p.Split(","c)
            ' Every row has the same time stamp. The W columns and the columns after ST2 stay
            ' blank, matching the sixth header row.
            rows.Add(String.Format("2024/05/10 12:00:00,{0},{1},,,{0},{2},,,,,,,,,,,", v(0), v(1), CInt(v(1)) * 2))
        Next
        ' The two P1 files have identical rows and differ only in the irradiance and temperature
        ' of header row 4.
        For Each f In {"20240510|1200P101.CSV|1000|25", "20240511|1200P102.CSV|800|45"}
            Dim a = f.Split("|"c)
            WriteCsv(a(0), a(1), "I-V特性測定", "日射量," & a(2) & ",温度," & a(3) & ",天気,晴", ",ST1,,,,ST2,,,,,,,,,,,,",
                     "時刻,V,A,W,,V,A,W,,,,,,,,,,", rows.ToArray())
        Next
        Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
    End Sub

    ' A measurement file as the card writes it: Shift-JIS, six header rows, then time + values.
    Private Shared Sub WriteCsv(ByVal sDate As String, ByVal sFile As String, ByVal sHeader1 As String, ByVal sHeader4 As String,
                                ByVal sHeader5 As String, ByVal sHeader6 As String, ByVal ParamArray sRows() As String)
        Directory.CreateDirectory(TestEnv.Root & "CSV/" & sDate)
        ' The second header row is the same for every file. Its AUTO is what the VA test reads in
        ' the review column.
        File.WriteAllLines(TestEnv.Root & "CSV/" & sDate & "/" & sFile,
            {sHeader1, "測定期間,1,日,測定間隔,10min,モード,AUTO", "開始,-,終了,-,設定,-,-,-", sHeader4, sHeader5, sHeader6}.Concat(sRows),
            System.Text.Encoding.GetEncoding(932))
    End Sub

    ' Opens the graph screen and lists the customer's measurements, picked in the customer dialog.
    Private Shared Function OpenGraphScreen() As frmGraph
        Dim g As New frmGraph
        g.Show()
        Using New DialogDriver(PickFirstCustomer)
            g.btnKokyakuShow.PerformClick()
        End Using
        Return g
    End Function

    ' Double-clicks the row of the given file, as the user does.
    Private Shared Sub DoubleClickFile(ByVal grid As DataGridView, ByVal sFile As String)
        ' Column 6 holds the file name. OnCellDoubleClick is protected on DataGridView, so it is
        ' raised through reflection, after CurrentCell is moved to the same row.
        Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(6).Value) = sFile)
        grid.CurrentCell = row.Cells(1)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(grid, {New DataGridViewCellEventArgs(1, row.Index)})
    End Sub

    Private Shared Function Series(ByVal g As frmGraph, ByVal iGroup As Integer) As List(Of ChartSeriesList.Series)
        Return g.CChart.ChartGroups(iGroup).ChartData.SeriesList.lstSeries
    End Function

    <Fact>
    Public Sub VaFileDrawsOneLineForEachTickedStringAndQuantity()
        WriteMeasurements()
        Using g = OpenGraphScreen()
            DoubleClickFile(g.GridKihon, "1000VA01.CSV")
            ' ST1-ST3 and voltage, current ticked: voltage on the left axis, current on the right
            Assert.Equal({3, 3}, {Series(g, 0).Count, Series(g, 1).Count})
            Assert.Equal({300.0, 310, 320}, Series(g, 0)(0).dY)
            ' Series 1 of group 1 is ST2's current, 7, blank, 7.
            Assert.Equal({7.0, 7}, Series(g, 1)(1).dY)      ' the blank cell is left out
            ' With the blank left out, ST2's second point is the 10:20 reading. Its X is the
            ' OADate of that time, compared to six decimals.
            Assert.Equal(Date.Parse("2024/05/09 10:20").ToOADate(), Series(g, 1)(1).dX(1), 6)
            Assert.Equal({g.lblST1.BackColor, g.lblST2.BackColor, g.lblST3.BackColor}, Series(g, 0).Select(Function(s) s.LineColor))
            Assert.True(g.lblHanreiDenatu.Visible And g.lblHanreiDenryu.Visible And Not g.lblHanreiDenryoku.Visible)
            Assert.Equal("AUTO", g.GridSyousai(7, 0).Value)   ' the review column of a VA file

            g.chkST2_ST.Checked = False
            g.chkDenryu.Checked = False
            g.chkDenryoku.Checked = True
            g.btnGraphDisp.PerformClick()
            ' With ST2 unticked and power in place of current, each side keeps two strings.
            Assert.Equal({2, 2}, {Series(g, 0).Count, Series(g, 1).Count})
            ' Power now takes group 1, the second quantity, and the first series is ST1's 2400,
            ' 2480 and 2560 W.
            Assert.Equal({2400.0, 2480, 2560}, Series(g, 1)(0).dY)   ' power, the second quantity
        End Using
    End Sub

    <Fact>
    Public Sub P1FileShowsTheValuesItsCurveHolds()
        WriteMeasurements()
        Using g = OpenGraphScreen()
            DoubleClickFile(g.GridKihon, "1200P101.CSV")
            ' One series each for ST1 and ST2. The file has no ST3 data, so the ST3 labels stay
            ' blank.
            Assert.Equal(2, Series(g, 0).Count)
            Assert.True(g.grpKihonData.Visible)
            ' Isc is 5 A at 0 V and Voc is 30 V at 0 A. Pm is 80 W at 20 V and 4 A, and FF is 80 /
            ' (5 × 30) = 0.533, shown as 0.53. ST2 doubles the currents and the power, so its FF
            ' is the same.
            Assert.Equal({"5.00", "30.0", "80.0", "4.00", "20.0", "0.53"},
                         {g.lblST1Isc.Text, g.lblST1Voc.Text, g.lblST1Pm.Text, g.lblST1Ipm.Text, g.lblST1Vpm.Text, g.lblST1FF.Text})
            Assert.Equal({"10.00", "30.0", "160.0", "8.00", "20.0", "0.53"},
                         {g.lblST2Isc.Text, g.lblST2Voc.Text, g.lblST2Pm.Text, g.lblST2Ipm.Text, g.lblST2Vpm.Text, g.lblST2FF.Text})
            Assert.Equal("", g.lblST3Isc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReferenceCurveIsTheMeasuredOneAtStandardConditionsAndIsDrawnForTheComparison()
        WriteMeasurements()
        Using g = OpenGraphScreen()
            DoubleClickFile(g.GridKihon, "1200P101.CSV")
            g.chkKisoTokusei.Checked = True
            g.btnGraphDisp.PerformClick()
            ' 1000 W/m2 and 25 ℃: the reference curve lies on the measured one
            Assert.Equal(4, Series(g, 0).Count)
            Assert.Equal(Series(g, 0)(0).dX, Series(g, 0)(1).dX)
            Assert.Equal(Series(g, 0)(0).dY, Series(g, 0)(1).dY)
            Assert.True(g.grpKijunData.Visible And g.lblHanreiKiso.Visible)
            Assert.Equal({g.lblST2Isc.Text, g.lblST2Voc.Text, g.lblST2Pm.Text, g.lblST2Ipm.Text, g.lblST2Vpm.Text, g.lblST2FF.Text},
                         {g.lblST2Isc_KJ.Text, g.lblST2Voc_KJ.Text, g.lblST2Pm_KJ.Text, g.lblST2Ipm_KJ.Text, g.lblST2Vpm_KJ.Text, g.lblST2FF_KJ.Text})
            ' The same curve measured and as reference gives 100.00.
            Assert.Equal("100.00", g.lblSaidaiHiritu.Text)

            ' Compared with the file at 800 W/m2 and 45 ℃: its reference curve is added,
            ' Isc translated as Isc × 1000 / 800 + α × (25 - 45)
            g.chkHikaku.Checked = True
            ' The base file is double-clicked again after the tick, so the comparison grid is
            ' filled for it. The 800 W/m2 file is then picked from GridHikaku.
            DoubleClickFile(g.GridKihon, "1200P101.CSV")
            DoubleClickFile(g.GridHikaku, "1200P102.CSV")
            Assert.Equal(4, Series(g, 0).Count)
            Assert.Equal(0, Series(g, 1).Count)
            ' Worked: 5 × 1000 / 800 = 6.25, plus 0.01 × (25 − 45) = −0.2, gives 6.05 as the
            ' highest current of series 2. Four series in group 0 and none in group 1 are still
            ' expected.
            Assert.Equal(5 * 1000 / 800 + 0.01F * (25 - 45), Series(g, 0)(2).dY.Max(), 5)
            Assert.True(g.lblHanreiHikaku.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FileOverTwoDaysIsShownADayAtATime()
        WriteMeasurements()
        Using g = OpenGraphScreen()
            ' The file runs from 23:40 on 13 May to 00:00 on 14 May. Each day is drawn separately,
            ' and stepping past the last day shows a message-table line.
            DoubleClickFile(g.GridKihon, "2300VA02.CSV")
            Assert.True(g.lblRenzokuDate.Visible And g.btnRenzokuNext.Visible)
            Assert.Equal(clsLanguage.DateToDispString(#5/13/2024#), g.lblRenzokuDate.Text)
            Assert.Equal({300.0, 310}, Series(g, 0)(0).dY)
            g.btnRenzokuNext.PerformClick()
            Assert.Equal(clsLanguage.DateToDispString(#5/14/2024#), g.lblRenzokuDate.Text)
            Assert.Equal({320.0}, Series(g, 0)(0).dY)
            g.btnRenzokuNext.PerformClick()
            Assert.Equal(Lines()(348), g.lblMsg.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoStringTickedShowsItsMessage()
        WriteMeasurements()
        Using g = OpenGraphScreen()
            DoubleClickFile(g.GridKihon, "1000VA01.CSV")
            g.chkST1_ST.Checked = False
            g.chkST2_ST.Checked = False
            g.chkST3_ST.Checked = False
            g.btnGraphDisp.PerformClick()
            Assert.Equal(Lines()(475), g.lblMsg.Text)
            Assert.Equal(0, Series(g, 0).Count)

            ' The P1 file is unticked through its own boxes, the _TK ones. Its values panel is
            ' then hidden as well.
            DoubleClickFile(g.GridKihon, "1200P101.CSV")
            g.chkST1_TK.Checked = False
            g.chkST2_TK.Checked = False
            g.btnGraphDisp.PerformClick()
            Assert.Equal(Lines()(475), g.lblMsg.Text)
            Assert.False(g.grpKihonData.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CustomerTickKeepsOnlyTheBaseCustomersComparisonCandidates()
        WriteMeasurements()
        Using g = OpenGraphScreen()
            g.chkHikaku.Checked = True
            DoubleClickFile(g.GridKihon, "1200P101.CSV")
            ' the last one's customer is not in the customer list: no name
            Assert.Equal({"青空太陽", "川田", ""}, g.GridHikaku.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
            g.chkKokyaku.Checked = True
            DoubleClickFile(g.GridKihon, "1200P101.CSV")
            ' With the tick, only the same customer's other P1 file is left.
            Assert.Equal({"1200P102.CSV"}, g.GridHikaku.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(6).Value)))
        End Using
    End Sub

    ' Goes back to May 2024 and picks the given day.
    Private Shared Function PickMay2024Day(ByVal iDay As Integer) As Action(Of dlgCalendar)
        Return Sub(c As dlgCalendar)
                   ' Counts the months from today's month back to May 2024. Example: in March
                   ' 2026, (2026 − 2024) × 12 + 3 − 5 = 22 clicks.
                   For i = 1 To (Today.Year - 2024) * 12 + Today.Month - 5
                       c.btnBefore.PerformClick()
                   Next
                   c.GridCalendar.CurrentCell = c.GridCalendar.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).First(Function(cell) Equals(cell.Tag, iDay))
                   c.OK_Button.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub MeasurementsAreListedByTheDatePickedInTheCalendar()
        WriteMeasurements()
        Using g As New frmGraph
            g.Show()
            ' The first calendar shown picks 10 May and the second 12 May.
            Using New DialogDriver(PickMay2024Day(10), PickMay2024Day(12))
                g.btnKeisokuShow.PerformClick()
                ' Only one measurement was taken on 10 May.
                Assert.Equal({"1200P101.CSV"}, g.GridKihon.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(6).Value)))

                ' A measurement whose customer is not in the list shows no customer name
                g.btnKeisokuShow.PerformClick()
                ' On 12 May the unlisted customer's row comes first with a blank name, then
                ' customer 00000002's row.
                Assert.Equal({"", "川田"}, g.GridKihon.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
            End Using
        End Using
    End Sub
End Class

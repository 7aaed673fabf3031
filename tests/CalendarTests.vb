''' <summary>
''' Checks how measured days are marked in dlgCalendar and how the picked day reaches its callers.
''' WriteMeasurements registers three measurements relative to the first of last month, so the tests
''' hold whatever today is. PickLastMonthDay steps the calendar back one month and selects the cell
''' whose Tag is the day number. One test reads the marks through the dialog and one through
''' clsDataAccess.GetKeisokuMonth for a single customer. A theory runs the data maintenance screen
''' under two languages and cultures.
''' </summary>
Public Class CalendarTests
    ''' <summary>
    ''' Example: on 15 March, AddDays(1 - 15) gives 1 March and AddMonths(-1) gives 1 February, so
    ''' AddDays(2) and AddDays(27) below are the 3rd and the 28th.
    ''' </summary>
    Private Shared ReadOnly dtLast As Date = Today.AddDays(1 - Today.Day).AddMonths(-1)   ' 1st of last month

    ' Measurements on the 3rd and 28th of last month, and one on the 3rd of the month before.
    Private Shared Sub WriteMeasurements(Optional ByVal sLanguage As String = "ja")
        TestEnv.Reset(sLanguage)
        ' The third measurement is a month earlier still, so it does not appear on last month's
        ' page.
        TestEnv.WriteTable("DATA.CSV",
            {"00000001", dtLast.AddDays(2).ToString("yyyyMMdd"), "1030VA01.CSV", "VA"},
            {"00000002", dtLast.AddDays(27).ToString("yyyyMMdd"), "1100P101.CSV", "P1"},
            {"00000001", dtLast.AddMonths(-1).AddDays(2).ToString("yyyyMMdd"), "0900VV01.CSV", "VV"})
        Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
    End Sub

    ' Goes back one month and picks the given day.
    Private Shared Sub PickLastMonthDay(ByVal c As dlgCalendar, ByVal iDay As Integer)
        c.btnBefore.PerformClick()
        ' Equals(cell.Tag, iDay) is False for cells whose Tag is Nothing, so cells without a day
        ' are passed over.
        c.GridCalendar.CurrentCell = Cells(c).First(Function(cell) Equals(cell.Tag, iDay))
    End Sub

    Private Shared Function Cells(ByVal c As dlgCalendar) As IEnumerable(Of DataGridViewCell)
        ' Flattens every row's cells in row order.
        Return c.GridCalendar.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell))
    End Function

    <Fact>
    Public Sub MeasuredDaysAreMarkedAndOkReturnsThePickedDay()
        WriteMeasurements()
        Dim marked As New List(Of Integer)
        ' The first handler answers the first calendar shown and the second handler the next one.
        ' The second cancels, so the second ShowDialog returns Cancel.
        Using New DialogDriver(Sub(f)
                                   Dim c = CType(f, dlgCalendar)
                                   PickLastMonthDay(c, 28)
                                   ' A marked day's cell text ends with ●. Only the 3rd and the
                                   ' 28th of last month qualify.
                                   marked.AddRange(Cells(c).Where(Function(cell) cell.Tag IsNot Nothing AndAlso CStr(cell.Value).EndsWith("●")).Select(Function(cell) CInt(cell.Tag)))
                                   c.OK_Button.PerformClick()
                               End Sub,
                               Sub(f) CType(f, dlgCalendar).Cancel_Button.PerformClick())
            Dim cal As New dlgCalendar
            Assert.Equal(DialogResult.OK, cal.ShowDialog())
            Assert.Equal({3, 28}, marked)
            ' sSelectDate holds the picked day as yyyyMMdd.
            Assert.Equal(dtLast.AddDays(27).ToString("yyyyMMdd"), cal.sSelectDate)
            Assert.Equal(DialogResult.Cancel, New dlgCalendar().ShowDialog())
        End Using
    End Sub

    <Fact>
    Public Sub DaysAreMarkedForOneCustomerToo()
        WriteMeasurements()
        ' sMark has 31 slots with index 0 for day 1, so sMark(2) is the 3rd and sMark(27) the
        ' 28th. The 28th belongs to customer 00000002, so it stays unmarked for 00000001.
        Dim sMark(30) As String
        Assert.True(New clsDataAccess().GetKeisokuMonth("00000001", "", sMark, Global.StringTracerPC.My.MyProject.Forms.frmMain.sArrSokutei))
        Assert.Equal("●", sMark(2))
        Assert.Null(sMark(27))
    End Sub

    ' In English the dates show as MM-dd-yyyy, also where the machine writes the day first.
    <Theory>
    <InlineData("ja", "ja-JP")>
    <InlineData("en-us", "en-GB")>
    Public Sub DataMaintenanceListsByThePickedDay(ByVal sLanguage As String, ByVal sCulture As String)
        ' The thread culture is restored in Finally, so a failure here cannot leave other tests
        ' running under en-GB.
        Dim ciSaved = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(sCulture)
        WriteMeasurements(sLanguage)
        Dim dates As New List(Of String)
        Try
            Using New DialogDriver(Sub(f)
                                       ' Run outside the driver's tick, so the driver can answer the calendar this opens.
                                       Dim h = CType(f, frmDataHosyu)
                                       h.BeginInvoke(Sub()
                                                         h.btnSokuteiShow.PerformClick()
                                                         h.btnDisp.PerformClick()
                                                         ' Cell 4 of each listed row holds the displayed
                                                         ' date. The dates are collected before the screen is
                                                         ' closed.
                                                         dates.AddRange(h.GridIchiran.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(4).Value)))
                                                         h.Close()
                                                     End Sub)
                                   End Sub,
                                   Sub(f)
                                       ' The second handler answers the calendar that
                                       ' btnSokuteiShow opens.
                                       PickLastMonthDay(CType(f, dlgCalendar), 3)
                                       CType(f, dlgCalendar).OK_Button.PerformClick()
                                   End Sub)
                Global.StringTracerPC.My.MyProject.Forms.frmMain.btnDataHosyu.PerformClick()
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = ciSaved
        End Try
        ' Both expected strings come from clsLanguage.DirDateToDispString, so each language is
        ' checked against its own format. Only the picked 3rd is listed, not the 28th of the same
        ' month.
        Assert.Contains(clsLanguage.DirDateToDispString(dtLast.AddDays(2).ToString("yyyyMMdd")), dates)
        Assert.DoesNotContain(clsLanguage.DirDateToDispString(dtLast.AddDays(27).ToString("yyyyMMdd")), dates)
    End Sub
End Class

Public Class dlgCalendar
    Public pbTop As Integer     '上部座標
    Public pbLeft As Integer    '左側座標
    Public sSelectDate As String    '選択日(yyyyMMdd)
    Private tPara As clsDefine.DTPara   '表示月

    Public Sub New()
        InitializeComponent()
        ' Cancel, or OK on a cell with no day, leaves "" here; the callers read it either way.
        sSelectDate = ""
    End Sub

#Region "ボタン操作"

    '****************************************************
    '*  OKボタン押下
    '****************************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only cells holding a day carry the day number in Tag.
        If GridCalendar.CurrentCell IsNot Nothing AndAlso GridCalendar.CurrentCell.Tag IsNot Nothing Then
            sSelectDate = New Date(tPara.iYear, tPara.iMonth, CInt(GridCalendar.CurrentCell.Tag)).ToString("yyyyMMdd")
        End If

        '戻り値をOKに設定
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        '閉じる
        Me.Close()
    End Sub

    '****************************************************
    '*  Cancelボタン押下
    '****************************************************
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        '戻り値をキャンセル
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '閉じる
        Me.Close()
    End Sub

    '****************************************************
    '*  前月ボタン押下
    '****************************************************
    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        Dim dtMonth As Date = New Date(tPara.iYear, tPara.iMonth, 1).AddMonths(-1)
        SetCalendar(dtMonth.Year, dtMonth.Month)
    End Sub

    '****************************************************
    '*  翌月ボタン押下
    '****************************************************
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim dtMonth As Date = New Date(tPara.iYear, tPara.iMonth, 1).AddMonths(1)
        SetCalendar(dtMonth.Year, dtMonth.Month)
    End Sub
#End Region

#Region "フォーム操作"
    '****************************************************
    '*  フォームロード時処理
    '****************************************************
    Private Sub dlgCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim iCnt As Integer

        '下記パラメータ設定を行う
        '　開始座標
        Me.Top = pbTop
        Me.Left = pbLeft

        ' 言語別表示
        Me.Text = CStr(LanguageItemList(457))
        Me.btnBefore.Text = CStr(LanguageItemList(459))
        Me.btnNext.Text = CStr(LanguageItemList(460))
        Me.OK_Button.Text = CStr(LanguageItemList(461))
        Me.Cancel_Button.Text = CStr(LanguageItemList(462))
        ' Column 0 is Sunday, the same order as DayOfWeek and P_WeekKindName.
        For iCnt = 0 To 6
            GridCalendar.Columns(iCnt).HeaderText = P_WeekKindName(iCnt)
        Next
        ' The six week rows share the grid's height, which the form's font scaling may have changed.
        GridCalendar.RowTemplate.Height = (GridCalendar.ClientSize.Height - GridCalendar.ColumnHeadersHeight) \ 6

        '今月を表示
        tPara.dtToDay = Today
        SetCalendar(tPara.dtToDay.Year, tPara.dtToDay.Month)
    End Sub
#End Region

#Region "オブジェクト操作"
    '****************************************************
    '*  カレンダー表示処理
    '^※指定月の日をグリッドに並べ、測定のある日に●を付ける
    '****************************************************
    Private Sub SetCalendar(ByVal iYear As Integer, ByVal iMonth As Integer)
        Dim obj As New clsDataAccess
        Dim sMark(30) As String     '測定日マーク(1日～31日)
        Dim dtFirst As New Date(iYear, iMonth, 1)
        Dim iDay As Integer
        Dim iPos As Integer

        tPara.iYear = iYear
        tPara.iMonth = iMonth
        tPara.iDaysInMonth = Date.DaysInMonth(iYear, iMonth)
        tPara.dWeekday = dtFirst.DayOfWeek

        ' $458 is a date format such as yyyy年M月 or MMMM yyyy; month names are English as in
        ' DirDateToDispString.
        lblYearMonth.Text = dtFirst.ToString(CStr(LanguageItemList(458)), Globalization.CultureInfo.CreateSpecificCulture("en-us"))

        ' GetKeisokuMonth compares the year and month of this yyyyMMdd and marks sMark(day - 1).
        obj.GetKeisokuMonth("", dtFirst.ToString("yyyyMMdd"), sMark, frmMain.sArrSokutei)
        obj = Nothing

        ' Six weeks hold any month, whatever weekday it starts on.
        GridCalendar.Rows.Clear()
        GridCalendar.Rows.Add(6)
        For iDay = 1 To tPara.iDaysInMonth
            iPos = tPara.dWeekday + iDay - 1
            With GridCalendar.Rows(iPos \ 7).Cells(iPos Mod 7)
                .Value = iDay & vbCrLf & sMark(iDay - 1)
                .Tag = iDay
            End With
        Next

        ' Today is picked in its own month, the 1st in any other.
        If tPara.dtToDay.Year = iYear AndAlso tPara.dtToDay.Month = iMonth Then
            iPos = tPara.dWeekday + tPara.dtToDay.Day - 1
        Else
            iPos = tPara.dWeekday
        End If
        GridCalendar.CurrentCell = GridCalendar.Rows(iPos \ 7).Cells(iPos Mod 7)
    End Sub
#End Region

End Class

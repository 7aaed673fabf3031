' Stand-in for the commercial chart control C1.Win.C1Chart.C1Chart, which no package registry
' serves. It holds only what frmGraph and clsGraph use: two chart groups (group 0 drawn against the
' left Y axis, group 1 against the right one, one X axis for both), each with a series list that
' takes lines (X values, Y values, colour) and the ranges of its axes. It paints those lines over
' their axes with tick values, nothing more.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Global.C1.Win.C1Chart

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        ' フォームのリソースの設定値（空）。使わない
        Public Property PropBag As String

        ' 0:左のY軸、1:右のY軸
        Public ReadOnly ChartGroups() As ChartGroup

        Public Sub New()
            ChartGroups = New ChartGroup() {New ChartGroup(Me), New ChartGroup(Me)}
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        '-----------------------------------------------------------------
        ' 描画：枠、X軸（下）、グループ0のY軸（左）、グループ1のY軸（右）、線
        ' X軸の範囲は線のある最初のグループのもの。グループ1の線は破線
        '-----------------------------------------------------------------
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            ' This stub fixes the plot area at a set inset from the control's edges and draws only
            ' the frame, ticks and lines, whereas the real chart control lays out its chart area
            ' around its header, footer, legend and axis titles, none of which this stub has.
            Dim rcPlot As New Rectangle(55, 10, Me.Width - 110, Me.Height - 35)
            Dim lstX As ChartSeriesList = ChartGroups(0).ChartData.SeriesList
            Dim dXLo, dXHi, dYLo, dYHi As Double
            Dim k As Integer

            MyBase.OnPaint(e)
            g.DrawRectangle(Pens.Black, rcPlot)
            If lstX.Count = 0 Then lstX = ChartGroups(1).ChartData.SeriesList
            If lstX.Count = 0 OrElse rcPlot.Width < 10 OrElse rcPlot.Height < 10 Then Exit Sub

            For Each dTick As Double In GetTicks(lstX.MinX, lstX.MaxX, lstX.TimeX, dXLo, dXHi)
                Dim x As Single = CSng(rcPlot.Left + (dTick - dXLo) / (dXHi - dXLo) * rcPlot.Width)
                g.DrawLine(Pens.Black, x, rcPlot.Bottom, x, rcPlot.Bottom + 4)
                g.DrawString(If(lstX.TimeX, Date.FromOADate(dTick).ToString("HH:mm"), dTick.ToString("0.###")), _
                             Me.Font, Brushes.Black, x - 15, rcPlot.Bottom + 6)
            Next

            For k = 0 To 1
                Dim lst As ChartSeriesList = ChartGroups(k).ChartData.SeriesList
                If lst.Count = 0 Then Continue For
                For Each dTick As Double In GetTicks(lst.MinY, lst.MaxY, False, dYLo, dYHi)
                    Dim y As Single = CSng(rcPlot.Bottom - (dTick - dYLo) / (dYHi - dYLo) * rcPlot.Height)
                    Dim sTick As String = dTick.ToString("0.###")
                    If k = 0 Then
                        g.DrawLine(Pens.Black, rcPlot.Left - 4, y, rcPlot.Left, y)
                        g.DrawString(sTick, Me.Font, Brushes.Black, rcPlot.Left - 6 - g.MeasureString(sTick, Me.Font).Width, y - 6)
                    Else
                        g.DrawLine(Pens.Black, rcPlot.Right, y, rcPlot.Right + 4, y)
                        g.DrawString(sTick, Me.Font, Brushes.Black, rcPlot.Right + 6, y - 6)
                    End If
                Next

                g.SetClip(rcPlot)
                For Each tSeries As ChartSeriesList.Series In lst.lstSeries
                    If tSeries.dX.Length < 2 Then Continue For
                    Dim pt(tSeries.dX.Length - 1) As PointF
                    For i As Integer = 0 To pt.Length - 1
                        pt(i).X = CSng(rcPlot.Left + (tSeries.dX(i) - dXLo) / (dXHi - dXLo) * rcPlot.Width)
                        pt(i).Y = CSng(rcPlot.Bottom - (tSeries.dY(i) - dYLo) / (dYHi - dYLo) * rcPlot.Height)
                    Next
                    Using pen As New Pen(tSeries.LineColor, 2)
                        If k = 1 Then pen.DashStyle = DashStyle.Dash
                        g.DrawLines(pen, pt)
                    End Using
                Next
                g.ResetClip()
            Next
        End Sub

        '-----------------------------------------------------------------
        ' 目盛：数値は切りのよい刻みで範囲を広げる。時刻（日単位の値）は
        ' 範囲をそのままに、切りのよい分刻みの時刻に目盛を置く
        '-----------------------------------------------------------------
        Private Shared Function GetTicks(ByVal dMin As Double, ByVal dMax As Double, ByVal bTime As Boolean, _
                                      ByRef dLo As Double, ByRef dHi As Double) As List(Of Double)
            Dim lstTick As New List(Of Double)
            Dim dStep As Double
            Dim dTick As Double

            If dMax <= dMin Then dMax = dMin + If(bTime, 1 / 24, 1)
            If bTime Then
                dLo = dMin
                dHi = dMax
                For Each iMin As Integer In {1, 2, 5, 10, 15, 30, 60, 120, 180, 360, 720, 1440}
                    dStep = iMin / 1440
                    If (dMax - dMin) / dStep <= 8 Then Exit For
                Next
                dTick = Math.Ceiling(dMin / dStep - 0.000001) * dStep
            Else
                dStep = Math.Pow(10, Math.Floor(Math.Log10((dMax - dMin) / 5)))
                For Each iBai As Integer In {1, 2, 5, 10}
                    If (dMax - dMin) / (dStep * iBai) <= 6 Then
                        dStep = dStep * iBai
                        Exit For
                    End If
                Next
                dLo = Math.Floor(dMin / dStep) * dStep
                dHi = Math.Ceiling(dMax / dStep) * dStep
                dTick = dLo
            End If
            Do While dTick <= dHi + dStep / 1000
                lstTick.Add(dTick)
                dTick = dTick + dStep
            Loop
            Return lstTick
        End Function

    End Class

    Public Class ChartGroup
        Public ReadOnly ChartData As ChartData

        Friend Sub New(ByVal owner As Control)
            ChartData = New ChartData(owner)
        End Sub
    End Class

    Public Class ChartData
        Public ReadOnly SeriesList As ChartSeriesList

        Friend Sub New(ByVal owner As Control)
            SeriesList = New ChartSeriesList(owner)
        End Sub
    End Class

    Public Class ChartSeriesList
        ' 軸の範囲（X軸は両グループ共通）
        Public MinX, MaxX, MinY, MaxY As Double
        ' X値が時刻（Date.ToOADate の値）のとき True
        Public TimeX As Boolean

        Friend Structure Series
            Dim dX() As Double
            Dim dY() As Double
            Dim LineColor As Color
        End Structure
        Friend ReadOnly lstSeries As New List(Of Series)
        Private ReadOnly owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        ' 線を1本足す（dX と dY は同じ数）
        Public Sub Add(ByVal dX() As Double, ByVal dY() As Double, ByVal LineColor As Color)
            lstSeries.Add(New Series With {.dX = dX, .dY = dY, .LineColor = LineColor})
            owner.Invalidate()
        End Sub

        Public Sub Clear()
            lstSeries.Clear()
            owner.Invalidate()
        End Sub

        Friend ReadOnly Property Count As Integer
            Get
                Return lstSeries.Count
            End Get
        End Property
    End Class

End Namespace

Public Class clsGraph
    Public frmGra As frmGraph
    Public Function GraphDisp_VA(ByVal c As C1.Win.C1Chart.C1Chart, ByVal p As clsDefine.GRAPARA_VA, ByVal csv As clsDefine.CsvData, ByVal b As Boolean) As Boolean
    End Function
    Public Function GraphDisp_P1(ByVal c As C1.Win.C1Chart.C1Chart, ByVal p As clsDefine.GRAPARA_P1, ByVal pi As clsDefine.PANEL, ByRef d As clsDefine.GRAXY, ByVal csv As clsDefine.CsvData, ByVal b As Boolean) As Boolean
    End Function
    Public Function GraphDisp_P1_DF(ByVal c As C1.Win.C1Chart.C1Chart, ByVal p As clsDefine.GRAPARA_P1, ByVal pi As clsDefine.PANEL, ByRef d As clsDefine.GRAXY, ByVal csv As clsDefine.CsvData) As Boolean
    End Function
End Class

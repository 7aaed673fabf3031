Namespace Global.C1.Win.C1Chart
    Public Class C1Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Property PropBag As String
        Public ReadOnly ChartGroups As New List(Of ChartGroup) From {New ChartGroup, New ChartGroup}
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class ChartGroup
        Public ReadOnly ChartData As New ChartData
    End Class
    Public Class ChartData
        Public ReadOnly SeriesList As New ArrayList
    End Class
End Namespace

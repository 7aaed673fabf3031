Namespace Global.NonHCopyNet
    Public Class HardCopyClass
        Public Sub HardCopy(ByVal b As Boolean, ByVal d As System.Drawing.Printing.PrintDocument)
        End Sub
    End Class
End Namespace

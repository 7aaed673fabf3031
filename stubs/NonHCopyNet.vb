' Small working replacement for the NonHCopyNet screen hard-copy library, which no registry
' serves. Only what frmGraph calls: HardCopyClass.HardCopy takes the active window as it stands on
' the screen into a bitmap and prints it, scaled to the page, on the PrintDocument it is given.

Namespace Global.NonHCopyNet

    Public Class HardCopyClass

        ''' <summary>
        ''' bActiveWindow: True copies the active window (the only use), False the whole screen.
        ''' </summary>
        Public Sub HardCopy(ByVal bActiveWindow As Boolean, ByVal PrtDoc As Printing.PrintDocument)
            Dim rcArea As Rectangle = Screen.PrimaryScreen.Bounds
            If bActiveWindow AndAlso Form.ActiveForm IsNot Nothing Then
                rcArea = Form.ActiveForm.Bounds
            End If

            Using bmpCopy As New Bitmap(rcArea.Width, rcArea.Height)
                Using g As Graphics = Graphics.FromImage(bmpCopy)
                    g.CopyFromScreen(rcArea.Location, Point.Empty, rcArea.Size)
                End Using

                Dim hPage As Printing.PrintPageEventHandler =
                    Sub(sender As Object, e As Printing.PrintPageEventArgs)
                        ' 縦横比を保ったまま用紙の印刷範囲に合わせる
                        Dim dScale As Double = Math.Min(e.MarginBounds.Width / bmpCopy.Width, e.MarginBounds.Height / bmpCopy.Height)
                        e.Graphics.DrawImage(bmpCopy, e.MarginBounds.Left, e.MarginBounds.Top,
                                             CInt(bmpCopy.Width * dScale), CInt(bmpCopy.Height * dScale))
                        e.HasMorePages = False
                    End Sub
                AddHandler PrtDoc.PrintPage, hPage
                PrtDoc.Print()
                RemoveHandler PrtDoc.PrintPage, hPage
            End Using
        End Sub

    End Class

End Namespace

''' <summary>
''' Builds a throwaway card folder holding two empty CSV files in dated subfolders and points
''' frmInputCSV at it. The test then checks the listed rows, imports both files and expects each one
''' copied under both CSV and UNKNOWN. Finally, frmWariate is expected to list the two imported
''' files. frmMain is shown first, and a DialogDriver with no answers closes any dialog, so an
''' unexpected message box shows up in Messages.
''' </summary>
Public Class ImportTests
    Private ReadOnly sCard As String = Path.Combine(Path.GetTempPath(), "stpc-card") & "/"

    <Fact>
    Public Sub CardFilesAreListedImportedAndLeftUnassigned()
        TestEnv.Reset()
        ' Leftover files from an earlier run would add rows and break the exact row count of 2.
        If Directory.Exists(sCard) Then Directory.Delete(sCard, True)
        For Each sFile In {"LIST/20261201/0930VA01.CSV", "LIST/20261202/1000P102.CSV"}
            Directory.CreateDirectory(Path.GetDirectoryName(sCard & sFile))
            File.WriteAllText(sCard & sFile, "")
        Next
        Using dlg As New DialogDriver()
            Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
            Dim f As New frmInputCSV
            f.Show()
            ' As btnDriveSel leaves it once the card's drive is picked
            f.txtInputPas.Text = sCard & "LIST\"
            f.btnDisp.PerformClick()
            Assert.Equal(2, f.GridIchiran.RowCount)
            ' Row 0 is expected to hold the 20261202 file, so the later folder comes first; the
            ' expected 10:00 and 02 match parts of the name 1000P102.
            Assert.Equal({"20261202", "1000P102.CSV", "10:00", "02"},
                         {f.GridIchiran(2, 0).Value, f.GridIchiran(3, 0).Value, f.GridIchiran(5, 0).Value, f.GridIchiran(7, 0).Value})
            Assert.Equal(Lines()(466), f.GridIchiran(6, 0).Value)

            f.btnAllSelect.PerformClick()
            f.btnInputCSV.PerformClick()
            Assert.Equal(Lines()(489), f.lblMsg.Text)
            ' Both stores must hold both files, each under its dated folder name.
            For Each sStore In {"CSV", "UNKNOWN"}
                Assert.True(File.Exists(TestEnv.Root & sStore & "/20261201/0930VA01.CSV"))
                Assert.True(File.Exists(TestEnv.Root & sStore & "/20261202/1000P102.CSV"))
            Next
            f.Close()

            Dim w As New frmWariate
            w.Show()
            w.btnDisp.PerformClick()
            Assert.Equal(2, w.GridIchiran.RowCount)
            ' Checked after frmWariate as well, so neither screen may raise a message box.
            Assert.Empty(dlg.Messages)
        End Using
    End Sub
End Class

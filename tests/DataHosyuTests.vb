''' <summary>
''' Picks a customer on frmDataHosyu, lists that customer's one measurement and deletes it. The
''' delete removes both the file under CSV and its row in DATA.CSV, and the grid is left empty.
''' </summary>
Public Class DataHosyuTests
    <Fact>
    Public Sub CustomersMeasurementIsPickedListedAndDeleted()
        TestEnv.Reset()
        TestEnv.WriteTable("USER.CSV", {"0001", "青木", "ｱｵｷ", "", "", "", "", "", "", "", "", "", "", ""})
        TestEnv.WriteTable("DATA.CSV", {"0001", "20261201", "0930VA01.CSV", "VA"})
        Directory.CreateDirectory(TestEnv.Root & "CSV/20261201")
        File.WriteAllText(TestEnv.Root & "CSV/20261201/0930VA01.CSV", "")
        Using dlg As New DialogDriver(PickFirstCustomer)
            Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
            Dim f As New frmDataHosyu
            f.Show()
            f.btnKokyakuShow.PerformClick()
            Assert.Equal("0001", f.lblKokyakuCode.Text)
            Assert.Equal(Lines()(392), f.lblMsg.Text)

            f.btnDisp.PerformClick()
            Assert.Equal(1, f.GridIchiran.RowCount)
            f.btnAllSelect.PerformClick()
            ' Confirm is set before the delete click, which is then expected to go through.
            dlg.Confirm = True
            f.btnDelete.PerformClick()
            Assert.False(File.Exists(TestEnv.Root & "CSV/20261201/0930VA01.CSV"))
            Assert.Equal("", File.ReadAllText(TestEnv.Root & "DATA/DATA.CSV"))
            Assert.Equal(0, f.GridIchiran.RowCount)
        End Using
    End Sub
End Class

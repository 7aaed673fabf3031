''' <summary>
''' Runs the assignment screen frmWariate end to end against files under TestEnv.Root. One test
''' assigns an unregistered file to a customer and then releases it. The other releases a
''' measurement whose file is no longer in the CSV store. Each test resets the environment, writes
''' the customer table and shows the default frmMain. It then clicks through frmWariate in screen
''' order: customer pick, display, select all, action. The assertions check the message label, the
''' grid row count, the contents of DATA.CSV and which stores still hold the file afterwards.
''' </summary>
Public Class AssignTests
    <Fact>
    Public Sub UnassignedFileIsAssignedThenReleased()
        TestEnv.Reset()
        ' Writes one customer, code 0001, as a 14-column row with every column after the kana
        ' blank.
        TestEnv.WriteTable("USER.CSV", {"0001", "青木", "ｱｵｷ", "", "", "", "", "", "", "", "", "", "", ""})
        ' As the import leaves an unregistered file: in CSV and in UNKNOWN
        For Each sStore In {"CSV", "UNKNOWN"}
            Directory.CreateDirectory(TestEnv.Root & sStore & "/20261201")
            File.WriteAllText(TestEnv.Root & sStore & "/20261201/0930VA01.CSV", "")
        Next
        Using dlg As New DialogDriver(PickFirstCustomer)
            ' The default frmMain is shown before the screen under test, as in every screen test
            ' here.
            Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
            Dim f As New frmWariate
            f.Show()
            f.btnKokyaku.PerformClick()
            Assert.Equal("0001", f.txtKNo.Text)
            f.btnDisp.PerformClick()
            ' In the default mode the one unregistered file is listed.
            Assert.Equal(1, f.GridIchiran.RowCount)
            f.btnAllSelect.PerformClick()
            f.btnAction.PerformClick()
            Assert.Equal(Lines()(109), f.lblMsg.Text)
            ' Assigning appends one quoted row to DATA.CSV with a trailing comma: customer code,
            ' date folder, file name and the type VA, which are the letters after 0930 in the file
            ' name.
            Assert.Equal("""0001"",""20261201"",""0930VA01.CSV"",""VA"",", File.ReadAllText(TestEnv.Root & "DATA/DATA.CSV").Trim())
            ' The file leaves UNKNOWN but stays in CSV, and once assigned it drops out of the
            ' list.
            Assert.False(File.Exists(TestEnv.Root & "UNKNOWN/20261201/0930VA01.CSV"))
            Assert.True(File.Exists(TestEnv.Root & "CSV/20261201/0930VA01.CSV"))
            Assert.Equal(0, f.GridIchiran.RowCount)

            ' In release mode the customer's registered measurement, the row just written, is
            ' listed again.
            f.rdoKaijyo.Checked = True
            f.btnDisp.PerformClick()
            Assert.Equal(1, f.GridIchiran.RowCount)
            f.btnAllSelect.PerformClick()
            ' Confirm is set before the release click, and the release then leaves exactly one
            ' entry in dlg.Messages.
            dlg.Confirm = True
            f.btnAction.PerformClick()
            Assert.Equal(Lines()(112), f.lblMsg.Text)
            ' Releasing removes the only row, which leaves DATA.CSV empty, and the file is back in
            ' UNKNOWN.
            Assert.Equal("", File.ReadAllText(TestEnv.Root & "DATA/DATA.CSV"))
            Assert.True(File.Exists(TestEnv.Root & "UNKNOWN/20261201/0930VA01.CSV"))
            Assert.Equal(0, f.GridIchiran.RowCount)
            Assert.Single(dlg.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ReleaseKeepsTheMeasurementWhoseFileCannotGoBack()
        TestEnv.Reset()
        TestEnv.WriteTable("USER.CSV", {"0001", "青木", "ｱｵｷ", "", "", "", "", "", "", "", "", "", "", ""})
        ' No file is written under CSV, so the release has nothing to put back into UNKNOWN.
        TestEnv.WriteTable("DATA.CSV", {"0001", "20261201", "0930VA01.CSV", "VA"})   ' its file is gone from CSV
        Using dlg As New DialogDriver(PickFirstCustomer)
            Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
            Dim f As New frmWariate
            f.Show()
            f.btnKokyaku.PerformClick()
            f.rdoKaijyo.Checked = True
            f.btnDisp.PerformClick()
            f.btnAllSelect.PerformClick()
            dlg.Confirm = True
            f.btnAction.PerformClick()
            ' The message begins with two message-table lines followed by the file name. The
            ' measurement stays listed and stays in DATA.CSV.
            Assert.StartsWith(Lines()(110) & Lines()(121) & "0930VA01.CSV", f.lblMsg.Text)
            Assert.Equal(1, f.GridIchiran.RowCount)
            Assert.Contains("""0930VA01.CSV""", File.ReadAllText(TestEnv.Root & "DATA/DATA.CSV"))
        End Using
    End Sub
End Class

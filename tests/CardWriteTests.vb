''' <summary>
''' Lists a customer's registered measurements on frmOutPutCsv and writes the selected files to a
''' card folder. Only one row is listed, because the second DATA.CSV row belongs to customer 0002.
''' Writing copies the file under LIST and its date folder in the card folder, keeping its content,
''' and leaves no message in dlg.Messages.
''' </summary>
Public Class CardWriteTests
    ''' <summary>
    ''' The trailing slash is there because paths are built below by plain concatenation.
    ''' </summary>
    Private ReadOnly sCard As String = Path.Combine(Path.GetTempPath(), "stpc-outcard") & "/"

    <Fact>
    Public Sub CustomersFilesAreListedAndWrittenToTheCard()
        TestEnv.Reset()
        If Directory.Exists(sCard) Then Directory.Delete(sCard, True)
        Directory.CreateDirectory(sCard)
        TestEnv.WriteTable("USER.CSV", {"0001", "青木", "ｱｵｷ", "", "", "", "", "", "", "", "", "", "", ""})
        TestEnv.WriteTable("DATA.CSV", {"0001", "20261201", "0930VA01.CSV", "VA"}, {"0002", "20261201", "1000P102.CSV", "P1"})
        Directory.CreateDirectory(TestEnv.Root & "CSV/20261201")
        File.WriteAllText(TestEnv.Root & "CSV/20261201/0930VA01.CSV", "x")
        ' The second handler presses OK on the dlgDrive that btnDriveSel opens.
        Using dlg As New DialogDriver(PickFirstCustomer, Sub(d As dlgDrive) d.OK_Button.PerformClick())
            Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
            Dim f As New frmOutPutCsv
            f.Show()
            f.btnKokyaku.PerformClick()
            Assert.Equal({"0001", "青木"}, {f.txtKNo.Text, f.txtName.Text})
            f.btnDisp.PerformClick()
            Assert.Equal(1, f.GridIchiran.RowCount)
            ' Column 3 holds the file name, and column 5 holds 09:30, which matches the first four
            ' digits of that name. Column 6 holds a message-table line.
            Assert.Equal({"0930VA01.CSV", "09:30", Lines()(463)}, {f.GridIchiran(3, 0).Value, f.GridIchiran(5, 0).Value, f.GridIchiran(6, 0).Value})

            f.btnDriveSel.PerformClick()
            Assert.Equal(Lines()(66), f.lblMsg.Text)
            ' The drive dialog lists mount points such as "/", which tests must not write to: the
            ' card is a temp folder put where btnDriveSel leaves the picked drive.
            f.txtCardPas.Text = sCard
            f.btnAllSelect.PerformClick()
            f.btnOutputCSV.PerformClick()
            Assert.Equal(Lines()(70), f.lblMsg.Text)
            ' The content "x" shows the file was copied, not just created.
            Assert.Equal("x", File.ReadAllText(sCard & "LIST/20261201/0930VA01.CSV"))
            Assert.Empty(dlg.Messages)
        End Using
    End Sub
End Class

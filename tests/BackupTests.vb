''' <summary>
''' Runs a backup, a restore and a reset of the data store from frmDataHosyu in one test, with a
''' temp folder as the backup target. The backup copies the CSV and UNKNOWN stores and DATA.CSV into
''' a folder named by txtBackupFile. The restore runs after CSV and DATA.CSV are deleted; it brings
''' both back and leaves one measurement in frmMain.sArrSokutei. With rdoInitDB checked, the same
''' restore button empties both stores instead.
''' </summary>
Public Class BackupTests
    Private ReadOnly sBackupDir As String = Path.Combine(Path.GetTempPath(), "stpc-backup")

    <Fact>
    Public Sub BackupThenRestoreThenReset()
        TestEnv.Reset()
        ' The backup folder is emptied first, so a copy left by an earlier run cannot satisfy the
        ' File.Exists checks.
        If Directory.Exists(sBackupDir) Then Directory.Delete(sBackupDir, True)
        Directory.CreateDirectory(sBackupDir)
        TestEnv.WriteTable("DATA.CSV", {"0001", "20261201", "0930VA01.CSV", "VA"})
        For Each sFile In {"CSV/20261201/0930VA01.CSV", "UNKNOWN/20261202/1000P102.CSV"}
            Directory.CreateDirectory(Path.GetDirectoryName(TestEnv.Root & sFile))
            File.WriteAllText(TestEnv.Root & sFile, "")
        Next
        Using dlg As New DialogDriver()
            Dim m = Global.StringTracerPC.My.MyProject.Forms.frmMain
            m.Show()
            Dim f As New frmDataHosyu
            f.Show()
            ' The backup controls are used with tab 1 selected, the restore controls with tab 2.
            f.TabControl1.SelectedIndex = 1
            ' As btnBackupShow leaves it once the folder is picked
            f.lblBackupDir.Text = sBackupDir
            f.btnBackupStart.PerformClick()
            Assert.Equal(Lines()(425), f.lblBackupMsg.Text)
            ' The saved copy is a folder inside sBackupDir with the same relative paths as under
            ' TestEnv.Root.
            Dim sSaved = Path.Combine(sBackupDir, f.txtBackupFile.Text)
            Assert.True(File.Exists(sSaved & "/CSV/20261201/0930VA01.CSV"))
            Assert.True(File.Exists(sSaved & "/UNKNOWN/20261202/1000P102.CSV"))
            Assert.True(File.Exists(sSaved & "/DATA/DATA.CSV"))

            Directory.Delete(TestEnv.Root & "CSV", True)
            File.Delete(TestEnv.Root & "DATA/DATA.CSV")
            f.TabControl1.SelectedIndex = 2
            f.lblRestoreFile.Text = sSaved
            dlg.Confirm = True
            f.btnRestoreStart.PerformClick()
            Assert.Equal(Lines()(451), f.lblRestoreMsg.Text)
            Assert.True(File.Exists(TestEnv.Root & "CSV/20261201/0930VA01.CSV"))
            Assert.Equal(1, m.sArrSokutei.Count)

            f.rdoInitDB.Checked = True
            ' dlg.Confirm is still True from the restore. Afterwards CSV and UNKNOWN exist but are
            ' empty, and no measurement is loaded.
            f.btnRestoreStart.PerformClick()
            Assert.Equal(Lines()(451), f.lblRestoreMsg.Text)
            Assert.Empty(Directory.GetFileSystemEntries(TestEnv.Root & "CSV"))
            Assert.Empty(Directory.GetFileSystemEntries(TestEnv.Root & "UNKNOWN"))
            Assert.Equal(0, m.sArrSokutei.Count)
        End Using
    End Sub
End Class

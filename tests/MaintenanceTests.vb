''' <summary>
''' Drives frmMaintenance through customer lookup, customer save and delete, maker add and rename,
''' and panel-model register, move and delete, using small DATA tables seeded per test. Every test
''' shows frmMain before the maintenance screen, and DialogDriver answers the customer dialogs in
''' the order they open. Each check reads back the CSV files the screen rewrote, in the quoted form
''' with a trailing comma that WriteTable produces. Because TestEnv.Reset disposes frmMain, each
''' test starts from freshly loaded tables.
''' </summary>
Public Class MaintenanceTests
    Private Shared Function Table(ByVal name As String) As String()
        Return File.ReadAllLines(TestEnv.Root & "DATA/" & name)
    End Function

    ''' <summary>
    ''' Builds a 14-field USER.CSV row with the code, name and kana in fields 0 to 2 and the
    ''' optional maker code and model in fields 9 and 10.
    ''' </summary>
    Private Shared Function Customer(ByVal sCode As String, ByVal sName As String, ByVal sKana As String,
                                     Optional ByVal sMaker As String = "", Optional ByVal sKata As String = "") As String()
        Return {sCode, sName, sKana, "", "", "", "", "", "", sMaker, sKata, "", "", ""}
    End Function

    ''' <summary>A click on a tab's header: the tab is selected, then clicked.</summary>
    Private Shared Sub ClickTab(ByVal tc As TabControl, ByVal iIndex As Integer)
        tc.SelectedIndex = iIndex
        ' OnClick is protected, so it is reached by reflection. Setting SelectedIndex alone raises
        ' no Click, which is the difference between this helper and the keyboard-style selection
        ' in the first customer test.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tc, {EventArgs.Empty})
    End Sub

    ''' <summary>The menu with its tables loaded, then the maintenance screen.</summary>
    Private Shared Function OpenMaintenance() As frmMaintenance
        Global.StringTracerPC.My.MyProject.Forms.frmMain.Show()
        Dim f As New frmMaintenance
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub CustomerIsFoundByKanaInitialAndByLetter()
        TestEnv.Reset()
        ' The three kana initials are ｱ, ｶ and ｷ, and tab 1 is expected to list the two customers
        ' whose initials are ｶ and ｷ.
        TestEnv.WriteTable("USER.CSV", Customer("0001", "青木", "ｱｵｷ"), Customer("0002", "加藤", "ｶﾄｳ"), Customer("0003", "木村", "ｷﾑﾗ"))
        Using dlg As New DialogDriver(Sub(d As dlgKokyaku)
                                          d.TabList.SelectedIndex = 1   ' by the keyboard: no click
                                          Assert.Equal({"加藤", "木村"}, d.lstKanaKA.Items.Cast(Of String)())
                                          ' Index 1 in that list is 木村, so the screen is expected
                                          ' to fill in code 0003.
                                          d.lstKanaKA.SelectedIndex = 1
                                          d.OK_Button.PerformClick()
                                      End Sub)
            Dim f = OpenMaintenance()
            f.btnKokyaku.PerformClick()
            Assert.Equal({"0003", "木村", "0003", "ｷﾑﾗ"}, {f.txtKNo.Text, f.txtName.Text, f.txtKokyakuCode.Text, f.txtNameKana.Text})
            Assert.Empty(dlg.Messages)
        End Using

        ' The en-us language file opens dlgKokyakuEN instead of dlgKokyaku, so this answer is
        ' typed for that form.
        TestEnv.Reset("en-us")
        ' Only Baker is expected under tab 1. Adams belongs to another letter, and 7-Eleven starts
        ' with a digit.
        TestEnv.WriteTable("USER.CSV", Customer("0001", "Adams", "ADAMS"), Customer("0002", "Baker", "BAKER"), Customer("0003", "7-Eleven", "7-ELEVEN"))
        Using dlg As New DialogDriver(Sub(d As dlgKokyakuEN)
                                          ClickTab(d.TabList, 1)
                                          Assert.Equal({"Baker"}, d.lstAlphabetB.Items.Cast(Of String)())
                                          d.lstAlphabetB.SelectedIndex = 0
                                          d.OK_Button.PerformClick()
                                      End Sub)
            Dim f = OpenMaintenance()
            f.btnKokyaku.PerformClick()
            Assert.Equal({"0002", "Baker"}, {f.txtKokyakuCode.Text, f.txtKokyakuName.Text})
            Assert.Empty(dlg.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CustomerIsRegisteredEditedAndKeptWhileItHasMeasurements()
        TestEnv.Reset()
        TestEnv.WriteTable("USER.CSV", Customer("0001", "青木", "ｱｵｷ"), Customer("0007", "加藤", "ｶﾄｳ"))
        TestEnv.WriteTable("DATA.CSV", {"0001", "20261201", "0930VA01.CSV", "VA"})
        ' One PickFirstCustomer answer is given for each btnKokyaku click below. Each answer
        ' selects index 0 of lstKanaA, which is 青木 with code 0001.
        Using dlg As New DialogDriver(PickFirstCustomer, PickFirstCustomer, PickFirstCustomer)
            Dim f = OpenMaintenance()
            f.btnSinki.PerformClick()
            ' Expected 0008: one past the highest code 0007, not one past the row count, which
            ' would give 0003.
            Assert.Equal("0008", f.txtKokyakuCode.Text)
            f.txtKokyakuName.Text = "佐藤"
            f.txtNameKana.Text = "ｻﾄｳ"
            f.txtTel1.Text = "03-1234"
            f.btnSave.PerformClick()
            ' The hyphenated number is refused, and the message is the language text at index 236
            ' with the hyphen appended.
            Assert.Equal(Lines()(236) & "-", f.lblMsgKok.Text)
            f.txtTel1.Text = "031234"
            f.btnSave.PerformClick()
            Assert.Equal(Lines()(188), f.lblMsgKok.Text)
            ' The new customer is appended as row 2, with the telephone in field 6.
            Assert.StartsWith("""0008"",""佐藤"",""ｻﾄｳ"","""","""","""",""031234"",", Table("USER.CSV")(2))

            f.btnKokyaku.PerformClick()
            f.txtJyuusyo.Text = "東京都"
            f.btnSave.PerformClick()
            ' Editing 0001 rewrites row 0 in place, with the address in field 5.
            Assert.StartsWith("""0001"",""青木"",""ｱｵｷ"","""","""",""東京都"",", Table("USER.CSV")(0))

            ' A name with quotes reads back as it was typed
            f.btnKokyaku.PerformClick()
            ' Embedded quotes must survive the all-fields-quoted format of USER.CSV.
            f.txtKokyakuName.Text = "青木 ""本店"""
            f.btnSave.PerformClick()
            Dim m = Global.StringTracerPC.My.MyProject.Forms.frmMain
            ' fReadData is called again, so the name is checked as it comes back from sArrKokyaku,
            ' not from the text box.
            Assert.True(m.fReadData(""))
            Assert.Equal("青木 ""本店""", CType(m.sArrKokyaku(0), clsDefine.KOKYAKU).sKokyakuName)

            f.btnKokyaku.PerformClick()
            ' 0001 has a row in DATA.CSV. The delete is therefore refused with language text 181,
            ' and USER.CSV keeps all three rows.
            f.btnDelete.PerformClick()
            f.btnSave.PerformClick()
            Assert.Equal(Lines()(181), f.lblMsgKok.Text)
            Assert.Equal(3, Table("USER.CSV").Length)
            Assert.Empty(dlg.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub MakerIsAddedAndRenamed()
        TestEnv.Reset()
        TestEnv.WriteTable("MAKER.CSV", {"0001", "A社"}, {"0002", "B社"})
        Using dlg As New DialogDriver()
            Dim f = OpenMaintenance()
            ' Tab 1 holds the maker and model controls.
            f.TabMaintenance.SelectedIndex = 1
            f.btnPanelIchiran.PerformClick()
            Assert.Equal({"A社", "B社"}, f.lstPanelMakerName.Items.Cast(Of String)())
            f.btnSinkiMaker.PerformClick()
            ' 0003 follows the highest existing maker code 0002.
            Assert.Equal("0003", f.txtPanelMakerCode.Text)
            f.txtPanelMakerName.Text = "C社"
            f.btnSaveMaker.PerformClick()
            Assert.Equal(Lines()(194), f.lblMsgPnl.Text)

            ' Selecting A社 first makes the save rename code 0001 rather than add another maker.
            f.lstPanelMakerName.SelectedIndex = 0
            f.txtPanelMakerName.Text = "A電機"
            f.btnSaveMaker.PerformClick()
            Assert.Equal({"""0001"",""A電機"",", """0002"",""B社"",", """0003"",""C社"","}, Table("MAKER.CSV"))
            ' The maker combo is expected to be refreshed after the save, in code order.
            Assert.Equal({"A電機", "B社", "C社"}, f.cmbPanelMakerName.Items.Cast(Of String)())
            Assert.Empty(dlg.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ModelIsRegisteredFromTheStcFileMovedAndDeleted()
        TestEnv.Reset()
        TestEnv.WriteTable("MAKER.CSV", {"0001", "A社"}, {"0002", "B社"})
        TestEnv.WriteTable("PANEL.CSV", {"M-1", "0001", "0.004", "-0.1", "0.5", "0.00125"})
        Directory.CreateDirectory(TestEnv.Root & "STC")
        ' The STC file is written in code page 932, while WriteTable writes the DATA tables as
        ' UTF-8.
        File.WriteAllLines(TestEnv.Root & "STC/STC_FILE.CSV",
                           {"特性値", "STC", "No,α,β,Rs,K,直列,並列,Isc,Voc,モジュール,Ipm,Vpm",
                            "5,0.005,-0.12,0.6,0.002,10,2,8.5,37.5,ＡＢ-250,8,30"}, Text.Encoding.GetEncoding(932))
        Using dlg As New DialogDriver()
            Dim f = OpenMaintenance()
            f.TabMaintenance.SelectedIndex = 1
            f.cmbPanelMakerName.SelectedIndex = 0
            f.btnSinkiKatasiki.PerformClick()
            f.txtPanelKatasikiCode.Text = "M-2"
            f.txtSTCNo.Text = "5"
            f.btnReadTokusei.PerformClick()
            ' The expected figures match STC row 5: α 0.005 times the parallel count 2 gives 0.01,
            ' and β -0.12 times the series count 10 gives -1.2. Rs 0.6 and K 0.002 pass through
            ' unchanged.
            Assert.Equal({"0.01", "-1.2", "0.6", "0.002"}, {f.txtTanraku.Text, f.txtKaihou.Text, f.txtTyokuretu.Text, f.txtKyokusen.Text})
            f.btnSaveKatasiki.PerformClick()
            Assert.Equal("""M-2"",""0001"",""0.01"",""-1.2"",""0.6"",""0.002"",", Table("PANEL.CSV")(1))
            Assert.Equal({"M-1", "M-2"}, f.cmbPanelKatasiki.Items.Cast(Of String)())

            dlg.Confirm = True
            f.cmbPanelKatasiki.SelectedIndex = 1
            f.btnMakerHenkou.PerformClick()
            f.cmbMakerNameHenkou.SelectedIndex = 1
            f.btnSaveKatasiki.PerformClick()
            Assert.Equal("""M-2"",""0002"",""0.01"",""-1.2"",""0.6"",""0.002"",", Table("PANEL.CSV")(1))
            ' Once moved to maker 0002, M-2 no longer appears under A社.
            Assert.Equal({"M-1"}, f.cmbPanelKatasiki.Items.Cast(Of String)())

            f.cmbPanelMakerName.SelectedIndex = 1
            ' After the move, M-2 is the model at index 0 under B社.
            f.cmbPanelKatasiki.SelectedIndex = 0
            f.btnKatasikiSakujyo.PerformClick()
            f.btnSaveKatasiki.PerformClick()
            Assert.Equal({"""M-1"",""0001"",""0.004"",""-0.1"",""0.5"",""0.00125"","}, Table("PANEL.CSV"))
            Assert.Equal(2, dlg.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ModelShowsItsOwnCoefficientsAfterACustomerOfAnotherMakerIsPicked()
        TestEnv.Reset()
        TestEnv.WriteTable("MAKER.CSV", {"0001", "A社"}, {"0002", "B社"})
        TestEnv.WriteTable("PANEL.CSV", {"M-1", "0001", "0.004", "-0.1", "0.5", "0.00125"}, {"M-3", "0002", "0.003", "-0.2", "0.4", "0.001"})
        TestEnv.WriteTable("USER.CSV", Customer("0001", "青木", "ｱｵｷ", "0002", "M-3"))
        Using dlg As New DialogDriver(PickFirstCustomer)
            Dim f = OpenMaintenance()
            f.TabMaintenance.SelectedIndex = 1
            ' A社 is chosen on the model tab before a customer of B社 is picked on the customer tab.
            f.cmbPanelMakerName.SelectedIndex = 0
            f.TabMaintenance.SelectedIndex = 0
            f.btnKokyaku.PerformClick()
            Assert.Equal({"M-3", "0.003"}, {f.cmbKatasiki.Text, f.txtTanrakuKok.Text})
            f.TabMaintenance.SelectedIndex = 1
            ' Choosing M-1 must show its own coefficients, not the values of M-3 that the customer
            ' pick loaded.
            f.cmbPanelKatasiki.SelectedIndex = 0
            Assert.Equal({"M-1", "0.004", "-0.1", "0.5", "0.00125"}, {f.txtPanelKatasikiCode.Text, f.txtTanraku.Text, f.txtKaihou.Text, f.txtTyokuretu.Text, f.txtKyokusen.Text})
        End Using
    End Sub
End Class

''' <summary>
''' Starts frmMain with a chosen language file and checks its captions and button states. The second
''' test checks that a PANEL.CSV row with a non-numeric field produces a visible message, one
''' message box, and a menu with some buttons disabled.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub StartShowsTheLanguageFileCaptions()
        TestEnv.Reset("en-us")
        Using New DialogDriver()
            Dim f = Global.StringTracerPC.My.MyProject.Forms.frmMain
            f.Show()
            ' The title is expected to start with language text 1 followed by " : (".
            Assert.StartsWith(Lines()(1) & " : (", f.Text)
            Assert.Equal(Lines()(3), f.btnInpCSV.Text)
            Assert.Equal(Lines()(9), f.btnEnd.Text)
            Assert.False(f.lblMsg.Visible)
            Assert.True(f.btnGraph.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MalformedPanelTableIsNamedAndLocksTheMenu()
        TestEnv.Reset()
        ' The third field must be numeric, so this single row makes the table unreadable.
        TestEnv.WriteTable("PANEL.CSV", {"M-1", "0001", "not a number", "0", "0", "0"})
        Using dlg As New DialogDriver()
            Dim f = Global.StringTracerPC.My.MyProject.Forms.frmMain
            f.Show()
            ' The label is expected to join language texts 11 and 14.
            Assert.Equal(Lines()(11) & Lines()(14), f.lblMsg.Text)
            Assert.True(f.lblMsg.Visible)
            Assert.False(f.btnGraph.Enabled Or f.btnMaintenance.Enabled Or f.btnWariate.Enabled Or f.btnOutCSV.Enabled)
            ' CSV input and btnDataHosyu stay enabled while the other four buttons are locked.
            Assert.True(f.btnInpCSV.Enabled And f.btnDataHosyu.Enabled)
            Assert.Single(dlg.Messages)
        End Using
    End Sub
End Class

' Edits two kinds of master records on one fixed-size form: customer records on the first tab, and
' panel makers with their models on the second. All reads and writes go through clsDataAccess
' calls against the shared lists held by frmMain. Each tab has its own mode field. The mode
' buttons only set that field and its label, and the tab's save button branches on it, putting the
' mode back to Update when the save runs to the end. The maker list sArrMakerName sits behind
' every maker combo and the maker list box, and each control is filled in that list's order, so a
' selected index n is read back as entry n. The model lists sArrPanelKok and sArrPanel are
' refilled for each chosen maker and match cmbKatasiki and cmbPanelKatasiki by index, while STC
' records are loaded once at start and copied into the panel value boxes on request.
Imports StringTracerPC.clsDefine
Imports StringTracerPC.clsSTCData

Public Class frmMaintenance

    ''' <summary>
    ''' Customer-tab mode. btnSinki, btnDelete, btnCancel and a customer lookup set it, and
    ''' btnSave_Click branches on it; it starts as Update at Load.
    ''' </summary>
    Dim mMaintenanceMode_Kokyaku As MaintenanceMode
    ''' <summary>
    ''' Panel-tab mode. btnSinkiKatasiki, btnMakerHenkou and btnKatasikiSakujyo set it;
    ''' btnSaveKatasiki_Click branches on it and sets it back to Update when it reaches its end.
    ''' </summary>
    Dim mMaintenanceMode_Panel As MaintenanceMode

    Private sArrKokyaku As New ArrayList
    ''' <summary>
    ''' Models of the maker chosen in cmbPanelMakerName, filled by
    ''' cmbPanelMakerName_SelectedIndexChanged; entry n matches item n of cmbPanelKatasiki. It is
    ''' separate from frmMain.sArrPanel, which is passed in as the source.
    ''' </summary>
    Private sArrPanel As New ArrayList
    ''' <summary>
    ''' Models of the maker chosen in cmbMaker on the customer tab; entry n matches item n of
    ''' cmbKatasiki.
    ''' </summary>
    Private sArrPanelKok As New ArrayList

    ''' <summary>
    ''' Maker entries behind cmbMaker, cmbPanelMakerName, cmbMakerNameHenkou and lstPanelMakerName.
    ''' Each fill empties it and loads it again, so its order must match whichever control's
    ''' SelectedIndex is used to read it.
    ''' </summary>
    Private sArrMakerName As New clsPanelMakerList

    ''' <summary>
    ''' Default texts for the four panel value boxes. They are used for a new model, when a maker
    ''' has no models, and in place of a blank box at save, where they must pass Single.TryParse.
    ''' </summary>
    Const cTanrakuInit As String = "0.004"
    Const cKaihouInit As String = "-0.1"
    Const cTyokuretuInit As String = "0.5"
    Const cKyokusenInit As String = "0.00125"

    ''' <summary>
    ''' STC records loaded once by fReadSTCData at Load and searched by btnReadTokusei_Click.
    ''' </summary>
    Private sArrStcData As New clsSTCDataList

    ''' <summary>
    ''' The customer tab uses Insert, Update and Delete; the panel tab uses Insert, Update,
    ''' Update_Kata and Delete_Kata.
    ''' </summary>
    Private Enum MaintenanceMode

        Insert
        Update
        Delete
        Update_Kata
        Delete_Kata

    End Enum

    ''' <summary>
    ''' Sets every caption from clsLanguage and the input limits for the language, then opens both
    ''' tabs in Update mode with the display boxes locked and the maker combos filled. If the STC
    ''' data cannot be read, the message goes to the panel tab and the form still opens.
    ''' </summary>
    Private Sub frmMaintenance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sErrMsg As String = ""

        Me.Text = clsLanguage.LanguageItemList(122)

        Me.TabMaintenance.TabPages.Item(0).Text = clsLanguage.LanguageItemList(123)
        Me.TabMaintenance.TabPages.Item(1).Text = clsLanguage.LanguageItemList(124)
        Me.Label1.Text = clsLanguage.LanguageItemList(125)
        Me.GroupBox1.Text = clsLanguage.LanguageItemList(126)
        Me.Label2.Text = clsLanguage.LanguageItemList(127)
        Me.Label3.Text = clsLanguage.LanguageItemList(128)
        Me.Label4.Text = clsLanguage.LanguageItemList(129)
        Me.Label15.Text = clsLanguage.LanguageItemList(130)
        Me.Label5.Text = clsLanguage.LanguageItemList(131)
        Me.Label12.Text = clsLanguage.LanguageItemList(132)
        Me.Label6.Text = clsLanguage.LanguageItemList(133)
        Me.Label7.Text = clsLanguage.LanguageItemList(134)
        Me.Label8.Text = clsLanguage.LanguageItemList(135)
        Me.Label9.Text = clsLanguage.LanguageItemList(136)
        Me.Label10.Text = clsLanguage.LanguageItemList(137)
        Me.Label13.Text = clsLanguage.LanguageItemList(138)
        Me.Label14.Text = clsLanguage.LanguageItemList(139)

        Me.Label30.Text = clsLanguage.LanguageItemList(140)
        Me.Label29.Text = clsLanguage.LanguageItemList(141)
        Me.Label28.Text = clsLanguage.LanguageItemList(142)
        Me.Label27.Text = clsLanguage.LanguageItemList(143)

        Me.Label11.Text = clsLanguage.LanguageItemList(144)

        Me.btnSinki.Text = clsLanguage.LanguageItemList(145)
        Me.btnDelete.Text = clsLanguage.LanguageItemList(146)
        Me.btnCancel.Text = clsLanguage.LanguageItemList(147)
        Me.btnSave.Text = clsLanguage.LanguageItemList(148)
        Me.btnClose.Text = clsLanguage.LanguageItemList(149)
        Me.btnPanelClose.Text = clsLanguage.LanguageItemList(149)

        Me.GroupBox2.Text = clsLanguage.LanguageItemList(150)
        Me.Label16.Text = clsLanguage.LanguageItemList(151)
        Me.Label17.Text = clsLanguage.LanguageItemList(152)
        Me.Label24.Text = clsLanguage.LanguageItemList(153)

        Me.btnKokyaku.Text = clsLanguage.LanguageItemList(154)
        Me.btnPanelIchiran.Text = clsLanguage.LanguageItemList(154)

        Me.btnSinkiMaker.Text = clsLanguage.LanguageItemList(155)
        Me.btnSaveMaker.Text = clsLanguage.LanguageItemList(156)

        Me.GroupBox3.Text = clsLanguage.LanguageItemList(157)
        Me.Label18.Text = clsLanguage.LanguageItemList(158)
        Me.Label25.Text = clsLanguage.LanguageItemList(159)
        Me.Label19.Text = clsLanguage.LanguageItemList(160)
        Me.Label26.Text = clsLanguage.LanguageItemList(161)
        Me.GroupBox4.Text = clsLanguage.LanguageItemList(162)
        Me.Label20.Text = clsLanguage.LanguageItemList(163)
        Me.Label21.Text = clsLanguage.LanguageItemList(164)

        Me.Label22.Text = clsLanguage.LanguageItemList(165)
        Me.Label23.Text = clsLanguage.LanguageItemList(166)

        Me.Label47.Text = clsLanguage.LanguageItemList(167)

        Me.btnSinkiKatasiki.Text = clsLanguage.LanguageItemList(168)
        Me.btnMakerHenkou.Text = clsLanguage.LanguageItemList(169)
        Me.btnKatasikiSakujyo.Text = clsLanguage.LanguageItemList(170)
        Me.btnSaveKatasiki.Text = clsLanguage.LanguageItemList(171)

        Me.Label33.Text = clsLanguage.LanguageItemList(485)
        Me.Label40.Text = clsLanguage.LanguageItemList(486)

        Me.Label42.Text = clsLanguage.LanguageItemList(487)
        Me.Label41.Text = clsLanguage.LanguageItemList(488)

        Me.Label49.Text = clsLanguage.LanguageItemList(493)
        Me.btnReadTokusei.Text = clsLanguage.LanguageItemList(494)
        Me.Label48.Text = clsLanguage.LanguageItemList(495)

        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        ' For languages other than Japanese the kana input and its labels are hidden, and
        ' SetGamenToTable takes sKanaName from the name instead.
        If Not clsLanguage.LanguageType.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
            Me.Label31.Visible = False
            Me.Label4.Visible = False

            Me.txtNameKana.Visible = False
        End If

        ' MaxLength limits only what is typed into the box. CheckKokyakuData checks content, not
        ' length.
        Me.txtKokyakuCode.MaxLength = 4
        Me.txtKokyakuName.MaxLength = 30
        Me.txtNameKana.MaxLength = 20
        Me.txtSettibasyo.MaxLength = 30
        Me.txtMail.MaxLength = 30
        Me.cmbMaker.MaxLength = 4
        Me.cmbKatasiki.MaxLength = 20
        Me.txtPawakon.MaxLength = 30

        ' Postal code, address, phone and date boxes get different limits depending on whether the
        ' language is Japanese.
        If clsLanguage.LanguageType.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
            Me.txtYuubinbangou.MaxLength = 7
            Me.txtJyuusyo.MaxLength = 50
            Me.txtTel1.MaxLength = 11
            Me.txtTel2.MaxLength = 11
            Me.txtTourokubi.MaxLength = 10
            Me.txtSettibi.MaxLength = 10

        Else
            Me.txtYuubinbangou.MaxLength = 9
            Me.txtJyuusyo.MaxLength = 100
            Me.txtTel1.MaxLength = 10
            Me.txtTel2.MaxLength = 10
            Me.txtTourokubi.MaxLength = 11
            Me.txtSettibi.MaxLength = 11
        End If



        ' The customer tab opens empty in Update mode. A record arrives through btnKokyaku, or a
        ' new code through btnSinki.
        Me.mMaintenanceMode_Kokyaku = MaintenanceMode.Update
        Me.lblModeKok.Text = clsLanguage.LanguageItemList(173)

        ' These boxes are filled only by code (a lookup result, a new code, today's date, or the
        ' chosen model's values), so they are disabled. BackColor is set to White right after each
        ' one.
        Me.txtKNo.Enabled = False
        Me.txtKNo.BackColor = Color.White

        Me.txtName.Enabled = False
        Me.txtName.BackColor = Color.White

        Me.txtKokyakuCode.Enabled = False
        Me.txtKokyakuCode.BackColor = Color.White

        Me.txtTourokubi.Enabled = False
        Me.txtTourokubi.BackColor = Color.White

        Me.txtTanrakuKok.Enabled = False
        Me.txtTanrakuKok.BackColor = Color.White

        Me.txtKaihouKok.Enabled = False
        Me.txtKaihouKok.BackColor = Color.White

        Me.txtTyokuretuKok.Enabled = False
        Me.txtTyokuretuKok.BackColor = Color.White

        Me.txtKyokusenKok.Enabled = False
        Me.txtKyokusenKok.BackColor = Color.White

        ' The panel tab opens in Update mode with the model code box disabled. Until
        ' btnSinkiKatasiki enables it, a model code gets there only through a pick in
        ' cmbPanelKatasiki.
        Me.mMaintenanceMode_Panel = MaintenanceMode.Update
        Me.lblModePanel.Text = clsLanguage.LanguageItemList(176)

        Me.txtPanelMakerName.MaxLength = 50

        Me.txtPanelKatasikiCode.MaxLength = 20
        Me.txtTanraku.MaxLength = 10
        Me.txtKaihou.MaxLength = 10
        Me.txtTyokuretu.MaxLength = 10
        Me.txtKyokusen.MaxLength = 10

        Me.txtPanelMakerCode.Text = ""
        Me.txtPanelMakerName.Text = ""
        Me.txtPanelMakerCode.Enabled = False
        Me.txtPanelMakerCode.BackColor = Color.White
        Me.txtPanelKatasikiCode.Text = ""
        Me.txtPanelKatasikiCode.Enabled = False

        Me.cmbMakerNameHenkou.Enabled = False

        ' Both panel-tab maker combos are filled from the same maker source. Emptying
        ' sArrMakerName before each fill lets the list hold just the entries of the fill that
        ' follows.
        Me.sArrMakerName.Clear()
        Me.SetPanelMakerCombo(Me.cmbPanelMakerName)
        Me.sArrMakerName.Clear()
        Me.SetPanelMakerCombo(Me.cmbMakerNameHenkou)

        ' A failed read leaves sArrStcData as the call left it, so btnReadTokusei may then find no
        ' match.
        If Not Me.fReadSTCData(sErrMsg) Then
            Me.MsgOut(Me.lblMsgPnl, "ERR", sErrMsg)
        End If

    End Sub

    ''' <summary>
    ''' Runs each time the form gains focus, so the size is set again every time. Together with the
    ''' FixedSingle border set at Load, the form keeps this size.
    ''' </summary>
    Private Sub frmMaintenance_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.Height = 731
        Me.Width = 1024
    End Sub

    ''' <summary>
    ''' Lets the user pick a customer in a search dialog, then loads that customer's record from
    ''' frmMain.sArrKokyaku onto the tab in Update mode.
    ''' </summary>
    Private Sub btnKokyaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKokyaku.Click
        Dim jClsDA As New clsDataAccess

        Dim frmlocaldlgKokyaku As dlgKokyaku
        Dim frmlocaldlgKokyakuEN As dlgKokyakuEN
        Dim eResult As DialogResult = DialogResult.Cancel

        Dim jstrKokyakuName As String = String.Empty
        Dim jstrKokyakuCode As String = String.Empty

        Dim jtblKokyaku As KOKYAKU = New KOKYAKU

        frmlocaldlgKokyaku = New dlgKokyaku
        frmlocaldlgKokyakuEN = New dlgKokyakuEN

        ' Only Japanese and English_US show a dialog. For any other LanguageType, eResult stays
        ' Cancel and nothing is loaded. Both dialogs are created either way and disposed at the
        ' end.
        Select Case clsLanguage.LanguageType

            Case clsLanguage.LanguageKind.Japanese

                ' The dialog is placed 150 pixels below and 25 pixels right of this form's
                ' top-left corner.
                frmlocaldlgKokyaku.pbTop = Me.Top + 150
                frmlocaldlgKokyaku.pbLeft = Me.Left + 25

                frmlocaldlgKokyaku.ShowDialog()
                eResult = frmlocaldlgKokyaku.DialogResult

                jstrKokyakuName = frmlocaldlgKokyaku.sKokyakuName
                jstrKokyakuCode = frmlocaldlgKokyaku.sKokyakuCode

            Case clsLanguage.LanguageKind.English_US

                frmlocaldlgKokyakuEN.pbTop = Me.Top + 150
                frmlocaldlgKokyakuEN.pbLeft = Me.Left + 25

                frmlocaldlgKokyakuEN.ShowDialog()
                eResult = frmlocaldlgKokyakuEN.DialogResult

                jstrKokyakuName = frmlocaldlgKokyakuEN.sKokyakuName
                jstrKokyakuCode = frmlocaldlgKokyakuEN.sKokyakuCode


        End Select

        ' The tab is cleared only after OK. A record is then loaded only when the returned name is
        ' not blank, and the returned code is the lookup key.
        If eResult = Windows.Forms.DialogResult.OK Then

            Me.ClearKokyakuTable(jtblKokyaku)

            If Not jstrKokyakuName.Trim() = String.Empty Then
                Me.txtName.Text = jstrKokyakuName
                Me.txtKNo.Text = jstrKokyakuCode
                jtblKokyaku.sKokyakuNo = Me.txtKNo.Text


                ' GetKokyakuInfo fills jtblKokyaku from frmMain.sArrKokyaku by sKokyakuNo. On
                ' False the tab stays cleared and message 179 is shown.
                If jClsDA.GetKokyakuInfo(jtblKokyaku, frmMain.sArrKokyaku) = True Then

                    ' The maker combo is filled again before SetTableToGamen, because that method
                    ' searches sArrMakerName for the record's maker code to select it.
                    Me.sArrMakerName.Clear()
                    Me.SetPanelMakerCombo(Me.cmbMaker)

                    Me.SetTableToGamen(jtblKokyaku)

                    Me.mMaintenanceMode_Kokyaku = MaintenanceMode.Update
                    Me.lblModeKok.Text = clsLanguage.LanguageItemList(173)

                Else

                    Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(179))

                End If
            End If
        End If

        frmlocaldlgKokyaku.Dispose()
        frmlocaldlgKokyakuEN.Dispose()
        frmlocaldlgKokyaku = Nothing
        frmlocaldlgKokyakuEN = Nothing

    End Sub

    ''' <summary>
    ''' Switches to Insert mode, blanks the tab and proposes the next customer code with today's
    ''' date as the registration date.
    ''' </summary>
    Private Sub btnSinki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSinki.Click
        Dim jClsDA As New clsDataAccess

        Dim strMaxData As String
        Const jDefKokCd As String = "0000"

        Dim jtblKokyaku As KOKYAKU = New KOKYAKU

        strMaxData = jDefKokCd

        Me.mMaintenanceMode_Kokyaku = MaintenanceMode.Insert
        Me.lblModeKok.Text = clsLanguage.LanguageItemList(172)

        Me.ClearKokyakuTable(jtblKokyaku)
        Me.SetTableToGamen(jtblKokyaku)

        Me.sArrMakerName.Clear()
        Me.SetPanelMakerCombo(Me.cmbMaker)

        ' The next code is the returned code plus one, padded by "000#"; for example "0041" gives
        ' "0042". On False the code and date stay blank, so CheckKokyakuData would refuse a save.
        If jClsDA.GetKokyakuMaxCode(strMaxData, frmMain.sArrKokyaku) Then
            Me.txtKokyakuCode.Text = ((CInt(strMaxData) + 1).ToString("000#"))
            Me.txtTourokubi.Text = clsLanguage.DateToDataString(Today)

        Else
            Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(180))

        End If

    End Sub

    ''' <summary>
    ''' Fills cmbKatasiki with the models of the chosen maker. It also refills sArrPanelKok, so
    ''' afterwards item n of cmbKatasiki matches entry n of sArrPanelKok.
    ''' </summary>
    Private Sub cmbMaker_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMaker.SelectedIndexChanged
        Dim jClsDA As New clsDataAccess
        Dim jIntCount As Integer

        Dim jtblPanel As PANEL
        Dim jstrMakerCode As String = ""

        Me.cmbKatasiki.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbKatasiki.Items.Clear()

        If Me.sArrMakerName.Count < 0 Then
            Exit Sub
        End If

        ' Index -1 means no maker is chosen, so cmbKatasiki stays empty.
        If Me.cmbMaker.SelectedIndex >= 0 Then

            ' Reading by index is right only while sArrMakerName holds cmbMaker's items in the
            ' same order. Each fill loads it from frmMain.sArrMaker.
            jstrMakerCode = Me.sArrMakerName.Item(Me.cmbMaker.SelectedIndex).PanelMakerCD

            Me.sArrPanelKok.Clear()
            ' On False, cmbKatasiki is left empty.
            If jClsDA.GetPanelInfo(jstrMakerCode, Me.sArrPanelKok, frmMain.sArrPanel) Then

                For jIntCount = 0 To Me.sArrPanelKok.Count - 1

                    jtblPanel = Me.sArrPanelKok.Item(jIntCount)

                    Me.cmbKatasiki.Items.Add(jtblPanel.sPanelKata)

                Next jIntCount

            Else

                Me.cmbKatasiki.Items.Clear()

            End If

        End If

        jClsDA = Nothing
    End Sub

    ''' <summary>
    ''' Shows the chosen model's four values in the read-only boxes. These values are not part of
    ''' the KOKYAKU record that SetGamenToTable builds.
    ''' </summary>
    Private Sub cmbKatasiki_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKatasiki.SelectedIndexChanged
        Dim jintSelIndex As Integer
        Dim jtblPanel As PANEL

        jintSelIndex = Me.cmbKatasiki.SelectedIndex
        ' Keeps the index within sArrPanelKok. Each box is filled only when fTanraku is zero or more.
        If Not jintSelIndex > Me.sArrPanelKok.Count - 1 Then

            ' Each Single value is turned into text when it is assigned to the box.
            jtblPanel = Me.sArrPanelKok.Item(jintSelIndex)

            If jtblPanel.fTanraku >= 0 Then
                Me.txtTanrakuKok.Text = jtblPanel.fTanraku
            End If
            If jtblPanel.fTanraku >= 0 Then
                Me.txtKaihouKok.Text = jtblPanel.fKaihou
            End If
            If jtblPanel.fTanraku >= 0 Then
                Me.txtTyokuretuKok.Text = jtblPanel.fTyokuretu
            End If
            If jtblPanel.fTanraku >= 0 Then
                Me.txtKyokusenKok.Text = jtblPanel.fKyokusen
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only switches to Delete mode. The delete itself happens in btnSave_Click, after the usage
    ''' check and a confirmation.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Me.mMaintenanceMode_Kokyaku = MaintenanceMode.Delete
        Me.lblModeKok.Text = clsLanguage.LanguageItemList(174)

    End Sub

    ''' <summary>
    ''' Drops unsaved edits: returns to Update mode and blanks the tab, including the maker and
    ''' model combos.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim jtblKokyaku As KOKYAKU = New KOKYAKU

        Me.mMaintenanceMode_Kokyaku = MaintenanceMode.Update
        Me.lblModeKok.Text = clsLanguage.LanguageItemList(173)

        Me.ClearKokyakuTable(jtblKokyaku)
        Me.SetTableToGamen(jtblKokyaku)
    End Sub

    ''' <summary>
    ''' Saves or deletes depending on the customer-tab mode. Every path that does not exit early
    ''' ends in Update mode with a completion message.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim jClsDA As New clsDataAccess
        Dim jstrErrMsg As String = ""

        Dim jtblKokyaku As KOKYAKU = New KOKYAKU

        ' Clears the previous message before any check can write a new one.
        Me.MsgOut(Me.lblMsgKok, "INFO", "")

        Select Case Me.mMaintenanceMode_Kokyaku

            ' Insert and Update take the same route: the screen goes into jtblKokyaku,
            ' CheckKokyakuData checks it and normalizes it in place, and UpdateKokyaku writes it.
            ' A failed check leaves its own message showing.
            Case MaintenanceMode.Insert, MaintenanceMode.Update

                Me.SetGamenToTable(jtblKokyaku)
                If Me.CheckKokyakuData(jtblKokyaku) = False Then
                    Exit Sub
                End If

                ' The same call serves new and existing codes. On False the inputs stay on screen
                ' and the mode is unchanged, so the user can try again.
                If jClsDA.UpdateKokyaku(jtblKokyaku, frmMain.sArrKokyaku, jstrErrMsg) = False Then
                    Exit Sub
                End If

                Me.ClearKokyakuTable(jtblKokyaku)
                Me.SetTableToGamen(jtblKokyaku)


            Case MaintenanceMode.Delete

                ' A True result from CheckKeisokuKanri for this code against frmMain.sArrSokutei
                ' blocks the delete with message 181, before any confirmation is asked.
                If jClsDA.CheckKeisokuKanri(Me.txtKokyakuCode.Text.Trim, frmMain.sArrSokutei) Then

                    Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(181))

                    Exit Sub

                End If

                ' The confirmation shows the code. Answering No exits with Delete mode still armed
                ' and the record still on screen.
                If Me.txtKokyakuCode.Text.Trim <> "" Then
                    If MessageBox.Show(clsLanguage.LanguageItemList(183) & Me.txtKokyakuCode.Text & clsLanguage.LanguageItemList(184) & ControlChars.Cr & ControlChars.Cr _
                                        & clsLanguage.LanguageItemList(185), clsLanguage.LanguageItemList(182), _
                                       MessageBoxButtons.YesNo _
                                      ) = System.Windows.Forms.DialogResult.Yes Then

                        ' After a successful delete the tab is blanked. A failed delete shows the
                        ' code in the message and keeps Delete mode.
                        If jClsDA.DeleteKokyakuInf(Me.txtKokyakuCode.Text.Trim, frmMain.sArrKokyaku) = True Then

                            Me.ClearKokyakuTable(jtblKokyaku)
                            Me.SetTableToGamen(jtblKokyaku)

                        Else
                            Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(186) & Me.txtKokyakuCode.Text.Trim & clsLanguage.LanguageItemList(187))
                            Exit Sub
                        End If

                    Else
                        Exit Sub
                    End If
                End If

                ' The lookup boxes are emptied as well, so no deleted customer stays shown there.
                Me.txtKNo.Text = ""
                Me.txtName.Text = ""

        End Select

        ' The mode goes back to Update here, so Delete has to be armed again for each delete.
        Me.MsgOut(Me.lblMsgKok, "INFO", clsLanguage.LanguageItemList(188))
        Me.mMaintenanceMode_Kokyaku = MaintenanceMode.Update
        Me.lblModeKok.Text = clsLanguage.LanguageItemList(173)

        jClsDA = Nothing

    End Sub
    ''' <summary>
    ''' Closes the form, then disposes it.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fills lstPanelMakerName and sArrMakerName, then blanks the maker inputs so a list pick or
    ''' btnSinkiMaker can fill them.
    ''' </summary>
    Private Sub btnPanelIchiran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPanelIchiran.Click
        Me.sArrMakerName.Clear()
        Me.SetPanelMakerList(Me.lstPanelMakerName)
        Me.txtPanelMakerCode.Text = ""
        Me.txtPanelMakerName.Text = ""

        Me.MsgOut(Me.lblMsgPnl, "INFO", clsLanguage.LanguageItemList(189))
    End Sub
    ''' <summary>
    ''' Proposes a maker code one above the code of the last entry in sArrMakerName.
    ''' </summary>
    Private Sub btnSinkiMaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSinkiMaker.Click
        Const jDefPnlCd As String = "0000"

        Dim strMaxCode As String = jDefPnlCd

        Dim jlngCount As Integer = 0
        Dim jMaker As clsPanelMakerInfo

        ' The loop keeps the code of the last entry of whichever fill ran most recently. For
        ' example, a last code of "0007" gives "0008", and an empty list keeps "0000", which gives
        ' "0001".
        For Each jMaker In Me.sArrMakerName

            strMaxCode = Me.sArrMakerName.Item(jlngCount).PanelMakerCD
            jlngCount += 1

        Next jMaker


        Me.txtPanelMakerCode.Text = (CInt(strMaxCode) + 1).ToString("000#")

        Me.MsgOut(Me.lblMsgPnl, "INFO", clsLanguage.LanguageItemList(190))

    End Sub
    ''' <summary>
    ''' Saves the maker shown in the inputs. txtPanelMakerCode is disabled, so its code comes only
    ''' from btnSinkiMaker or a pick in the list, and UpdateMaker receives whichever of the two it
    ''' is.
    ''' </summary>
    Private Sub btnSaveMaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMaker.Click
        Dim jClsDA As New clsDataAccess

        Dim jPanelMakerName As PANEL_MAKER = New PANEL_MAKER

        Dim strErrMsg As String = ""
        Dim strPanelMakerCode As String = Me.txtPanelMakerCode.Text.Trim
        Dim strPanelMakerName As String = Me.txtPanelMakerName.Text.Trim

        Me.MsgOut(Me.lblMsgPnl, "INFO", "")

        ' The checks run in order and stop at the first failure: a blank code or name, a name over
        ' 50 characters, then the name check against frmMain.sArrMaker.
        If strPanelMakerCode.Trim() = "" Or strPanelMakerName.Trim() = "" Then
            Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(191))

        ElseIf strPanelMakerName.Length > 50 Then
            Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(192))

        ElseIf jClsDA.ChkMakerPanelName(strPanelMakerName, frmMain.sArrMaker) = True Then
            Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(193))

        Else
            jPanelMakerName.sPanelMaker = strPanelMakerCode
            jPanelMakerName.sPanelMakerName = strPanelMakerName
            ' On False, the error text filled in by UpdateMaker is shown and the inputs are kept.
            If jClsDA.UpdateMaker(jPanelMakerName, frmMain.sArrMaker, strErrMsg) = False Then

                Me.MsgOut(Me.lblMsgPnl, "ERR", strErrMsg)

            Else

                ' After a save, the list is filled again (the inputs are blanked only if it got at
                ' least one entry), then both panel-tab combos are filled again. sArrMakerName
                ' ends up matching cmbMakerNameHenkou.
                Me.sArrMakerName.Clear()
                If Me.SetPanelMakerList(Me.lstPanelMakerName) = True Then
                    Me.txtPanelMakerCode.Text = ""
                    Me.txtPanelMakerName.Text = ""
                End If

                Me.sArrMakerName.Clear()
                Me.SetPanelMakerCombo(Me.cmbPanelMakerName)
                Me.sArrMakerName.Clear()
                Me.SetPanelMakerCombo(Me.cmbMakerNameHenkou)

                Me.Cursor = Cursors.Default

                Me.MsgOut(Me.lblMsgPnl, "INFO", clsLanguage.LanguageItemList(194))

                jClsDA = Nothing

                Exit Sub

            End If

        End If

        jClsDA = Nothing
    End Sub

    ''' <summary>
    ''' Prepares a new model: no maker change, the model code box enabled and blanked, and the
    ''' default values loaded. The maker still comes from cmbPanelMakerName.
    ''' </summary>
    Private Sub btnSinkiKatasiki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSinkiKatasiki.Click
        Me.cmbMakerNameHenkou.Enabled = False
        Me.txtPanelKatasikiCode.Enabled = True

        Me.txtPanelKatasikiCode.Text = ""

        Me.txtTanraku.Text = cTanrakuInit
        Me.txtKaihou.Text = cKaihouInit
        Me.txtTyokuretu.Text = cTyokuretuInit
        Me.txtKyokusen.Text = cKyokusenInit

        Me.mMaintenanceMode_Panel = MaintenanceMode.Insert
        Me.lblModePanel.Text = clsLanguage.LanguageItemList(175)

        Me.MsgOut(Me.lblMsgPnl, "INFO", clsLanguage.LanguageItemList(195))

    End Sub
    ''' <summary>
    ''' Prepares to move the model in txtPanelKatasikiCode from the maker chosen in
    ''' cmbPanelMakerName to the one picked in cmbMakerNameHenkou. That combo is enabled and filled
    ''' only here.
    ''' </summary>
    Private Sub btnMakerHenkou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakerHenkou.Click
        Me.mMaintenanceMode_Panel = MaintenanceMode.Update_Kata
        Me.lblModePanel.Text = clsLanguage.LanguageItemList(177)

        Me.cmbMakerNameHenkou.Enabled = True

        Me.sArrMakerName.Clear()
        Me.SetPanelMakerCombo(Me.cmbMakerNameHenkou)

        Me.MsgOut(Me.lblMsgPnl, "INFO", clsLanguage.LanguageItemList(196))

    End Sub

    ''' <summary>
    ''' Only switches to Delete_Kata mode. btnSaveKatasiki_Click asks for confirmation and deletes.
    ''' </summary>
    Private Sub btnKatasikiSakujyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKatasikiSakujyo.Click
        Me.mMaintenanceMode_Panel = MaintenanceMode.Delete_Kata
        Me.lblModePanel.Text = clsLanguage.LanguageItemList(178)

        Me.MsgOut(Me.lblMsgPnl, "INFO", clsLanguage.LanguageItemList(197))

    End Sub

    ''' <summary>
    ''' Writes, moves or deletes a panel model depending on the panel-tab mode, then resets the tab
    ''' to Update with blank inputs.
    ''' </summary>
    Private Sub btnSaveKatasiki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveKatasiki.Click
        Dim jClsDA As New clsDataAccess

        Dim jfVal As Single
        Dim jtblPanel As PANEL = New PANEL
        Dim jtblPnlMakerName As PANEL_MAKER = New PANEL_MAKER

        Dim jstrErrMsg As String = ""

        Dim strNewMakerCode As String = ""
        Dim strOldMakerCode As String = ""
        Dim strNewMakerName As String = ""
        Dim strOldMakerName As String = ""

        Dim sMsg As String

        Dim strPanelKatasiki As String = ""

        Me.MsgOut(Me.lblMsgPnl, "INFO", "")

        Select Case Me.mMaintenanceMode_Panel

            ' Insert and Update share this route and both end in UpdatePanel. The maker code is
            ' read from sArrMakerName at cmbPanelMakerName's index.
            Case MaintenanceMode.Insert, MaintenanceMode.Update


                'パネルメーカー名称の設定
                If Me.cmbPanelMakerName.SelectedIndex < 0 Then

                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(198))
                    Exit Sub

                End If
                jtblPanel.sPanelMaker = Me.sArrMakerName.Item(Me.cmbPanelMakerName.SelectedIndex).PanelMakerCD

                'パネル型式の設定
                If Me.txtPanelKatasikiCode.Text.Trim = "" Then

                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(199))
                    Exit Sub

                End If
                jtblPanel.sPanelKata = Me.txtPanelKatasikiCode.Text.Trim

                '短絡電流温度係数の設定
                If Me.txtTanraku.Text.Trim = "" Then
                    Me.txtTanraku.Text = cTanrakuInit
                End If
                ' Single.TryParse only validates; the text itself is assigned and converted. A
                ' blank box first gets its default, so a blank txtTanraku is saved as "0.004",
                ' while text such as "abc" stops with message 200. The other three values follow
                ' the same pattern.
                If Single.TryParse(Me.txtTanraku.Text, jfVal) Then
                    jtblPanel.fTanraku = Me.txtTanraku.Text
                Else
                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(200))
                    Exit Sub
                End If

                '開放電圧温度係数の設定
                If Me.txtKaihou.Text.Trim = "" Then
                    Me.txtKaihou.Text = cKaihouInit
                End If
                If Single.TryParse(Me.txtKaihou.Text, jfVal) Then
                    jtblPanel.fKaihou = Me.txtKaihou.Text
                Else
                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(202))
                    Exit Sub
                End If

                '直列抵抗値の設定
                If Me.txtTyokuretu.Text.Trim = "" Then
                    Me.txtTyokuretu.Text = cTyokuretuInit
                End If
                If Single.TryParse(Me.txtTyokuretu.Text, jfVal) Then
                    jtblPanel.fTyokuretu = Me.txtTyokuretu.Text
                Else
                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(204))
                    Exit Sub
                End If

                '曲線因子の設定
                If Me.txtKyokusen.Text.Trim = "" Then
                    Me.txtKyokusen.Text = cKyokusenInit
                End If
                If Single.TryParse(Me.txtKyokusen.Text, jfVal) Then
                    jtblPanel.fKyokusen = Me.txtKyokusen.Text
                Else
                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(206))
                    Exit Sub
                End If

                '情報の更新
                If jClsDA.UpdatePanel(jtblPanel, frmMain.sArrPanel, jstrErrMsg) = False Then
                    ' The failed write has shown its message; the inputs stay for another try.
                    Exit Sub
                End If

            ' Each check stops at its first failure: a blank model code, no source maker, no
            ' target maker, or a target maker with the same name as the source.
            Case MaintenanceMode.Update_Kata

                strPanelKatasiki = Me.txtPanelKatasikiCode.Text.Trim
                If strPanelKatasiki = "" Then

                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(208))
                    Exit Sub

                End If

                ' With no source maker selected, strOldMakerName stays "" and the next check
                ' reports message 209. The target maker at 714 follows the same pattern.
                If Me.cmbPanelMakerName.SelectedIndex >= 0 Then
                    strOldMakerCode = Me.sArrMakerName.Item(Me.cmbPanelMakerName.SelectedIndex).PanelMakerCD
                    strOldMakerName = Me.sArrMakerName.Item(Me.cmbPanelMakerName.SelectedIndex).PanelMakerName
                End If
                If strOldMakerName = "" Then

                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(209))
                    Exit Sub

                End If

                If Me.cmbMakerNameHenkou.SelectedIndex >= 0 Then
                    strNewMakerCode = Me.sArrMakerName.Item(Me.cmbMakerNameHenkou.SelectedIndex).PanelMakerCD
                    strNewMakerName = Me.sArrMakerName.Item(Me.cmbMakerNameHenkou.SelectedIndex).PanelMakerName

                End If
                If strNewMakerName = "" Then

                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(210))
                    Exit Sub

                End If

                ' The makers are compared by name, not by code.
                If strOldMakerName = strNewMakerName Then

                    Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(211))
                    Exit Sub

                End If
                sMsg = clsLanguage.LanguageItemList(213) & strPanelKatasiki & clsLanguage.LanguageItemList(214) & ControlChars.Cr & strOldMakerName & clsLanguage.LanguageItemList(215) & ControlChars.Cr & strNewMakerName & clsLanguage.LanguageItemList(216)

                If MessageBox.Show(sMsg & ControlChars.Cr & ControlChars.Cr & clsLanguage.LanguageItemList(217), clsLanguage.LanguageItemList(212), _
                  MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    ' After a move, the model combo is filled again from the source maker, so the
                    ' moved model drops out of it.
                    If jClsDA.ChangePanelMaker(strPanelKatasiki, strOldMakerCode, strNewMakerCode, frmMain.sArrPanel) = True Then

                        Me.cmbPanelMakerName_SelectedIndexChanged(sender, e)

                    Else
                        Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(218) & strPanelKatasiki & clsLanguage.LanguageItemList(219))

                    End If
                End If

            ' Only the model code is passed to DeletePanelInf; no maker code goes with it.
            Case MaintenanceMode.Delete_Kata

                ' With a blank code nothing is deleted, and control falls through to the reset
                ' below.
                If Not Me.txtPanelKatasikiCode.Text.Trim = "" Then
                    If MessageBox.Show(clsLanguage.LanguageItemList(221) & Me.txtPanelKatasikiCode.Text & clsLanguage.LanguageItemList(222) & ControlChars.Cr & ControlChars.Cr _
                                        & clsLanguage.LanguageItemList(223), clsLanguage.LanguageItemList(220), _
                                       MessageBoxButtons.YesNo _
                                      ) = System.Windows.Forms.DialogResult.Yes Then

                        If jClsDA.DeletePanelInf(Me.txtPanelKatasikiCode.Text.Trim, frmMain.sArrPanel) = True Then

                            Me.cmbPanelMakerName_SelectedIndexChanged(sender, e)

                        Else
                            Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(224) & Me.txtPanelKatasikiCode.Text.Trim & clsLanguage.LanguageItemList(225))

                        End If
                    End If
                End If

        End Select

        ' Reached after every branch that did not exit, including a No answer in Update_Kata or
        ' Delete_Kata. cmbMakerNameHenkou stays empty until btnMakerHenkou fills it again.
        Me.txtPanelKatasikiCode.Text = ""
        Me.txtPanelKatasikiCode.Enabled = False
        Me.cmbMakerNameHenkou.Items.Clear()
        Me.cmbMakerNameHenkou.Enabled = False

        ' The refresh has to come before the boxes are blanked, because its failure branch writes
        ' the default values that the following lines then clear.
        Me.cmbPanelMakerName_SelectedIndexChanged(sender, e)
        Me.txtPanelKatasikiCode.Text = ""
        Me.txtTanraku.Text = ""
        Me.txtKaihou.Text = ""
        Me.txtTyokuretu.Text = ""
        Me.txtKyokusen.Text = ""

        Me.MsgOut(Me.lblMsgPnl, "INFO", clsLanguage.LanguageItemList(226))
        Me.mMaintenanceMode_Panel = MaintenanceMode.Update
        Me.lblModePanel.Text = clsLanguage.LanguageItemList(176)

        jClsDA = Nothing

    End Sub

    Private Sub btnPanelClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPanelClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the customer tab into tblKokyaku as raw text. CheckKokyakuData normalizes it
    ''' afterwards.
    ''' </summary>
    Private Sub SetGamenToTable(ByRef tblKokyaku As KOKYAKU)

        tblKokyaku.sKokyakuNo = Me.txtKokyakuCode.Text

        tblKokyaku.sKokyakuName = Me.txtKokyakuName.Text.Trim

        ' Without a kana box, sKanaName is the trimmed name in upper case; for example "Sun Farm"
        ' gives "SUN FARM".
        If clsLanguage.LanguageType.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
            tblKokyaku.sKanaName = Me.txtNameKana.Text
        Else
            tblKokyaku.sKanaName = Me.txtKokyakuName.Text.Trim.ToUpper
        End If

        tblKokyaku.sSetti = Me.txtSettibasyo.Text
        tblKokyaku.sYuubin = Me.txtYuubinbangou.Text
        tblKokyaku.sJyuusyo = Me.txtJyuusyo.Text
        tblKokyaku.sTel1 = Me.txtTel1.Text
        tblKokyaku.sTel2 = Me.txtTel2.Text
        tblKokyaku.sMail = Me.txtMail.Text

        ' The maker code comes from sArrMakerName at cmbMaker's index; a blank combo gives an
        ' empty code. The model is stored as the combo text.
        If Me.cmbMaker.Text.Trim = "" Then
            tblKokyaku.sPanelMaker = ""
        Else
            tblKokyaku.sPanelMaker = Me.sArrMakerName.Item(Me.cmbMaker.SelectedIndex).PanelMakerCD
        End If

        tblKokyaku.sPanelKata = Me.cmbKatasiki.Text

        tblKokyaku.sPawakonMaker = Me.txtPawakon.Text

        tblKokyaku.sTourokubi = Me.txtTourokubi.Text
        tblKokyaku.sSettibi = Me.txtSettibi.Text

    End Sub
    ''' <summary>
    ''' Puts a record on the customer tab. The maker combo must already be filled, because the maker
    ''' is found by code in sArrMakerName.
    ''' </summary>
    Private Sub SetTableToGamen(ByVal tblKokyaku As KOKYAKU)
        Dim iIndex As Integer = 0

        Me.txtKokyakuCode.Text = tblKokyaku.sKokyakuNo
        Me.txtKokyakuName.Text = tblKokyaku.sKokyakuName

        If clsLanguage.LanguageType.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
            Me.txtNameKana.Text = tblKokyaku.sKanaName
        End If

        Me.txtSettibasyo.Text = tblKokyaku.sSetti
        Me.txtYuubinbangou.Text = tblKokyaku.sYuubin
        Me.txtJyuusyo.Text = tblKokyaku.sJyuusyo
        Me.txtTel1.Text = tblKokyaku.sTel1
        Me.txtTel2.Text = tblKokyaku.sTel2
        Me.txtMail.Text = tblKokyaku.sMail

        ' Searches by position for the first maker with the record's code. Setting SelectedIndex
        ' raises cmbMaker_SelectedIndexChanged, which fills cmbKatasiki before its text is set
        ' below. If no code matches, nothing is selected.
        For Each jMakerInfo As clsPanelMakerInfo In Me.sArrMakerName

            If Me.sArrMakerName.Item(iIndex).PanelMakerCD = tblKokyaku.sPanelMaker Then

                Me.cmbMaker.SelectedIndex = iIndex

                Exit For

            End If

            iIndex = iIndex + 1

        Next jMakerInfo

        ' cmbKatasiki is a DropDownList, so this assignment selects only a matching item and also
        ' fills the model value boxes. If nothing matches, Text stays empty and the check below
        ' reports the model.
        Me.cmbKatasiki.Text = tblKokyaku.sPanelKata

        If Not tblKokyaku.sPanelKata.Trim() = "" And Me.cmbKatasiki.Text.Trim() = "" Then

            Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(227) & tblKokyaku.sPanelKata & clsLanguage.LanguageItemList(228))

        End If

        Me.txtPawakon.Text = tblKokyaku.sPawakonMaker

        Me.txtTourokubi.Text = tblKokyaku.sTourokubi
        Me.txtSettibi.Text = tblKokyaku.sSettibi

    End Sub

    ''' <summary>
    ''' Blanks every field of tblKokyaku. It also fills cmbMaker again, empties cmbKatasiki and
    ''' clears the four model value boxes, so SetTableToGamen on the result leaves a fully blank
    ''' tab.
    ''' </summary>
    Private Sub ClearKokyakuTable(ByRef tblKokyaku As KOKYAKU)

        tblKokyaku.sKokyakuNo = ""
        tblKokyaku.sKokyakuName = ""
        tblKokyaku.sKanaName = ""
        tblKokyaku.sSetti = ""
        tblKokyaku.sYuubin = ""
        tblKokyaku.sJyuusyo = ""
        tblKokyaku.sTel1 = ""
        tblKokyaku.sTel2 = ""
        tblKokyaku.sMail = ""
        tblKokyaku.sPanelMaker = ""
        tblKokyaku.sPanelKata = ""
        tblKokyaku.sPawakonMaker = ""
        tblKokyaku.sTourokubi = ""
        tblKokyaku.sSettibi = ""

        Me.sArrMakerName.Clear()
        Me.SetPanelMakerCombo(Me.cmbMaker)

        Me.cmbKatasiki.Items.Clear()

        Me.txtTanrakuKok.Text = ""
        Me.txtKaihouKok.Text = ""
        Me.txtTyokuretuKok.Text = ""
        Me.txtKyokusenKok.Text = ""

    End Sub

    ''' <summary>
    ''' Returns True only if every check passes. The first failure shows its message and jumps to
    ''' the exit with False. Passing fields are normalized in place in tblKokyaku.
    ''' </summary>
    Private Function CheckKokyakuData(ByRef tblKokyaku As KOKYAKU) As Boolean
        Dim bcheckret As Boolean = False
        Dim strKanaName As String
        Dim sHenkan As String
        Dim jIntCount As Integer

        ' The code and name are checked first. The kana checks sit in the same ElseIf chain, so
        ' they run only for Japanese and only after both of those pass.
        If tblKokyaku.sKokyakuNo.Trim() = "" Then

            Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(229))
            GoTo CheckKokyakuDataExit

        ElseIf tblKokyaku.sKokyakuName.Trim() = "" Then

            Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(230))
            GoTo CheckKokyakuDataExit

        ElseIf clsLanguage.LanguageType.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then

            If tblKokyaku.sKanaName.Trim() = "" Then

                Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(231))
                GoTo CheckKokyakuDataExit

            Else
                strKanaName = tblKokyaku.sKanaName

                ' On a Japanese OS, StrConv with vbNarrow turns full-width characters into
                ' half-width ones before the character checks.
                If clsLanguage.LanguageType_OS.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
                    strKanaName = StrConv(tblKokyaku.sKanaName, vbNarrow)

                End If

                strKanaName = strKanaName.ToUpper

                ' The kana name is known not to be blank here, so a first character exists and it
                ' must not be a space.
                If strKanaName.Substring(0, 1) = " " Then

                    Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(232))
                    GoTo CheckKokyakuDataExit

                End If

                ' Each character must lie between "ｦ" and "ﾟ", between "A" and "Z", between "0"
                ' and "9", or be a space. For example, "AB@1" stops at "@" and shows that
                ' character.
                For jIntCount = 0 To strKanaName.Length - 1

                    If (strKanaName.Substring(jIntCount, 1) < "ｦ" Or strKanaName.Substring(jIntCount, 1) > "ﾟ") _
                        And (strKanaName.Substring(jIntCount, 1) < "A" Or strKanaName.Substring(jIntCount, 1) > "Z") _
                        And (strKanaName.Substring(jIntCount, 1) < "0" Or strKanaName.Substring(jIntCount, 1) > "9") _
                        And (strKanaName.Substring(jIntCount, 1) <> " ") Then

                        Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(233) & strKanaName.Substring(jIntCount, 1))
                        GoTo CheckKokyakuDataExit

                    End If

                Next jIntCount

                ' The converted, upper-case kana name is stored only when every character passes.
                tblKokyaku.sKanaName = strKanaName

            End If

        End If

        ' A blank date is allowed. Any other text must parse as a Date and is rewritten through
        ' DateToDataString.
        If tblKokyaku.sSettibi.Trim <> "" Then

            Dim jdDate As Date
            If Date.TryParse(tblKokyaku.sSettibi, jdDate) Then

                tblKokyaku.sSettibi = clsLanguage.DateToDataString(jdDate)

            Else

                Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(234))
                GoTo CheckKokyakuDataExit

            End If

        End If

        ' The postal code and both phone numbers must be digits only after the narrow conversion.
        ' For example, "123-4567" stops at "-".
        If tblKokyaku.sYuubin.Trim() <> "" Then
            sHenkan = tblKokyaku.sYuubin
            If clsLanguage.LanguageType_OS.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
                sHenkan = StrConv(tblKokyaku.sYuubin, vbNarrow)
            End If

            For jIntCount = 0 To sHenkan.Length - 1

                If sHenkan.Substring(jIntCount, 1) < "0" Or sHenkan.Substring(jIntCount, 1) > "9" Then

                    Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(235) & sHenkan.Substring(jIntCount, 1))
                    GoTo CheckKokyakuDataExit

                End If
            Next jIntCount
            tblKokyaku.sYuubin = sHenkan

        End If

        If tblKokyaku.sTel1.Trim() <> "" Then
            sHenkan = tblKokyaku.sTel1
            If clsLanguage.LanguageType_OS.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
                sHenkan = StrConv(tblKokyaku.sTel1, vbNarrow)
            End If

            For jIntCount = 0 To sHenkan.Length - 1

                If sHenkan.Substring(jIntCount, 1) < "0" Or sHenkan.Substring(jIntCount, 1) > "9" Then

                    Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(236) & sHenkan.Substring(jIntCount, 1))
                    GoTo CheckKokyakuDataExit

                End If
            Next jIntCount

            tblKokyaku.sTel1 = sHenkan

        End If

        If tblKokyaku.sTel2.Trim() <> "" Then
            sHenkan = tblKokyaku.sTel2

            If clsLanguage.LanguageType_OS.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
                sHenkan = StrConv(tblKokyaku.sTel2, vbNarrow)
            End If

            For jIntCount = 0 To sHenkan.Length - 1

                If sHenkan.Substring(jIntCount, 1) < "0" Or sHenkan.Substring(jIntCount, 1) > "9" Then

                    Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(237) & sHenkan.Substring(jIntCount, 1))
                    GoTo CheckKokyakuDataExit

                End If
            Next jIntCount

            tblKokyaku.sTel2 = sHenkan

        End If

        ' Each mail character must lie between "!" and "~". For example, "a b@c" stops at the
        ' space.
        If tblKokyaku.sMail.Trim() <> "" Then
            sHenkan = tblKokyaku.sMail
            If clsLanguage.LanguageType_OS.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
                sHenkan = StrConv(tblKokyaku.sMail, vbNarrow)
            End If

            For jIntCount = 0 To sHenkan.Length - 1

                If sHenkan.Substring(jIntCount, 1) < "!" Or sHenkan.Substring(jIntCount, 1) > "~" Then

                    Me.MsgOut(Me.lblMsgKok, "ERR", clsLanguage.LanguageItemList(238) & sHenkan.Substring(jIntCount, 1))
                    GoTo CheckKokyakuDataExit

                End If
            Next jIntCount

            tblKokyaku.sMail = sHenkan

        End If

        ' Reached only when every check above has passed.
        bcheckret = True

CheckKokyakuDataExit:

        Return bcheckret

    End Function
    Private Sub TabMaintenance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabMaintenance.SelectedIndexChanged

        Select Case CType(sender, TabControl).SelectedIndex

            Case 0

            Case 1

        End Select

    End Sub

    ''' <summary>
    ''' Clears the list box, then fills it and sArrMakerName from frmMain.sArrMaker. Returns True
    ''' only if at least one name was added, and False for a failed read or an empty source.
    ''' </summary>
    Private Function SetPanelMakerList(ByVal lstMakerName As ListBox) As Boolean

        Dim strNewCode As String = "0000"
        Dim jClsDA As New clsDataAccess
        Dim jlngCount As Integer
        Dim jMaker As clsPanelMakerInfo
        Dim jRet As Boolean = False

        lstMakerName.Items.Clear()

        If jClsDA.SetPanelMakerName(Me.sArrMakerName, frmMain.sArrMaker) Then

            jlngCount = 0
            For Each jMaker In Me.sArrMakerName

                lstMakerName.Items.Add(Me.sArrMakerName.Item(jlngCount).PanelMakerName)
                jlngCount += 1
                jRet = True

            Next jMaker

        End If


        jClsDA = Nothing

        Return jRet

    End Function

    ''' <summary>
    ''' Copies the picked maker into the inputs by reading sArrMakerName at the list's index.
    ''' </summary>
    Private Sub lstPanelMakerName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPanelMakerName.SelectedIndexChanged

        If Me.lstPanelMakerName.SelectedIndex >= 0 Then

            Me.txtPanelMakerCode.Text = Me.sArrMakerName.Item(Me.lstPanelMakerName.SelectedIndex).PanelMakerCD
            Me.txtPanelMakerName.Text = Me.sArrMakerName.Item(Me.lstPanelMakerName.SelectedIndex).PanelMakerName

        End If

    End Sub

    ''' <summary>
    ''' Fills a combo with maker names in sArrMakerName order, as a DropDownList so only existing
    ''' makers can be picked. Callers empty sArrMakerName first. On a failed read the combo stays
    ''' empty.
    ''' </summary>
    Private Sub SetPanelMakerCombo(ByVal cmbMakerName As ComboBox)
        Dim jClsDA As New clsDataAccess
        Dim jlngCount As Integer
        Dim jMaker As clsPanelMakerInfo

        cmbMakerName.DropDownStyle = ComboBoxStyle.DropDownList
        cmbMakerName.Items.Clear()

        If jClsDA.SetPanelMakerName(Me.sArrMakerName, frmMain.sArrMaker) Then

            jlngCount = 0
            For Each jMaker In Me.sArrMakerName

                cmbMakerName.Items.Add(Me.sArrMakerName.Item(jlngCount).PanelMakerName)
                jlngCount += 1

            Next jMaker

        End If

        jClsDA = Nothing

    End Sub


    ''' <summary>
    ''' Fills sArrPanel and cmbPanelKatasiki with the chosen maker's models. btnSaveKatasiki_Click
    ''' also calls it directly to refresh after a write. If the read fails, the model inputs are
    ''' reset to blank code and default values.
    ''' </summary>
    Private Sub cmbPanelMakerName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPanelMakerName.SelectedIndexChanged
        Dim jClsDA As New clsDataAccess

        Dim jIntCount As Integer
        Dim jtblPanel As PANEL
        Dim jstrMakerCode As String = ""

        Me.cmbPanelKatasiki.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbPanelKatasiki.Items.Clear()

        If Me.sArrMakerName.Count < 0 Then
            Exit Sub
        End If

        If Me.cmbPanelMakerName.SelectedIndex >= 0 Then

            jstrMakerCode = Me.sArrMakerName.Item(Me.cmbPanelMakerName.SelectedIndex).PanelMakerCD

            Me.sArrPanel.Clear()
            If jClsDA.GetPanelInfo(jstrMakerCode, Me.sArrPanel, frmMain.sArrPanel) Then

                For jIntCount = 0 To Me.sArrPanel.Count - 1

                    jtblPanel = Me.sArrPanel.Item(jIntCount)

                    Me.cmbPanelKatasiki.Items.Add(jtblPanel.sPanelKata)

                Next jIntCount

            Else

                Me.cmbPanelKatasiki.Items.Clear()
                Me.txtPanelKatasikiCode.Text = ""
                Me.txtTanraku.Text = cTanrakuInit
                Me.txtKaihou.Text = cKaihouInit
                Me.txtTyokuretu.Text = cTyokuretuInit
                Me.txtKyokusen.Text = cKyokusenInit

            End If

        End If

        jClsDA = Nothing
    End Sub

    ''' <summary>
    ''' Copies the picked model's name into txtPanelKatasikiCode, which Update, Update_Kata and
    ''' Delete_Kata act on, and shows its four values.
    ''' </summary>
    Private Sub cmbPanelKatasiki_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPanelKatasiki.SelectedIndexChanged
        Dim jintSelIndex As Integer
        Dim jtblPanel As PANEL

        jintSelIndex = Me.cmbPanelKatasiki.SelectedIndex
        Me.txtPanelKatasikiCode.Text = Me.cmbPanelKatasiki.Text
        If Not jintSelIndex > Me.sArrPanel.Count - 1 Then

            jtblPanel = Me.sArrPanel.Item(jintSelIndex)

            If jtblPanel.fTanraku >= 0 Then
                Me.txtTanraku.Text = jtblPanel.fTanraku
            End If
            If jtblPanel.fTanraku >= 0 Then
                Me.txtKaihou.Text = jtblPanel.fKaihou
            End If
            If jtblPanel.fTanraku >= 0 Then
                Me.txtTyokuretu.Text = jtblPanel.fTyokuretu
            End If
            If jtblPanel.fTanraku >= 0 Then
                Me.txtKyokusen.Text = jtblPanel.fKyokusen
            End If

        End If
    End Sub

    ''' <summary>
    ''' "ERR" shows the message in red, "INFO" in blue, and any other mode in black; an empty
    ''' message clears the label.
    ''' </summary>
    Private Sub MsgOut(ByVal objMsg As Label, ByVal sMode As String, ByVal sMsg As String)

        Select Case sMode

            Case "ERR"

                objMsg.ForeColor = Color.Red

            Case "INFO"

                objMsg.ForeColor = Color.Blue

            Case Else

                objMsg.ForeColor = Color.Black

        End Select

        objMsg.Text = sMsg

    End Sub
    ''' <summary>
    ''' Fills sArrStcData. Returns False with a message made from two language items if the read
    ''' fails.
    ''' </summary>
    Public Function fReadSTCData(ByRef sErrMsg As String) As Boolean
        Dim jClsDA As New clsDataAccess
        Dim jRet As Boolean = True

        sErrMsg = ""

        ' The message starts empty, so it holds text only when SetSTCTbl fails.
        If Not jClsDA.SetSTCTbl(Me.sArrStcData) Then
            sErrMsg = sErrMsg + clsLanguage.LanguageItemList(498) + clsLanguage.LanguageItemList(14)

            jRet = False

        End If

        jClsDA = Nothing

        Return jRet

    End Function

    ''' <summary>
    ''' Copies the values of the STC record whose number is typed in txtSTCNo into the four panel
    ''' value boxes. Nothing is saved until btnSaveKatasiki is pressed.
    ''' </summary>
    Private Sub btnReadTokusei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadTokusei.Click
        Dim jTypeNo As Integer
        Dim jTarget As Integer
        Dim fLoopEnd As Boolean = False

        ' Text that is not a whole number stops with message 496 before any search; for example,
        ' "12" searches for StcNo 12.
        If Integer.TryParse(Me.txtSTCNo.Text.Trim, jTypeNo) Then
            jTarget = jTypeNo
        Else
            Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(496))
            Exit Sub
        End If

        ' The first record with a matching StcNo wins. If none matches, the boxes keep their text
        ' and message 497 is shown.
        For Each jSTC As clsSTCData In Me.sArrStcData

            If jSTC.StcNo = jTarget Then

                Me.txtTanraku.Text = jSTC.Tanraku.ToString
                Me.txtKaihou.Text = jSTC.Kaihou.ToString
                Me.txtTyokuretu.Text = jSTC.Tyokuretu.ToString
                Me.txtKyokusen.Text = jSTC.Kyokusen.ToString

                fLoopEnd = True
                Exit For
            End If
        Next jSTC

        If Not fLoopEnd Then
            Me.MsgOut(Me.lblMsgPnl, "ERR", clsLanguage.LanguageItemList(497))

        Else
            ' A mode of "" gives black text, and the empty message clears any earlier error.
            Me.MsgOut(Me.lblMsgPnl, "", "")

        End If

    End Sub
End Class

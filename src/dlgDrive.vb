' Lets the user pick a drive: on load, each drive from DriveInfo.GetDrives is listed in a
' drop-down as its root name plus volume label, and OK returns the chosen root name through
' pSetDrive. sDrive and sName are parallel arrays filled in the same order as the combo items, so
' a combo index maps straight to an array slot.
Imports NonHCopyNet

Public Class dlgDrive
    Public pSetDrive As String          ' 取得ドライブ

    Private clsDlg As New clsDialog

    Private sGetPath As String = ""     ' 取得パス
    Private sDrive() As String
    Private sName() As String
    Private iCnt As Integer = 0


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = DialogResult.OK

        pSetDrive = sDrive(cmbDrive.SelectedIndex)

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub dlgDrive_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Text = clsLanguage.LanguageItemList(452)
        Label1.Text = clsLanguage.LanguageItemList(453)
        OK_Button.Text = clsLanguage.LanguageItemList(454)
        Cancel_Button.Text = clsLanguage.LanguageItemList(455)

        ' Cleared so that a caller sees an empty string unless OK picks a drive; Cancel leaves it
        ' empty.
        pSetDrive = ""

        Try

            cmbDrive.Items.Clear()
            cmbDrive.DropDownStyle = ComboBoxStyle.DropDownList
            cmbDrive.BeginUpdate()

            For Each drive As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()

                ' Each drive grows both arrays by one, and Preserve keeps earlier entries; iCnt is
                ' always the next free slot.
                ReDim Preserve sDrive(iCnt)
                ReDim Preserve sName(iCnt)

                sDrive(iCnt) = drive.Name

                ' A drive that is not ready, such as an empty disc drive, cannot report a volume
                ' label, so the localized no-label text is used instead.
                If drive.IsReady = True Then
                    sName(iCnt) = drive.VolumeLabel
                Else
                    'ラベル名 無しを設定
                    sName(iCnt) = clsLanguage.LanguageItemList(456)
                End If

                cmbDrive.Items.Add(sDrive(iCnt) & " : " & sName(iCnt))

                iCnt += 1

            Next drive

        Catch oExcept As Exception

        End Try

        ' This sits after the Try, so it still pairs with BeginUpdate when enumeration fails
        ' partway through. It then selects the last listed drive: with C:\ and D:\, iCnt is 2 and
        ' index 1 (D:\) is selected.
        cmbDrive.EndUpdate()
        If iCnt > 0 Then
            cmbDrive.SelectedIndex = iCnt - 1
        End If

    End Sub

End Class

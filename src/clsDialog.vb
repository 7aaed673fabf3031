' Wraps WinForms dialogs and a drive list behind helpers that return a Boolean. There is a folder
' picker, an open-file picker, and a routine that fills a ComboBox with the machine's drives. The
' pickers write to their ByRef argument only when the user confirms, so on Cancel or an exception
' the caller's variable is unchanged and the result is False. All three helpers swallow
' exceptions.
Imports System.Windows.Forms

Public Class clsDialog

    Public Sub New()

    End Sub

    ' フォルダー選択ダイアログ
    ' Return : OK=True, Cancel=False
    Function dlgFolderBrowser(ByVal sCaption As String, ByVal sFirstPath As String, _
                              ByRef sSetPath As String, Optional ByVal bNewFolder As Boolean = True) As Boolean

        Dim FileDialog As FolderBrowserDialog
        FileDialog = New FolderBrowserDialog
        Dim Result As Boolean = False

        ' Start folder
        Try
            FileDialog.Description = sCaption           ' Caption
            ' The tree is rooted at the computer node, and SelectedPath then preselects sFirstPath
            ' inside it.
            FileDialog.RootFolder = Environment.SpecialFolder.MyComputer
            FileDialog.SelectedPath = sFirstPath        ' The first path to display
            FileDialog.ShowNewFolderButton = bNewFolder ' New Folder Button True/False

            ' Get the folder name
            If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                sSetPath = FileDialog.SelectedPath
                Result = True
            End If
        Catch ex As Exception
            ' Nothing
        End Try

        ' Dispose sits outside the Try, so the dialog is released after OK, Cancel or an
        ' exception.
        FileDialog.Dispose()
        Return Result

    End Function


    ' システムのドライブ一覧送り
    Function dlgDrive(ByVal cmbDrive As ComboBox, ByRef sSetPath As String) As Boolean

        Dim BaseCount As Integer = 0    ' ドライブ総数
        Dim FileCount As Integer = 0    ' ドライブ内のファイル数
        Dim sDriveArray() As String = Nothing
        Dim sFileArray() As String = Nothing

        ' 無効ドライブ割当以外のドライブ情報を取得
        Dim driveInfo As System.IO.DriveInfo
        Dim Result As Boolean = False

        Try

            cmbDrive.Items.Clear()                                      ' コンボボックス初期化
            cmbDrive.DropDownStyle = ComboBoxStyle.DropDownList         ' 選択のみ
            cmbDrive.BeginUpdate()
            For Each driveInfo In System.IO.DriveInfo.GetDrives

                ' Both arrays grow by one slot per drive, so index BaseCount always refers to the
                ' drive being added.
                ReDim Preserve sDriveArray(BaseCount)           ' ドライブ総数
                ReDim Preserve sFileArray(BaseCount)            ' ファイル数

                ' ドライブ名
                sDriveArray(BaseCount) = driveInfo.Name

                ' ボリュームラベルの取得
                If driveInfo.IsReady = True Then
                    sFileArray(BaseCount) = driveInfo.VolumeLabel
                Else
                    sFileArray(BaseCount) = CStr(clsLanguage.LanguageItemList(456))
                End If


                ' ドライブの表示
                cmbDrive.Items.Add(sDriveArray(BaseCount) & " : " & sFileArray(BaseCount))
                BaseCount = BaseCount + 1
            Next
        Catch ex As Exception

        End Try

        ' EndUpdate runs after the Catch, so the combo repaints even if enumeration stopped part
        ' way. Drives added before the failure still count, so the first one is selected and the
        ' result is True.
        cmbDrive.EndUpdate()
        If BaseCount > 0 Then
            cmbDrive.SelectedIndex = 0
            Result = True
        End If

        Return Result       ' True: 正常終了 

    End Function


    ' CSVファイル読み込み
    ' Return : OK=True, Cancel=False   
    Function dlgOpenFile(ByVal sCaption As String, ByVal sDefaultName As String, _
                         ByVal sFirstPath As String, ByVal sFilter As String, _
                         ByRef sSetFileName As String, Optional ByVal CheckFile As Boolean = True, _
                         Optional ByVal CheckPath As Boolean = True) As Boolean

        Dim FileDialog As OpenFileDialog
        FileDialog = New OpenFileDialog
        Dim Result As Boolean = False

        Try
            FileDialog.Title = sCaption                     ' Caption
            FileDialog.FileName = sDefaultName              ' Default File Name
            FileDialog.InitialDirectory = sFirstPath        ' First Path Name
            FileDialog.Filter = sFilter                     ' Filter ex) CSV(*.csv)|*.csv
            ' Restores the process current directory after the dialog closes, so browsing cannot
            ' change later relative paths.
            FileDialog.RestoreDirectory = True              ' Back current path
            ' Passing False lets the user type a name that does not exist yet, and the dialog then
            ' returns that name.
            FileDialog.CheckFileExists = CheckFile          ' Check exist file
            FileDialog.CheckPathExists = CheckPath          ' Check exist path

            If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                sSetFileName = FileDialog.FileName
                Result = True
            End If
        Catch ex As Exception
            ' Nothing
        End Try

        FileDialog.Dispose()
        Return Result

    End Function

End Class

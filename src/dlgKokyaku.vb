''' <summary>
''' Customer picker dialog. Each tab is a reading group, and each tab has its own list box. On load
''' the dialog moves to the caller-supplied position and fills the first tab's list. Each tab change
''' refills the shared sArrLst through clsDataAccess.GetKokyakuName, then rebuilds that tab's list
''' box from it. Picking a row copies that row's code and name into the public fields. OK closes
''' with DialogResult.OK only after a row has been picked since the last refill.
''' </summary>
Public Class dlgKokyaku
    ''' <summary>
    ''' Screen position for the dialog, assigned before it is shown; the Load handler copies pbTop
    ''' and pbLeft onto Top and Left.
    ''' </summary>
    Public pbTop As Integer     '上部座標
    Public pbLeft As Integer    '左側座標
    ''' <summary>
    ''' Holds the chosen customer's code after a pick. It stays empty if nothing is ever picked.
    ''' </summary>
    Public sKokyakuCode As String   '顧客コード
    Public sKokyakuName As String   '顧客名
    ''' <summary>
    ''' Holds the entries of the tab being shown. List box row n and sArrLst.Item(n) are the same
    ''' customer, so the selection handler can read the code by index.
    ''' </summary>
    Private sArrLst As New clsKokyakuList
    ''' <summary>
    ''' Row picked in the current list, or -1 when there is none.
    ''' </summary>
    Private iSelectionIndex As Integer = -1

    Public Sub New()
        InitializeComponent()
        sKokyakuCode = ""
        sKokyakuName = ""
    End Sub

#Region "ボタン操作"

    '****************************************************
    '*  OKボタン押下
    '****************************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' -1 until a name is picked; setListItem sets it again after every refill.
        If iSelectionIndex = -1 Then
            MessageBox.Show("何も選択されていません")
            Exit Sub
        End If

        '戻り値をOKに設定
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        '閉じる
        Me.Close()
    End Sub

    '****************************************************
    '*  Cancelボタン押下
    '****************************************************
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        '戻り値をキャンセル
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '閉じる
        Me.Close()
    End Sub
#End Region

#Region "フォーム操作"
    '****************************************************
    '*  フォームロード時処理
    '****************************************************
    Private Sub dlgKokyaku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting Top and Left in Load puts the dialog at the given position.
        Dim obj As New clsDataAccess

        '下記パラメータ設定を行う
        '　開始座標
        Me.Top = pbTop
        Me.Left = pbLeft

        ' Fixed sizing with a 30x20 item size keeps all twelve tab headers the same width.
        TabList.SizeMode = TabSizeMode.Fixed
        TabList.ItemSize = New System.Drawing.Size(30, 20)

        sArrLst.Clear()


        '顧客情報を取得する
        If obj.GetKokyakuName(0, sArrLst, frmMain.sArrKokyaku) Then
            '顧客リスト選択ボックス設定処理
            setListItem(lstKanaA, sArrLst)
            obj = Nothing
        End If
    End Sub

#End Region

#Region "オブジェクト操作"
    '****************************************************
    '*  タブコントロールクリック時
    '^※選択されたタブのリストボックスへ顧客情報をデータバインディング
    '****************************************************
    Private Sub TabList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabList.SelectedIndexChanged
        Dim tc As TabControl = CType(sender, TabControl)    'タブコントロール
        Dim objLst As New ListBox   'リストボックス
        Dim objData As New clsDataAccess    'データアクセスクラス

        '画面で選択されたタブによってリストボックスの設定をかえる
        Select Case tc.SelectedIndex
            ' Tab index n picks the list box for group n. The same index is passed as the group to
            ' GetKokyakuName. Any other index leaves objLst as the fresh ListBox, which no tab
            ' shows.
            Case 0
                objLst = lstKanaA
            Case 1
                objLst = lstKanaKA
            Case 2
                objLst = lstKanaSA
            Case 3
                objLst = lstKanaTA
            Case 4
                objLst = lstKanaNA
            Case 5
                objLst = lstKanaHA
            Case 6
                objLst = lstKanaMA
            Case 7
                objLst = lstKanaYA
            Case 8
                objLst = lstKanaRA
            Case 9
                objLst = lstKanaWA
            Case 10
                objLst = lstEng
            Case 11
                objLst = lstNum
        End Select

        '顧客の情報を取得する
        sArrLst.Clear()
        If objData.GetKokyakuName(tc.SelectedIndex, sArrLst, frmMain.sArrKokyaku) Then

            '顧客リスト選択ボックス設定処理
            setListItem(objLst, sArrLst)
        Else
            ' No match: the list is emptied too, so it never shows names sArrLst no longer holds.
            setListItem(objLst, sArrLst)
        End If
        objLst = Nothing
        objData = Nothing
    End Sub

    '****************************************************
    '*  列名別リストボックス選択時
    '^※設定されたインデックスの値をパブリック変数へ格納
    '****************************************************
    Private Sub lstKanaA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstKanaA.SelectedIndexChanged, lstKanaKA.SelectedIndexChanged, _
                                                                                                           lstKanaSA.SelectedIndexChanged, lstKanaTA.SelectedIndexChanged, _
                                                                                                           lstKanaNA.SelectedIndexChanged, lstKanaHA.SelectedIndexChanged, _
                                                                                                           lstKanaMA.SelectedIndexChanged, lstKanaYA.SelectedIndexChanged, _
                                                                                                           lstKanaRA.SelectedIndexChanged, lstKanaWA.SelectedIndexChanged, _
                                                                                                           lstEng.SelectedIndexChanged, lstNum.SelectedIndexChanged
        Dim objLst As New ListBox

        ' One handler serves all twelve list boxes. It matches the sender's control name to find
        ' the box.
        Select Case CType(sender, ListBox).Name
            Case "lstKanaA"
                objLst = lstKanaA
            Case "lstKanaKA"
                objLst = lstKanaKA
            Case "lstKanaSA"
                objLst = lstKanaSA
            Case "lstKanaTA"
                objLst = lstKanaTA
            Case "lstKanaNA"
                objLst = lstKanaNA
            Case "lstKanaHA"
                objLst = lstKanaHA
            Case "lstKanaMA"
                objLst = lstKanaMA
            Case "lstKanaYA"
                objLst = lstKanaYA
            Case "lstKanaRA"
                objLst = lstKanaRA
            Case "lstKanaWA"
                objLst = lstKanaWA
            Case "lstEng"
                objLst = lstEng
            Case "lstNum"
                objLst = lstNum
        End Select

        ' SelectedIndex is -1 when the list has no selection, for example while it is being
        ' cleared. The guard skips reading sArrLst with that index and keeps the previous code and
        ' name.
        If objLst.SelectedIndex >= 0 Then
            ' The row index is used directly in sArrLst. This is correct only because setListItem
            ' added the names in sArrLst order.
            sKokyakuCode = sArrLst.Item(objLst.SelectedIndex).KokyakuNo
            sKokyakuName = sArrLst.Item(objLst.SelectedIndex).KokyakuName
            iSelectionIndex = objLst.SelectedIndex
        End If

        objLst = Nothing
    End Sub

    '****************************************************
    '*  リストボックス選択設定処理
    '^※リストボックスに顧客情報を設定する
    '****************************************************
    Private Sub setListItem(ByVal objLst As ListBox, ByVal sArrLst As clsKokyakuList)
        Dim obj As clsKokyakuInfo
        ' Clearing the items drops any old selection, so no row from the previous group stays
        ' highlighted.
        objLst.Items.Clear()
        Dim iIndex As Integer = 0
        For Each obj In sArrLst
            ' Only the names are shown. The customer number is read back from sArrLst by position
            ' when a row is picked.
            objLst.Items.Add(obj.KokyakuName)
            iIndex += 1
        Next
        ' Reset after every rebuild, so OK needs a fresh pick in the newly filled list.
        iSelectionIndex = -1
    End Sub

#End Region


End Class

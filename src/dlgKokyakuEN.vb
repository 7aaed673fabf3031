' Customer search dialog: the user picks a customer from a per-tab name list, and the caller reads
' the code and name from public fields after the dialog closes with OK. On load and on each tab
' change, clsDataAccess.GetKokyakuNameEN fills the shared sArrLst for that tab index, and
' setListItem copies the names into that tab's ListBox. A click on a list looks up code and name
' in sArrLst at the clicked index, so ListBox items and sArrLst entries must stay in the same
' order. OK closes the dialog only after a selection has been made since the last refill.
Imports System.Data.SqlClient
Public Class dlgKokyakuEN
    '顧客検索ダイアログ
    '顧客コードをセットするフォーム上の入力エリアのTop,Leftポジション
    Public pbTop As Integer
    Public pbLeft As Integer
    ''' <summary>
    ''' Results for the caller, set on each selection; they are not cleared when a list is refilled,
    ''' so they can still hold an earlier pick while iSelectionIndex is -1.
    ''' </summary>
    Public sKokyakuCode As String
    Public sKokyakuName As String
    ''' <summary>
    ''' Holds only the entries of the tab shown last; a ListBox item at index i corresponds to entry
    ''' i here.
    ''' </summary>
    Private sArrLst As New clsKokyakuList
    ''' <summary>
    ''' Starts at -1 and is set again by setListItem. -1 means nothing is selected in the current
    ''' list.
    ''' </summary>
    Private iSelectionIndex As Integer = -1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Starts both results empty, so a caller reading them before any selection gets "" rather
        ' than Nothing.
        sKokyakuCode = ""
        sKokyakuName = ""
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' iSelectionIndex goes back to -1 on every refill, so after a tab switch OK is refused
        ' until an item in the new list is clicked.
        If iSelectionIndex = -1 Then
            MessageBox.Show("Nothing is selected")
            Exit Sub
        End If
        ' Reports OK to the caller, which then reads sKokyakuCode and sKokyakuName.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgKokyakuEN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '表示位置の設定（受けとったTop値とLeft値を設定する）
        Dim cls As New clsDataAccess

        ' pbTop and pbLeft are read here in Load, so the caller must set them before showing the
        ' dialog.
        Me.Top = pbTop
        Me.Left = pbLeft

        TabList.SizeMode = TabSizeMode.Fixed
        ' With SizeMode Fixed, every tab header gets this same 30 by 20 size whatever its text.
        TabList.ItemSize = New System.Drawing.Size(30, 20)

        sArrLst.Clear()
        ' Index 0 is the same value the tab handler passes for lstAlphabetA, so the dialog opens
        ' with that tab's list already filled.
        If cls.GetKokyakuNameEN(0, sArrLst, frmMain.sArrKokyaku) = True Then
            Call setListItem(lstAlphabetA, sArrLst)
            cls = Nothing
        End If
    End Sub

    Private Sub TabList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabList.SelectedIndexChanged
        Dim cls As clsDataAccess
        Dim iIx As Integer
        Dim objList As New ListBox

        cls = New clsDataAccess
        ' The tab index both picks the ListBox and is passed to the query, so tab order must match
        ' this Case order; an index outside 0 to 27 leaves objList an unattached new ListBox and
        ' nothing visible is filled.
        iIx = CType(sender, TabControl).SelectedIndex
        Select Case iIx
            Case 0 : objList = lstAlphabetA
            Case 1 : objList = lstAlphabetB
            Case 2 : objList = lstAlphabetC
            Case 3 : objList = lstAlphabetD
            Case 4 : objList = lstAlphabetE
            Case 5 : objList = lstAlphabetF
            Case 6 : objList = lstAlphabetG
            Case 7 : objList = lstAlphabetH
            Case 8 : objList = lstAlphabetI
            Case 9 : objList = lstAlphabetJ
            Case 10 : objList = lstAlphabetK
            Case 11 : objList = lstAlphabetL
            Case 12 : objList = lstAlphabetM
            Case 13 : objList = lstAlphabetN
            Case 14 : objList = lstAlphabetO
            Case 15 : objList = lstAlphabetP
            Case 16 : objList = lstAlphabetQ
            Case 17 : objList = lstAlphabetR
            Case 18 : objList = lstAlphabetS
            Case 19 : objList = lstAlphabetT
            Case 20 : objList = lstAlphabetU
            Case 21 : objList = lstAlphabetV
            Case 22 : objList = lstAlphabetW
            Case 23 : objList = lstAlphabetX
            Case 24 : objList = lstAlphabetY
            Case 25 : objList = lstAlphabetZ
            Case 26 : objList = lstNum
            Case 27 : objList = lstOthers
        End Select

        ' Emptied first so entries of the previously shown tab cannot remain in the buffer that
        ' selection lookups index into.
        sArrLst.Clear()
        If cls.GetKokyakuNameEN(iIx, sArrLst, frmMain.sArrKokyaku) = True Then
            Call setListItem(objList, sArrLst)
        Else
            ' No match: the list is emptied too, so it never shows names sArrLst no longer holds.
            Call setListItem(objList, sArrLst)
        End If
        objList = Nothing
        cls = Nothing
    End Sub

    Private Sub setListItem(ByVal objLst As ListBox, ByVal sArrLst As clsKokyakuList)
        ' Items are added in buffer order, keeping item i aligned with sArrLst(i).
        objLst.Items.Clear()
        Dim iLst As Integer = 0
        For Each objInfo As clsKokyakuInfo In sArrLst
            objLst.Items.Add(objInfo.KokyakuName)
            iLst += 1
        Next
        ' Old selection indexes refer to the replaced content, so the selection is reset.
        iSelectionIndex = -1
    End Sub

    Private Sub lstAlphabet_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAlphabetA.SelectedIndexChanged, lstAlphabetB.SelectedIndexChanged, lstAlphabetC.SelectedIndexChanged, lstAlphabetD.SelectedIndexChanged, lstAlphabetE.SelectedIndexChanged, lstAlphabetF.SelectedIndexChanged, lstAlphabetG.SelectedIndexChanged, lstAlphabetH.SelectedIndexChanged, lstAlphabetI.SelectedIndexChanged, lstAlphabetJ.SelectedIndexChanged, lstAlphabetK.SelectedIndexChanged, lstAlphabetL.SelectedIndexChanged, lstAlphabetM.SelectedIndexChanged, lstAlphabetN.SelectedIndexChanged, lstAlphabetO.SelectedIndexChanged, lstAlphabetP.SelectedIndexChanged, lstAlphabetQ.SelectedIndexChanged, lstAlphabetR.SelectedIndexChanged, lstAlphabetS.SelectedIndexChanged, lstAlphabetT.SelectedIndexChanged, lstAlphabetU.SelectedIndexChanged, lstAlphabetV.SelectedIndexChanged, lstAlphabetW.SelectedIndexChanged, lstAlphabetX.SelectedIndexChanged, lstAlphabetY.SelectedIndexChanged, lstAlphabetZ.SelectedIndexChanged, lstNum.SelectedIndexChanged, lstOthers.SelectedIndexChanged
        Dim objLst As New ListBox
        ' Resolves the sending list by its control name; an unmatched name leaves objLst as a new
        ' empty ListBox with SelectedIndex -1, so nothing is recorded.
        Select Case CType(sender, ListBox).Name
            Case "lstAlphabetA" : objLst = lstAlphabetA
            Case "lstAlphabetB" : objLst = lstAlphabetB
            Case "lstAlphabetC" : objLst = lstAlphabetC
            Case "lstAlphabetD" : objLst = lstAlphabetD
            Case "lstAlphabetE" : objLst = lstAlphabetE
            Case "lstAlphabetF" : objLst = lstAlphabetF
            Case "lstAlphabetG" : objLst = lstAlphabetG
            Case "lstAlphabetH" : objLst = lstAlphabetH
            Case "lstAlphabetI" : objLst = lstAlphabetI
            Case "lstAlphabetJ" : objLst = lstAlphabetJ
            Case "lstAlphabetK" : objLst = lstAlphabetK
            Case "lstAlphabetL" : objLst = lstAlphabetL
            Case "lstAlphabetM" : objLst = lstAlphabetM
            Case "lstAlphabetN" : objLst = lstAlphabetN
            Case "lstAlphabetO" : objLst = lstAlphabetO
            Case "lstAlphabetP" : objLst = lstAlphabetP
            Case "lstAlphabetQ" : objLst = lstAlphabetQ
            Case "lstAlphabetR" : objLst = lstAlphabetR
            Case "lstAlphabetS" : objLst = lstAlphabetS
            Case "lstAlphabetT" : objLst = lstAlphabetT
            Case "lstAlphabetU" : objLst = lstAlphabetU
            Case "lstAlphabetV" : objLst = lstAlphabetV
            Case "lstAlphabetW" : objLst = lstAlphabetW
            Case "lstAlphabetX" : objLst = lstAlphabetX
            Case "lstAlphabetY" : objLst = lstAlphabetY
            Case "lstAlphabetZ" : objLst = lstAlphabetZ
            Case "lstNum" : objLst = lstNum
            Case "lstOthers" : objLst = lstOthers
        End Select
        ' A SelectedIndex of -1 means no item is selected and is ignored; clicking the third item
        ' gives 2, and code and name come from sArrLst(2).
        If objLst.SelectedIndex >= 0 Then
            sKokyakuCode = sArrLst(objLst.SelectedIndex).KokyakuNo
            sKokyakuName = sArrLst(objLst.SelectedIndex).KokyakuName
            iSelectionIndex = objLst.SelectedIndex
        End If
        objLst = Nothing
    End Sub
End Class

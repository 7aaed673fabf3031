' Main menu form that sets its captions from LanguageItemList, loads four tables into public
' ArrayLists through clsDataAccess, and adds the executing assembly's version to the title. If any
' table fails to load, it shows the collected error text in red. It then disables the graph,
' maintenance, assignment and CSV output buttons, but leaves CSV input and data maintenance
' usable. Each other button opens its sub-form as a modal dialog centred on this form and disposes
' it afterwards.
Option Explicit On 


Public Class frmMain
    ''' <summary>
    ''' fReadData fills these four lists by passing each one to the matching clsDataAccess Set...Tbl
    ''' call, which decides what the elements are.
    ''' </summary>
    Public sArrSokutei As New ArrayList 'm06_SOKUTEI
    Public sArrKokyaku As New ArrayList 'm05_KOKYAKU
    Public sArrPanel As New ArrayList   'm02_PANEL
    Public sArrMaker As New ArrayList   'm01_MAKER

    '----------------------
    'コンストラクタ
    '----------------------
    Public Sub New()
        InitializeComponent()
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    '----------------------
    'メニュー画面 メインフォーム表示
    '----------------------
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failed language read is only reported here, and the caption assignments below still
        ' index LanguageItemList whatever it holds.
        If SetLanguageInfo() = False Then
            MessageBox.Show("data read error : language", "error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
        Me.Text = LanguageItemList(1)
        Me.Label1.Text = LanguageItemList(2)
        Me.btnInpCSV.Text = LanguageItemList(3)
        Me.btnOutCSV.Text = LanguageItemList(4)
        Me.btnWariate.Text = LanguageItemList(5)
        Me.btnMaintenance.Text = LanguageItemList(6)
        Me.btnGraph.Text = LanguageItemList(7)
        Me.btnDataHosyu.Text = LanguageItemList(8)
        Me.btnEnd.Text = LanguageItemList(9)

        Dim sAssembly As System.Reflection.Assembly
        Dim sAssemblyName As System.Reflection.AssemblyName
        Dim sVersion As System.Version
        Dim sDB As String = ""
        Dim sErrMsg As String = ""

        ' Shifts the centred form up 24 pixels.
        Me.Top -= 24
        Me.lblMsg.Visible = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        ' On failure btnInpCSV is left untouched and btnDataHosyu is explicitly enabled, so data
        ' can still be imported or repaired while the other features stay off.
        If fReadData(sErrMsg) = False Then
            Me.lblMsg.Visible = True
            Me.lblMsg.ForeColor = Color.Red
            Me.lblMsg.Text = sErrMsg
            Me.btnGraph.Enabled = False
            Me.btnMaintenance.Enabled = False
            Me.btnWariate.Enabled = False
            Me.btnOutCSV.Enabled = False
            Me.btnDataHosyu.Enabled = True
        End If

        '*****************************************
        'アプリケーションバージョン取得・表示処理
        'VS2010に対応して、内容を修正
        '*****************************************
        sAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        sAssemblyName = sAssembly.GetName()
        sVersion = sAssemblyName.Version
        Me.Text &= " : (" & sVersion.ToString & ")"

    End Sub

    Private Sub frmMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' These sizes are reapplied on every activation, including each time a modal sub-form
        ' closes and focus returns here.
        Me.Height = 421
        Me.Width = 528
    End Sub
            
    '-----------------------------
    '非営利CSVファイル読込み
    '-----------------------------
    Private Sub btnInpCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInpCSV.Click
        ' ShowDialog blocks until the sub-form closes, and a form shown modally is not disposed on
        ' close, so Dispose releases it here; every button handler below follows the same pattern.
        Dim frmInputCSV As New frmInputCSV()
        frmInputCSV.StartPosition = FormStartPosition.CenterParent
        frmInputCSV.ShowDialog()
        frmInputCSV.Dispose()
        frmInputCSV = Nothing
    End Sub

    '---------------------------------
    '非営利CSVファイル書込み出力
    '---------------------------------
    Private Sub btnOutCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutCSV.Click
        Dim frmOutPutCsv As New frmOutPutCsv()
        frmOutPutCsv.StartPosition = FormStartPosition.CenterParent
        frmOutPutCsv.ShowDialog()
        frmOutPutCsv.Dispose()
        frmOutPutCsv = Nothing
    End Sub

    '-----------------------------
    '保守処理
    '-----------------------------
    Private Sub btnMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaintenance.Click
        Dim frmMaintenance As New frmMaintenance()
        frmMaintenance.StartPosition = FormStartPosition.CenterParent
        frmMaintenance.ShowDialog()
        frmMaintenance.Dispose()
        frmMaintenance = Nothing
    End Sub

    '-----------------------------
    'データグラフ生成
    '-----------------------------
    Private Sub btnGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraph.Click
        Dim frmGraph As New frmGraph()
        frmGraph.StartPosition = FormStartPosition.CenterParent
        frmGraph.ShowDialog()
        frmGraph.Dispose()
        frmGraph = Nothing
    End Sub

    '-----------------------
    '顧客割り当て画面表示
    '-----------------------
    Private Sub btnWariate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWariate.Click
        Dim frmWariate As New frmWariate()
        frmWariate.StartPosition = FormStartPosition.CenterParent
        frmWariate.ShowDialog()
        frmWariate.Dispose()
        frmWariate = Nothing
    End Sub

    '-----------------------
    'データ保守画面表示
    '-----------------------
    Private Sub btnDataHosyu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataHosyu.Click
        Dim frmDataHosyu As New frmDataHosyu()
        frmDataHosyu.StartPosition = FormStartPosition.CenterParent
        frmDataHosyu.ShowDialog()
        frmDataHosyu.Dispose()
        frmDataHosyu = Nothing
    End Sub
    '--------------
    '終了処理
    '--------------
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        ' End stops the whole application immediately after the close and dispose.
        Me.Close()
        Me.Dispose()
        End
    End Sub


    '----------------------------
    'テーブルデータ取得
    '----------------------------
    Public Function fReadData(ByRef sErrMsg As String) As Boolean
        ' Every table load is attempted even after an earlier one fails, so the message names each
        ' failed table in order: maker, panel, customer, then measurement.
        Dim daAccess As New clsDataAccess()
        Dim fRet As Boolean = True

        sErrMsg = ""

        If daAccess.SetMakerTbl(sArrMaker) = False Then
            sErrMsg = sErrMsg + LanguageItemList(10)
            fRet = False
        End If
        If daAccess.SetPanelTbl(sArrPanel) = False Then
            ' LanguageItemList(15) goes between entries only when an earlier table has already
            ' failed, so a single failure gets no separator.
            If fRet = False Then
                sErrMsg = sErrMsg + LanguageItemList(15)
            End If
            sErrMsg = sErrMsg + LanguageItemList(11)
            fRet = False
        End If

        If daAccess.SetKokyakuTbl(sArrKokyaku) = False Then
            If fRet = False Then
                sErrMsg = sErrMsg + LanguageItemList(15)
            End If
            sErrMsg = sErrMsg + LanguageItemList(12)
            fRet = False
        End If

        If daAccess.SetSokuteiTbl(sArrSokutei) = False Then
            If fRet = False Then
                sErrMsg = sErrMsg + LanguageItemList(15)
            End If
            sErrMsg = sErrMsg + LanguageItemList(13)
            fRet = False
        End If

        If fRet = False Then
            ' This closing text is appended once, after all failures. For example, if the maker
            ' and customer loads fail, the message is items 10, 15, 12 and then 14, and the
            ' function returns False.
            sErrMsg = sErrMsg + LanguageItemList(14)
        End If

        daAccess = Nothing
        Return fRet
    End Function


End Class

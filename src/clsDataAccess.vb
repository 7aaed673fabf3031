' Loads four CSV tables from a DATA folder next to the application's startup folder: measurement
' entries, customers, panels and panel makers. It also loads an STC table, and it searches and
' edits the ArrayLists those loads fill. Callers own every list: a SetXxxTbl method clears and
' fills a list, the search and edit methods work on it in memory, and each edit that persists
' calls the matching SaveXxxTbl with the whole list right after changing it. A load must come
' first, since every search runs over whatever the list holds and an empty list simply finds
' nothing. Several measurement searches sort the caller's list in place before scanning it.
' Lookups that join measurements to customers fall back to the blank customer record kept in the
' class, and all file parsing and writing is done by clsFileIO.
Option Strict On
Option Explicit On

Imports StringTracerPC.clsDefine

''' <summary>
''' Keeps no table data of its own: each list is passed in ByRef and owned by the caller, so callers
''' holding the same list see each other's edits. The only instance state is the blank customer
''' default, so one instance can serve any number of calls in any order.
''' </summary>
Public Class clsDataAccess

    ''pubic変数
    Public LastErrInf As String                 '' エラー発生個所
    Public ErrMsg As String                     '' エラー内容

    ''private変数
    ' A measurement whose customer is not in the list gets these blank names.
    Private cKokyakuData As New KOKYAKU With {.sKokyakuName = "", .sKanaName = ""}

#Region "データ取得(都度取得する)"


#Region "テーブル取得"

    ''----------------------------------------------------
    ''　機能：測定管理ファイル取得
    ''　引数：sArrSokutei --- 測定する項目
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetSokuteiTbl(ByRef sArrSokutei As ArrayList) As Boolean
        ' Fills the caller's list with the entries of DATA.CSV, looked up in the DATA folder one
        ' level above the startup folder. clsFileIO does the parsing; this method only picks the
        ' path and tag and turns the result into True or False.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\DATA.CSV"

        ' Cleared before reading, so the previous contents are gone whatever the read returns and
        ' old and new entries are never mixed.
        sArrSokutei.Clear()
        ' The tag "SO" is the same one SaveSokuteiTbl passes for this file; keep the tag and path
        ' of the load and the save in step when changing either.
        If cFileIO.pfReadCsvData("SO", DATAPATH, sArrSokutei, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：顧客ファイルの内容を取得
    ''　引数：sArrKokyaku --- 顧客リスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetKokyakuTbl(ByRef sArrKokyaku As ArrayList) As Boolean
        ' Same pattern as SetSokuteiTbl for USER.CSV with tag "KO"; the customer methods below
        ' cast every element of this list to KOKYAKU.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\USER.CSV"

        sArrKokyaku.Clear()
        If cFileIO.pfReadCsvData("KO", DATAPATH, sArrKokyaku, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：パネルファイルの入力一覧
    ''　引数：sArrPanel パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetPanelTbl(ByRef sArrPanel As ArrayList) As Boolean
        ' Same pattern for PANEL.CSV with tag "PL"; the panel methods below cast each element to
        ' PANEL.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\PANEL.CSV"

        sArrPanel.Clear()
        If cFileIO.pfReadCsvData("PL", DATAPATH, sArrPanel, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：パネルメーカーファイルの入力一覧を取得
    ''　引数：sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetMakerTbl(ByRef sArrMaker As ArrayList) As Boolean
        ' Same pattern for MAKER.CSV with tag "MK"; the maker methods below cast each element to
        ' PANEL_MAKER.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\MAKER.CSV"

        sArrMaker.Clear()
        If cFileIO.pfReadCsvData("MK", DATAPATH, sArrMaker, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

#End Region

#Region "テーブル保存"


    ''----------------------------------------------------
    ''　機能：測定管理ファイル保存
    ''　引数：sArrSokutei 測定する項目
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SaveSokuteiTbl(ByRef sArrSokutei As ArrayList) As Boolean
        ' Passes the caller's whole list to clsFileIO for DATA.CSV without clearing or reordering
        ' it. MakeKeisokuKanriData and DeleteKeisokuKanri call this right after editing the list.
        ' Several searches sort that list in place, so whatever order they left is the order that
        ' gets written.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\DATA.CSV"

        If cFileIO.pfWriteCsvData("SO", DATAPATH, sArrSokutei, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：顧客ファイル保存
    ''　引数：sArrKokyaku --- 顧客リスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SaveKokyakuTbl(ByRef sArrKokyaku As ArrayList) As Boolean
        ' Writes the customer list to USER.CSV with the same tag SetKokyakuTbl reads it with;
        ' UpdateKokyaku and DeleteKokyakuInf call it after each in-memory change.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\USER.CSV"

        If cFileIO.pfWriteCsvData("KO", DATAPATH, sArrKokyaku, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：パネルファイル保存
    ''　引数：sArrPanel パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SavePanelTbl(ByRef sArrPanel As ArrayList) As Boolean
        ' Writes the panel list to PANEL.CSV; UpdatePanel, DeletePanelInf and ChangePanelMaker
        ' call it after each in-memory change.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\PANEL.CSV"

        If cFileIO.pfWriteCsvData("PL", DATAPATH, sArrPanel, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：パネルメーカーファイル保存
    ''　引数：sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SaveMakerTbl(ByRef sArrMaker As ArrayList) As Boolean
        ' Writes the maker list to MAKER.CSV; UpdateMaker and DeleteMakerInf call it after each
        ' in-memory change.
        Dim cFileIO As New clsFileIO
        Dim iAns As Integer, iCol As Integer
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = Application.StartupPath & "\..\DATA\MAKER.CSV"

        If cFileIO.pfWriteCsvData("MK", DATAPATH, sArrMaker, iCol, iAns) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

#End Region

#Region "検索"

    ''----------------------------------------------------
    ''　機能：　測定日と測定項目があるかの確認
    ''　引数：　sDir --- 測定日
    ''　　　　　sName --- 測定項目
    ''　　　　　sArrSokutei --- 測定するファイル一覧
    ''　戻値：　True-OK False-NG
    ''　備考：
    ''----------------------------------------------------
    Public Function ChkTourokuSumi(ByVal sDir As String, ByVal sName As String, _
                                   ByRef sArrSokutei As ArrayList) As Boolean
        ' Answers whether an entry with this measurement date and file name is already in the
        ' list, scanning from the start and stopping at the first hit. Both keys must match
        ' exactly, with no trimming, and an empty list gives False. MakeKeisokuKanriData adds
        ' entries without looking for duplicates, so this question is answered here separately.
        Dim syori As Boolean = False
        Dim i As Integer
        Dim sKeisoku_data As clsDefine.KEISOKU_DATA

        For i = 0 To sArrSokutei.Count - 1
            sKeisoku_data = CType(sArrSokutei(i), KEISOKU_DATA)
            If sDir = sKeisoku_data.sKeisokubi And sName = sKeisoku_data.sFileName Then
                syori = True
                Exit For
            End If
        Next

        Return syori

    End Function

    ''----------------------------------------------------
    ''　機能：　管理番号の確認
    ''　引数：　sKanriNo --- 管理番号
    ''　　　　　sArrSokutei --- 測定するファイル一覧
    ''　戻値：　True-OK False-NG
    ''　備考：　Dirチェック
    ''　　　　　srcDir　測定日日付の入ったディレクトリー
    ''　　　　　sArrSokutei_data　測定日が入っている
    ''         sKeisoku_date(ACS,006)
    ''----------------------------------------------------
    Public Function CheckKeisokuKanri(ByVal sKanriNo As String, _
                                      ByRef sArrSokutei As ArrayList) As Boolean
        ' Checks only the sCode of each entry, ignoring dates and file names, so any single entry
        ' with that code gives True.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sKeisoku_data As KEISOKU_DATA = Nothing

        For i = 0 To sArrSokutei.Count - 1
            sKeisoku_data = CType(sArrSokutei(i), KEISOKU_DATA)
            If sKanriNo = sKeisoku_data.sCode Then
                bRtn = True
                Exit For
            End If
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：　管理№と測定月毎の測定数
    ''　引数：　sDir --- 測定日
    ''　　　　　sName --- 測定項目
    ''　戻値：　True-OK False-NG
    ''　備考：　Dirチェック
    ''　　　　　srcDir　測定日日付の入ったディレクトリー
    ''         srcName　測定項目が入っているファイル名(ACS,006,17,LD,@_22-16.csv)
    ''　　　　　　Dir_row = 0 'index
    ''          
    ''    　　　　sArrSokutei_data　測定日が入っている
    ''         sKeisoku_date(ACS,006)
    ''----------------------------------------------------
    Public Function ChkKeisokuKanri(ByVal sDir As String, ByVal sName As String, ByRef sKokyakuCode As String, _
                                    ByRef sArrSokutei As ArrayList) As Boolean
        ' On a match, sKokyakuCode receives that entry's sCode. With no match it keeps the
        ' caller's value and False is returned.
        Dim bRtn As Boolean = False

        ' Same match rule as ChkTourokuSumi: date and file name, both exact. If several entries
        ' share the pair, the code of the first one in the list's current order is returned. That
        ' order depends on whether a search has already sorted the list.
        Dim i As Integer
        Dim sKeisoku_data As KEISOKU_DATA
        For i = 0 To sArrSokutei.Count - 1
            sKeisoku_data = CType(sArrSokutei(i), KEISOKU_DATA)
            If sDir = sKeisoku_data.sKeisokubi And sName = sKeisoku_data.sFileName Then
                sKokyakuCode = sKeisoku_data.sCode
                bRtn = True
                Exit For
            End If
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：　管理№と測定日毎の管理情報を取得(コピー)
    ''　引数：　sKanriNo --- 管理番号
    ''　　　　　sDate --- 測定日
    ''　　　　　sName --- 測定名
    ''　　　　　sArrSokutei --- 測定ファイル一覧
    ''　戻値：　True-OK False-NG
    ''　備考：　Dirチェック
    ''　　　　　srcDir　測定日日付の入ったディレクトリー
    ''         srcName　測定項目が入っているファイル名(ACS,006,17,LD,@_22-16.csv)
    ''　　　　　　Dir_row = 0 'index
    ''          
    ''    　　　　sArrSokutei_data　測定日が入っている
    ''         sKeisoku_date(ACS,006,.....@_22-16.CSV)
    ''----------------------------------------------------
    Public Function GetKeisokuKanri(ByVal sKanriNo As String, _
                                    ByRef sDate() As String, ByRef sName() As String, _
                                    ByRef sArrSokutei As ArrayList) As Boolean

        ' Collects the date and file name of every entry with this code into two parallel arrays.
        ' The list is first sorted by measurement date ascending in place, so the arrays come out
        ' in date order and the caller's list stays reordered afterwards.
        Dim bRtn As Boolean = False

        '測定日付ＡＳＣ順に Sort
        sArrSokutei.Sort(New clsCompare_KEISOKU_DATA_Keisokubi_ASC())

        ''配列NOは別なデータを使う
        Dim index As Integer = 0
        Dim i As Integer
        Dim sKeisokuDataInfo As KEISOKU_DATA
        For i = 0 To sArrSokutei.Count - 1
            sKeisokuDataInfo = CType(sArrSokutei(i), KEISOKU_DATA)
            If sKanriNo = sKeisokuDataInfo.sCode Then
                ' Each match grows both arrays by one, keeping element k of sDate and sName from
                ' the same entry. After three matches each array has exactly three elements; with
                ' no match the arrays are left exactly as the caller passed them.
                ReDim Preserve sDate(index)
                ReDim Preserve sName(index)
                sDate(index) = sKeisokuDataInfo.sKeisokubi
                sName(index) = sKeisokuDataInfo.sFileName
                index = index + 1
            End If
        Next

        '検索結果（再帰検索で一致無しのパターンを考慮）
        bRtn = True
        ' True is returned whether or not anything matched, so callers tell the no-match case
        ' apart by looking at the arrays.
        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：　指定日以前の管理№を取得
    ''　引数：　sSiteibi --- 測定日以前
    ''　　　　　sCode --- 管理番号
    ''　　　　　sDate --- 測定日
    ''　　　　　sName --- 測定名
    ''　　　　　sArrSokutei --- 測定ファイル一覧
    ''　戻値：　True-OK False-NG
    ''　備考：　Dirチェック
    ''　　　　　srcDir　測定日日付の入ったディレクトリー
    ''         srcName　測定項目が入っているファイル名(ACS,006,17,LD,@_22-16.csv)
    ''　　　　　　Dir_row = 0 'index
    ''          
    ''    　　　　sArrSokutei_data　測定日が入っている
    ''         sKeisoku_date(ACS,006,.....@_22-16.CSV)
    ''----------------------------------------------------
    Public Function GetKeisokuKanriDate(ByVal sSiteibi As String, _
                                        ByRef sCode() As String, _
                                        ByRef sDate() As String, ByRef sName() As String, _
                                        ByRef sArrSokutei As ArrayList) As Boolean

        ' Like GetKeisokuKanri, but selects by date instead of code. Every entry measured on or
        ' before sSiteibi goes into three parallel arrays of code, date and file name, in
        ' ascending date order after the in-place sort.
        Dim bRtn As Boolean = False

        '測定日付ＡＳＣ順に Sort
        sArrSokutei.Sort(New clsCompare_KEISOKU_DATA_Keisokubi_ASC())

        ''配列NOは別なデータを使う
        Dim index As Integer = 0
        Dim i As Integer
        Dim sKeisokuDataInfo As KEISOKU_DATA
        For i = 0 To sArrSokutei.Count - 1
            sKeisokuDataInfo = CType(sArrSokutei(i), KEISOKU_DATA)
            ' This is a string comparison, not a date comparison, so it orders dates correctly
            ' only when all of them share one fixed-width, most-significant-first form; for
            ' example "9" >= "10" is True as strings. Entries dated exactly sSiteibi are included.
            If sSiteibi >= sKeisokuDataInfo.sKeisokubi Then
                ReDim Preserve sCode(index)
                ReDim Preserve sDate(index)
                ReDim Preserve sName(index)
                sCode(index) = sKeisokuDataInfo.sCode
                sDate(index) = sKeisokuDataInfo.sKeisokubi
                sName(index) = sKeisokuDataInfo.sFileName
                index = index + 1
            End If
        Next

        '検索結果（再帰検索で一致無しのパターンを考慮）
        bRtn = True
        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：　管理№と測定月毎の測定数を調べる
    ''　引数：　sCode --- 管理番号
    ''　　　　　sMonthPtn --- 測定日ベース年月
    ''　　　　　sarkeisoku() --- 月毎の測定日
    ''　　　　　sArrSokutei --- 測定ファイル一覧
    ''　戻値：　True-OK False-NG
    ''　備考：　:"●"を設定
    ''         sKeisoku_date(ACS,006,.....@_22-16.CSV)
    ''----------------------------------------------------
    Public Function GetKeisokuMonth(ByVal sCode As String, ByVal sMonthPtn As String, _
                                    ByRef sarkeisoku() As String, _
                                    ByRef sArrSokutei As ArrayList) As Boolean

        ' Marks the days of a month that have measurements by writing "●" into sarkeisoku at index
        ' day - 1. With sMonthPtn blank it marks the dates of the given code; with sCode blank it
        ' marks every entry in the month of sMonthPtn. Elements never marked keep whatever the
        ' caller put there, and True is always returned.
        Dim bRtn As Boolean = False
        Dim syori As Boolean
        Dim i As Integer
        Dim sKeisoku_data As KEISOKU_DATA

        For i = 0 To sArrSokutei.Count - 1
            sKeisoku_data = CType(sArrSokutei(i), KEISOKU_DATA)
            syori = False
            ' Code mode: the argument is trimmed but the stored sCode is not, so stored codes must
            ' carry no surrounding spaces to match.
            If sMonthPtn.Trim = "" And sCode.Trim = sKeisoku_data.sCode Then
                syori = True
            End If

            ' Month mode compares everything but the last two characters of each value, so with
            ' eight-character values the first six must agree. AndAlso keeps the Substring calls
            ' from running when a code is given, so sMonthPtn may then be blank; in month mode it
            ' needs at least two characters.
            If sCode.Trim = "" AndAlso sMonthPtn.Trim.Substring(0, sMonthPtn.Length - 2) = sKeisoku_data.sKeisokubi.Trim.Substring(0, sKeisoku_data.sKeisokubi.Length - 2) Then
                syori = True
            End If

            If syori Then
                Dim sKeisokubi As String = sKeisoku_data.sKeisokubi
                ' The day is read from the seventh and eighth characters of the stored date:
                ' characters "15" there give iDay 15 and mark sarkeisoku(14). The array must
                ' already have an element for the largest day that can occur, and those two
                ' characters must be digits for CInt to succeed.
                Dim iDay As Integer = CInt(sKeisokubi.Substring(6, 2))
                sarkeisoku(iDay - 1) = "●"
            End If
        Next

        '検索結果（再帰検索で一致無しのパターンを考慮）
        bRtn = True
        Return bRtn
    End Function

    ''----------------------------------------------------
    ''　機能：　管理№と測定日毎の測定情報を取得
    ''　引数：　sKanriNo --- 管理番号
    ''　　　　　sDate --- 測定日
    ''　　　　　tKeisoku --- 測定ファイル一覧
    ''　　　　　sArrSokutei --- 測定ファイル一覧
    ''　　　　　sArrKokyaku --- 客先
    ''　戻値：　True-OK False-NG
    ''　備考：
    ''----------------------------------------------------
    Public Function GetKeisokuKanriSyousai(ByVal sKanriNo As String, ByVal sDate As String, _
                                           ByRef tKeisoku() As clsDefine.KEISOKU, _
                                           ByRef sArrSokutei As ArrayList, _
                                           ByRef sArrKokyaku As ArrayList) As Boolean
        ' Builds display rows for one code or for one date: with sDate blank it takes every entry
        ' of sKanriNo, and with sKanriNo blank every entry on sDate. If both are filled, neither
        ' condition can hold and no row is produced. Each row joins the entry to its customer for
        ' names and panel data, then the array is sorted for display.
        Dim bRtn As Boolean = False
        Dim syori As Boolean
        Dim i As Integer
        Dim iKekka As Integer = 0
        Dim sKeisoku_data As KEISOKU_DATA
        Dim sKokyakuData As New KOKYAKU

        For i = 0 To sArrSokutei.Count - 1
            sKeisoku_data = CType(sArrSokutei(i), KEISOKU_DATA)
            syori = False
            If sDate.Trim = "" And sKanriNo.Trim = sKeisoku_data.sCode Then
                syori = True
            End If

            If sKanriNo.Trim = "" And sDate.Trim = sKeisoku_data.sKeisokubi Then
                syori = True
            End If

            If syori Then
                ''客先
                sKokyakuData = cKokyakuData
                ' The working record is reset to cKokyakuData just above, so a row whose customer
                ' code is not in sArrKokyaku gets the blank names rather than the previous row's
                ' customer. The first customer with an equal sKokyakuNo wins.
                For j As Integer = 0 To sArrKokyaku.Count - 1
                    If sKeisoku_data.sCode = CType(sArrKokyaku(j), KOKYAKU).sKokyakuNo Then
                        sKokyakuData = CType(sArrKokyaku(j), KOKYAKU)
                        Exit For
                    End If
                Next

                ' The result array is resized to iKekka + 1 for each row, so with n rows it ends
                ' with exactly n elements; with no row it is left as the caller passed it.
                ReDim Preserve tKeisoku(iKekka)
                tKeisoku(iKekka).sCode = sKeisoku_data.sCode
                tKeisoku(iKekka).sKeisokubi = sKeisoku_data.sKeisokubi
                tKeisoku(iKekka).sFileName = sKeisoku_data.sFileName
                tKeisoku(iKekka).sKanjiName = sKokyakuData.sKokyakuName
                tKeisoku(iKekka).sSyubetu = sKeisoku_data.sSyubetu
                tKeisoku(iKekka).sKanaName = sKokyakuData.sKanaName
                tKeisoku(iKekka).sKatasiki = sKokyakuData.sPanelKata
                tKeisoku(iKekka).sPanelMaker = sKokyakuData.sPanelMaker
                iKekka = iKekka + 1
            End If
        Next

        ''sortは管理ナンバーの場合
        If sDate.Trim = "" Then
            ' In code mode the rows are put in ascending measurement date order.
            Array.Sort(tKeisoku, New clsCompare_KEISOKU_Keisokubi_ASC())
        End If

        ''sortは測定日の場合
        ''--言語別にSoryTypeを設定する
        If sKanriNo.Trim = "" Then
            ' In date mode the comparer depends on the language setting, which is read at each
            ' call. Switching language therefore changes the order of the next result without
            ' reloading anything.
            If clsLanguage.LanguageType.Equals(CInt(clsLanguage.LanguageKind.Japanese)) Then
                Array.Sort(tKeisoku, New clsCompare_KEISOKU_KanaName_keisokubi_ASC())
            Else
                Array.Sort(tKeisoku, New clsCompare_KEISOKU_Name_keisokubi_ASC())
            End If
        End If

        ''一覧にセット
        bRtn = True
        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：　管理№と測定日毎で比較する候補を取得
    ''　引数：　chkKokyaku --- 
    ''　　　　　tKihon --- ベースキー
    ''　　　　　tKeisoku() --- 測定ファイル一覧
    ''　　　　　sArrSokutei --- 測定ファイル一覧
    ''　　　　　sArrKokyaku --- 客先
    ''　戻値：　True-OK False-NG
    ''　備考：
    ''----------------------------------------------------
    Public Function GetKeisokuKanriHikaku(ByVal chkKokyaku As CheckBox, _
                                          ByVal tKihon As clsDefine.SENTAKU, _
                                          ByRef tKeisoku() As clsDefine.KEISOKU, _
                                          ByRef sArrSokutei As ArrayList, _
                                          ByRef sArrKokyaku As ArrayList) As Boolean

        ' Builds the rows that a base measurement (tKihon) can be compared with. Rows are filled
        ' the same way as in GetKeisokuKanriSyousai, including the blank customer default, but
        ' they keep the list's current order with no sort.
        Dim bRtn As Boolean = False
        Dim syori As Boolean
        Dim i As Integer
        Dim iKekka As Integer = 0
        Dim sKeisoku_data As KEISOKU_DATA
        Dim sKokyakuData As New KOKYAKU

        ' Candidates are all entries with the same sSyubetu as tKihon, except the base entry
        ' itself; with chkKokyaku ticked, only the base customer's entries.
        For i = 0 To sArrSokutei.Count - 1
            sKeisoku_data = CType(sArrSokutei(i), KEISOKU_DATA)
            syori = False
            ''客先
            If tKihon.sSyubetu = sKeisoku_data.sSyubetu Then
                syori = True
            End If
            ' The checkbox is read at call time; when it is ticked, an entry of another customer
            ' is dropped even if its sSyubetu matches.
            If chkKokyaku.Checked And sKeisoku_data.sCode <> tKihon.sKokyakuCode Then
                syori = False
            End If

            ' The base entry is recognised by all three keys at once, so another measurement of
            ' the same customer on the same date with a different file name stays a candidate.
            If sKeisoku_data.sCode = tKihon.sKokyakuCode And sKeisoku_data.sKeisokubi = tKihon.sKeisokubi And sKeisoku_data.sFileName = tKihon.sFileName Then
                syori = False
            End If

            If syori Then
                ''客先
                sKokyakuData = cKokyakuData
                For j As Integer = 0 To sArrKokyaku.Count - 1
                    If sKeisoku_data.sCode = CType(sArrKokyaku(j), KOKYAKU).sKokyakuNo Then
                        sKokyakuData = CType(sArrKokyaku(j), KOKYAKU)
                        Exit For
                    End If
                Next

                ' Same sizing rule as in GetKeisokuKanriSyousai: n candidates leave exactly n
                ' elements, and none leaves the caller's array untouched.
                ReDim Preserve tKeisoku(iKekka)
                tKeisoku(iKekka).sCode = sKeisoku_data.sCode
                tKeisoku(iKekka).sKeisokubi = sKeisoku_data.sKeisokubi
                tKeisoku(iKekka).sFileName = sKeisoku_data.sFileName
                tKeisoku(iKekka).sKanjiName = sKokyakuData.sKokyakuName
                tKeisoku(iKekka).sSyubetu = sKeisoku_data.sSyubetu
                tKeisoku(iKekka).sKanaName = sKokyakuData.sKanaName
                tKeisoku(iKekka).sKatasiki = sKokyakuData.sPanelKata
                tKeisoku(iKekka).sPanelMaker = sKokyakuData.sPanelMaker
                iKekka = iKekka + 1
            End If
        Next

        ''一覧にセット
        bRtn = True
        Return bRtn

    End Function

#End Region

#Region "登録"

    ''----------------------------------------------------
    ''　機能：　ファイルオープン時の経過を残す
    ''　引数：　sKanriNo --- 管理№
    ''　　　　　sArrSokutei --- タグの順序を入れる
    ''　戻値：　True-OK False-NG
    ''　備考：
    ''----------------------------------------------------
    Public Function MakeKeisokuKanriData(ByVal sKanriNo As String, ByVal sDir As String, ByVal sName As String, _
                                         ByRef sArrSokutei As ArrayList) As Boolean

        ''初期設定
        Dim sKeisoku_data As New KEISOKU_DATA
        ' Appends one entry built from the arguments and saves the whole list to DATA.CSV. No
        ' duplicate check is made, and the new entry goes to the end of the list in whatever order
        ' earlier sorts left it.
        sKeisoku_data = Nothing
        Dim bRtn As Boolean = False
        Dim sSyubetu As String

        ' The kind is the two characters that start eight from the end of the file name: for a
        ' 12-character name these are the fifth and sixth characters. Names shorter than eight
        ' characters make Substring throw before anything is added.
        sSyubetu = sName.Substring(sName.Length - 8, 2)
        ''設定
        sKeisoku_data.sCode = sKanriNo
        sKeisoku_data.sKeisokubi = sDir
        sKeisoku_data.sFileName = sName
        sKeisoku_data.sSyubetu = sSyubetu
        ''add
        sArrSokutei.Add(sKeisoku_data)
        ''save
        If SaveSokuteiTbl(sArrSokutei) Then
            bRtn = True
        End If
        ' False only if the save failed; the new entry is then still in the caller's list.
        Return bRtn

    End Function

#End Region

#Region "削除"

    ''----------------------------------------------------
    ''　機能：管理リストの一部を削除
    ''　引数：sKanriNo --- 管理№
    ''　　　　sDate --- 測定日
    ''　　　　sFileName --- 測定ファイル名
    ''　　　　sArrSokutei --- 測定一覧
    ''　戻値：True-OK False-NG(エラー)
    ''　備考
    ''----------------------------------------------------
    Public Function DeleteKeisokuKanri(ByVal sKanriNo As String, _
                                       ByRef sDate As String, ByRef sFileName As String, _
                                       ByRef sArrSokutei As ArrayList) As Boolean

        ' Removes the first entry that matches code, date and file name together, then saves the
        ' list. False means either nothing matched, in which case nothing is saved, or the save
        ' failed, in which case the entry is already gone from the caller's list.
        Dim bRtn As Boolean = False
        Dim syori As Boolean
        Dim i As Integer
        Dim sKeisoku_data As KEISOKU_DATA

        For i = 0 To sArrSokutei.Count - 1
            sKeisoku_data = CType(sArrSokutei(i), KEISOKU_DATA)
            syori = False
            If sKeisoku_data.sCode = sKanriNo And sKeisoku_data.sKeisokubi = sDate And sKeisoku_data.sFileName = sFileName Then
                syori = True
            End If

            If syori Then
                ' RemoveAt shifts later items down, which is harmless here only because the loop
                ' leaves straight after, whatever the save returns.
                sArrSokutei.RemoveAt(i)
                If SaveSokuteiTbl(sArrSokutei) Then
                    bRtn = True
                    Exit For
                End If
                Exit For
            End If
        Next

        Return bRtn

    End Function

#End Region

#End Region

#Region "顧客関連"

#Region "取得"

    ''----------------------------------------------------
    ''　機能：顧客情報取得
    ''　引数：sKokyakuInfo --- 顧客情報
    ''　　　　sArrKokyaku --- 顧客リスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function GetKokyakuInfo(ByRef sKokyakuInfo As KOKYAKU,
                                   ByRef sArrKokyaku As ArrayList) As Boolean
        ' Fills every field of sKokyakuInfo except sKokyakuNo from the first customer with the
        ' same number. With no match sKokyakuInfo keeps its incoming values and False is returned.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sKokyakuData As New KOKYAKU

        For i = 0 To sArrKokyaku.Count - 1
            sKokyakuData = CType(sArrKokyaku(i), KOKYAKU)
            If sKokyakuInfo.sKokyakuNo = sKokyakuData.sKokyakuNo Then
                ''set
                sKokyakuInfo.sKokyakuName = sKokyakuData.sKokyakuName
                sKokyakuInfo.sKanaName = sKokyakuData.sKanaName
                sKokyakuInfo.sSetti = sKokyakuData.sSetti
                sKokyakuInfo.sYuubin = sKokyakuData.sYuubin
                sKokyakuInfo.sJyuusyo = sKokyakuData.sJyuusyo
                sKokyakuInfo.sTel1 = sKokyakuData.sTel1
                sKokyakuInfo.sTel2 = sKokyakuData.sTel2
                sKokyakuInfo.sMail = sKokyakuData.sMail
                sKokyakuInfo.sPanelMaker = sKokyakuData.sPanelMaker
                sKokyakuInfo.sPanelKata = sKokyakuData.sPanelKata
                sKokyakuInfo.sPawakonMaker = sKokyakuData.sPawakonMaker
                sKokyakuInfo.sTourokubi = sKokyakuData.sTourokubi
                sKokyakuInfo.sSettibi = sKokyakuData.sSettibi
                bRtn = True
                Exit For
            End If
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：顧客一覧（メニュー）から検索
    ''　引数：iIdx --- keyの行位置
    ''　　　　sArrLst --- 一覧に表示するキー一覧
    ''　　　　sArrKokyaku --- 顧客リスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function GetKokyakuName(ByVal iIdx As Integer, _
                                   ByRef sArrLst As clsKokyakuList, _
                                   ByRef sArrKokyaku As ArrayList) As Boolean

        ' Appends to sArrLst each customer whose kana name starts inside one row of
        ' cDefine.P_KANA_PARA, chosen by iIdx. The range bounds are the second and fourth
        ' characters of that entry, compared as strings with the first character of each kana
        ' name. Every customer therefore needs a non-empty sKanaName here, and the list is
        ' appended to, not cleared.
        Dim syori As Boolean
        Dim cDefine As New clsDefine
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sKokyakuData As New KOKYAKU

        ' sFrom is the second character of the P_KANA_PARA entry for iIdx, so iIdx must be a valid
        ' index of that array.
        Dim sFrom As String = cDefine.P_KANA_PARA(iIdx).Substring(1, 1)
        Dim sTo As String
        Dim sKanaName As String

        ''ワ行の場合ヲとンを追加する
        If iIdx = 9 Then
            ' For iIdx 9 the upper bound becomes "ﾝ" and "ｦ" is matched separately, so customers
            ' starting with either join that row as well.
            sKanaName = "ｦ"
            sTo = "ﾝ"
        Else
            sTo = cDefine.P_KANA_PARA(iIdx).Substring(3, 1)
            sKanaName = ""
        End If

        For i = 0 To sArrKokyaku.Count - 1
            ''初期化
            syori = False
            sKokyakuData = CType(sArrKokyaku(i), KOKYAKU)

            ''データからのチェック
            If sFrom <= sKokyakuData.sKanaName.Substring(0, 1) And sTo >= sKokyakuData.sKanaName.Substring(0, 1) Then
                syori = True
            End If

            ''ワの場合は"ヲ"は含まれない
            If iIdx = 9 And sKanaName = sKokyakuData.sKanaName.Substring(0, 1) Then
                syori = True
            End If

            ' A customer matched by both tests is still added only once. True means at least one
            ' customer was added.
            If syori Then
                sArrLst.Add(New clsKokyakuInfo(sKokyakuData.sKokyakuNo, sKokyakuData.sKokyakuName))
                bRtn = True
            End If
        Next

        Return bRtn

    End Function

    ''追加したアルファベット開始のデータを取得
    Public Function GetKokyakuNameEN(ByVal iIdx As Integer, _
                                       ByRef sArrLst As clsKokyakuList, _
                                       ByRef sArrKokyaku As ArrayList) As Boolean

        ' Latin-letter counterpart of GetKokyakuName, driven by cDefine.P_ALPHABET_PARA. iIdx 27
        ' selects everything outside both letter ranges, iIdx 26 one explicit range, and any other
        ' index the names starting with a single character. Results are appended to sArrLst, and
        ' True means at least one was added.
        Dim syori As Boolean
        Dim cDefine As New clsDefine
        Dim bRtn As Boolean
        Dim i As Integer
        Dim sKokyakuData As KOKYAKU
        Dim sFrom As String = String.Empty
        Dim sTo As String = String.Empty
        Dim sFrom2 As String = String.Empty
        Dim sTo2 As String = String.Empty

        bRtn = False

        ''一件の場合Z-Aまで選択できる
        If iIdx = 27 Then
            ' For iIdx 27 two ranges are built: the one written in entry 26, and a second from the
            ' second character of entry 0 to the second character of entry 25.
            sFrom = cDefine.P_ALPHABET_PARA(26).Substring(1, 1)
            sTo = cDefine.P_ALPHABET_PARA(26).Substring(3, 1)
            sFrom2 = cDefine.P_ALPHABET_PARA(0).Substring(1, 1)
            sTo2 = cDefine.P_ALPHABET_PARA(25).Substring(1, 1)
            ''「その他」の場合
        ElseIf iIdx = 26 Then
            sFrom = cDefine.P_ALPHABET_PARA(iIdx).Substring(1, 1)
            sTo = cDefine.P_ALPHABET_PARA(iIdx).Substring(3, 1)
            ''２件目の場合
        Else
            ' Other indexes use only the second character of their entry, matched later with
            ' StartsWith rather than a range.
            sTo = cDefine.P_ALPHABET_PARA(iIdx).Substring(1, 1)
        End If

        For i = 0 To sArrKokyaku.Count - 1
            ''初期化
            syori = False
            sKokyakuData = CType(sArrKokyaku(i), KOKYAKU)

            ''Z-Aまで選択できる
            If iIdx = 27 Then
                ' A name qualifies only when its first character lies in neither range, so this
                ' index gathers whatever the other indexes cannot reach. The first character is
                ' taken with Substring(0, 1), so kana names must not be empty here either.
                If ((sFrom <= sKokyakuData.sKanaName.Substring(0, 1) And sTo >= sKokyakuData.sKanaName.Substring(0, 1)) = False) _
                   And ((sFrom2 <= sKokyakuData.sKanaName.Substring(0, 1) And sTo2 >= sKokyakuData.sKanaName.Substring(0, 1)) = False) Then
                    syori = True
                End If
                ''例外的なアルファベット
            ElseIf iIdx = 26 Then
                ''データからのチェック
                If (sFrom <= sKokyakuData.sKanaName.Substring(0, 1) And sTo >= sKokyakuData.sKanaName.Substring(0, 1)) Then
                    syori = True
                End If
                ''単数
            Else
                ' String.StartsWith with a single string argument compares using the current
                ' culture; an empty kana name simply fails to match here.
                If sKokyakuData.sKanaName.StartsWith(sTo) = True Then
                    syori = True
                End If
            End If

            If syori Then
                sArrLst.Add(New clsKokyakuInfo(sKokyakuData.sKokyakuNo, sKokyakuData.sKokyakuName))
                bRtn = True
            End If
        Next

        Return bRtn
    End Function


#End Region

#Region "設定"

    ''----------------------------------------------------
    ''　機能：顧客情報のセット
    ''　引数：sKokyakuInfo --- 顧客情報
    ''　　　　sArrKokyaku --- 顧客リスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetKokyakuInfo(ByRef sKokyakuInfo As KOKYAKU,
                                   ByRef sArrKokyaku As ArrayList) As Boolean
        ' Inserts or replaces a customer keyed by sKokyakuNo, in memory only; nothing is written
        ' to disk here. An existing customer keeps its position in the list, a new one is appended
        ' at the end, and True is always returned.
        Dim i As Integer
        Dim sKokyakuData As KOKYAKU = Nothing
        Dim bRtn As Boolean = False
        ''顧客NO,顧客名,かな名,設置,郵便番号,住所,TEL1,TEL2,MAIL,パネルメーカーコード,パネル型式,パワコンメーカーコード,登録日,設置日
        bRtn = False

        For i = 0 To sArrKokyaku.Count - 1
            sKokyakuData = CType(sArrKokyaku(i), KOKYAKU)
            If sKokyakuInfo.sKokyakuNo = sKokyakuData.sKokyakuNo Then
                ''set
                sKokyakuData.sKokyakuName = sKokyakuInfo.sKokyakuName
                sKokyakuData.sKanaName = sKokyakuInfo.sKanaName
                sKokyakuData.sSetti = sKokyakuInfo.sSetti
                sKokyakuData.sYuubin = sKokyakuInfo.sYuubin
                sKokyakuData.sJyuusyo = sKokyakuInfo.sJyuusyo
                sKokyakuData.sTel1 = sKokyakuInfo.sTel1
                sKokyakuData.sTel2 = sKokyakuInfo.sTel2
                sKokyakuData.sMail = sKokyakuInfo.sMail
                sKokyakuData.sPanelMaker = sKokyakuInfo.sPanelMaker
                sKokyakuData.sPanelKata = sKokyakuInfo.sPanelKata
                sKokyakuData.sPawakonMaker = sKokyakuInfo.sPawakonMaker
                sKokyakuData.sTourokubi = sKokyakuInfo.sTourokubi
                sKokyakuData.sSettibi = sKokyakuInfo.sSettibi
                ' The changed copy is put back at the same index, so the list order stays as it
                ' was and Count is unchanged.
                sArrKokyaku.RemoveAt(i)
                sArrKokyaku.Insert(i, sKokyakuData)
                bRtn = True
                Exit For
            End If
        Next

        ''新規の場合
        If bRtn = False Then
            ' Reached only when no customer had this number, so numbers stay unique as long as
            ' every insert goes through this method.
            Dim sKokyaku As New KOKYAKU

            ''set
            sKokyaku.sKokyakuNo = sKokyakuInfo.sKokyakuNo
            sKokyaku.sKokyakuName = sKokyakuInfo.sKokyakuName
            sKokyaku.sKanaName = sKokyakuInfo.sKanaName
            sKokyaku.sSetti = sKokyakuInfo.sSetti
            sKokyaku.sYuubin = sKokyakuInfo.sYuubin
            sKokyaku.sJyuusyo = sKokyakuInfo.sJyuusyo
            sKokyaku.sTel1 = sKokyakuInfo.sTel1
            sKokyaku.sTel2 = sKokyakuInfo.sTel2
            sKokyaku.sMail = sKokyakuInfo.sMail
            sKokyaku.sPanelMaker = sKokyakuInfo.sPanelMaker
            sKokyaku.sPanelKata = sKokyakuInfo.sPanelKata
            sKokyaku.sPawakonMaker = sKokyakuInfo.sPawakonMaker
            sKokyaku.sTourokubi = sKokyakuInfo.sTourokubi
            sKokyaku.sSettibi = sKokyakuInfo.sSettibi
            ''add
            sArrKokyaku.Add(sKokyaku)
            bRtn = True
        End If
        Return bRtn

    End Function

#End Region

#Region "更新"

    ''----------------------------------------------------
    ''　機能：顧客情報の更新
    ''　引数：tKokyaku --- 顧客情報
    ''　　　　sArrKokyaku --- 顧客リスト
    ''　　　　sMsg --- エラーメッセージ
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function UpdateKokyaku(ByVal tKokyaku As KOKYAKU, _
                                  ByRef sArrKokyaku As ArrayList, _
                                  ByRef sMsg As String) As Boolean

        ' SetKokyakuInfo always returns True, so the result here depends only on whether
        ' SaveKokyakuTbl succeeds.
        Dim sParam As String = ""
        Dim bRtn As Boolean = False
        ' The list is changed in memory first. If the save then fails, False is returned but
        ' sArrKokyaku keeps the change.
        If SetKokyakuInfo(tKokyaku, sArrKokyaku) Then
            If SaveKokyakuTbl(sArrKokyaku) Then
                bRtn = True
            End If
        End If
        Return bRtn
    End Function

#End Region

#Region "削除"

    ''----------------------------------------------------
    ''　機能：顧客情報を削除する
    ''　引数：sKokyakuCode --- 顧客No
    ''　　　　sArrKokyaku --- 顧客リスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function DeleteKokyakuInf(ByRef sKokyakuCode As String, _
                                     ByRef sArrKokyaku As ArrayList) As Boolean

        ' Removes the first customer whose number equals sKokyakuCode and saves the list; no match
        ' returns False without writing. Measurement entries in DATA.CSV that carry this code are
        ' left as they are, and GetKeisokuKanriSyousai then shows them with the blank names from
        ' cKokyakuData.
        Dim i As Integer
        Dim sKokyakuData As KOKYAKU
        Dim bRtn As Boolean = False

        For i = 0 To sArrKokyaku.Count - 1
            sKokyakuData = CType(sArrKokyaku(i), KOKYAKU)
            If sKokyakuCode = sKokyakuData.sKokyakuNo Then
                ''delete
                sArrKokyaku.RemoveAt(i)
                If SaveKokyakuTbl(sArrKokyaku) Then
                    bRtn = True
                End If
                '同じコードは複数存在しないため ここでbreak
                Exit For
            End If
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：顧客情報の新規追加の場合、顧客コードの採番（コード最大値の取得）
    ''　引数：sCode --- 顧客コード最大値
    ''　　　　sArrKokyaku --- 顧客リスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function GetKokyakuMaxCode(ByRef sCode As String, ByRef sArrKokyaku As ArrayList) As Boolean
        ' Returns the largest customer number currently in the list, as text, not the next free
        ' number. Every sKokyakuNo must parse as an Integer, or Integer.Parse throws out of this
        ' method. Because iMax starts at 0, an empty list or one holding only negative numbers
        ' gives 0.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim iMax As Integer = 0
        Dim sKokyakuData As KOKYAKU
        For i = 0 To sArrKokyaku.Count - 1
            sKokyakuData = CType(sArrKokyaku(i), KOKYAKU)
            ' Leading zeros do not matter to the parse: a stored "0012" counts as 12.
            If iMax < Integer.Parse(sKokyakuData.sKokyakuNo) Then
                iMax = Integer.Parse(sKokyakuData.sKokyakuNo)
            End If
        Next
        ' The custom format "000#" pads to four digits, so a largest number of 12 comes out as
        ' "0012"; larger values keep all their digits.
        sCode = iMax.ToString("000#")
        bRtn = True

        Return bRtn

    End Function

#End Region

#End Region

#Region "パネル関連"

#Region "取得"

    ''----------------------------------------------------
    ''　機能：パネルデータ取得
    ''　引数：sPanelInfo --- パネル情報
    ''　　　　sArrPanel --- パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function GetPanelInfo(ByRef sPanelInfo As PANEL,
                                 ByRef sArrPanel As ArrayList) As Boolean
        ' Looks up a panel by sPanelKata and copies its maker and the four f values into
        ' sPanelInfo; the key itself is not rewritten. No match leaves sPanelInfo unchanged and
        ' returns False.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sPanelData As PANEL

        For i = 0 To sArrPanel.Count - 1
            sPanelData = CType(sArrPanel(i), PANEL)
            If sPanelInfo.sPanelKata = sPanelData.sPanelKata Then
                ''set
                ''PANEL_KATA	PANEL_MAKER	Ksoc_tanraku	Ksoc_kaihou	Ksoc_tyokuretu	Ksoc_kyokusen
                sPanelInfo.sPanelMaker = sPanelData.sPanelMaker
                sPanelInfo.fTanraku = sPanelData.fTanraku
                sPanelInfo.fKaihou = sPanelData.fKaihou
                sPanelInfo.fTyokuretu = sPanelData.fTyokuretu
                sPanelInfo.fKyokusen = sPanelData.fKyokusen
                bRtn = True
                Exit For
            End If
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：パネル一覧取得
    ''　引数：sMakerCode --- メーカーコード
    ''　　　　sArrPanelOut --- パネルリスト（返戻）
    ''       sArrPanelIn --- パネルリスト（検索値）
    ''　戻値：True:正常:False:エラー
    ''　備考：メーカーコードの情報を返す
    ''----------------------------------------------------
    Public Function GetPanelInfo(ByRef sMakerCode As String, _
                                 ByRef sArrPanelOut As ArrayList,
                                 ByRef sArrPanelIn As ArrayList) As Boolean
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sPanelData As PANEL

        ' Appends to sArrPanelOut every panel of the given maker, in input order, without clearing
        ' it first; True means at least one was found. sMakerCode is not changed although it is
        ' passed ByRef.
        For i = 0 To sArrPanelIn.Count - 1
            sPanelData = CType(sArrPanelIn(i), PANEL)
            If sMakerCode = sPanelData.sPanelMaker Then
                ''add
                sArrPanelOut.Add(sArrPanelIn(i))
                bRtn = True
            End If
        Next
        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：パネル情報を取得
    ''　引数：sPanelCode --- パネルコード
    ''　　　　tPanelInf --- パネル情報
    ''　　　　sArrPanel --- パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function GetPanelInfKatasiki(ByVal sPanelCode As String, ByRef tPanelInf As PANEL, _
                                        ByRef sArrPanel As ArrayList) As Boolean

        ' Like the first GetPanelInfo overload, but the key comes in separately and tPanelInf
        ' receives sPanelKata too, so it can start empty.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sPanelData As PANEL
        For i = 0 To sArrPanel.Count - 1
            sPanelData = CType(sArrPanel(i), PANEL)
            If sPanelCode = sPanelData.sPanelKata Then
                tPanelInf.sPanelKata = sPanelData.sPanelKata
                tPanelInf.sPanelMaker = sPanelData.sPanelMaker
                tPanelInf.fTanraku = sPanelData.fTanraku
                tPanelInf.fKaihou = sPanelData.fKaihou
                tPanelInf.fTyokuretu = sPanelData.fTyokuretu
                tPanelInf.fKyokusen = sPanelData.fKyokusen
                bRtn = True
                Exit For
            End If
        Next

        Return bRtn
    End Function

#End Region

#Region "設定"

    ''----------------------------------------------------
    ''　機能：パネル情報のセット
    ''　引数：sPanelInfo --- パネル情報
    ''　　　　sArrPanel --- パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetPanelInfo(ByRef sPanelInfo As PANEL,
                                 ByRef sArrPanel As ArrayList) As Boolean
        ' Inserts or replaces a panel keyed by sPanelKata, in memory only, and always returns
        ' True. An existing panel keeps its position and a new one is appended; UpdatePanel pairs
        ' this with the save.
        Dim i As Integer
        Dim sPanelData As PANEL = Nothing
        Dim bRtn As Boolean = False

        ''"PANEL_KATA","PANEL_MAKER","Ksoc_tanraku","Ksoc_kaihou","Ksoc_tyokuretu","Ksoc_kyokusen"
        bRtn = False

        For i = 0 To sArrPanel.Count - 1
            sPanelData = CType(sArrPanel(i), PANEL)
            If sPanelInfo.sPanelKata = sPanelData.sPanelKata Then
                ''set
                sPanelData.sPanelMaker = sPanelInfo.sPanelMaker
                sPanelData.fTanraku = sPanelInfo.fTanraku
                sPanelData.fKaihou = sPanelInfo.fKaihou
                sPanelData.fTyokuretu = sPanelInfo.fTyokuretu
                sPanelData.fKyokusen = sPanelInfo.fKyokusen
                ' Writing the changed copy back at index i keeps the list order, and RemoveAt
                ' followed by Insert leaves Count unchanged.
                sArrPanel.RemoveAt(i)
                sArrPanel.Insert(i, sPanelData)
                bRtn = True
                Exit For
            End If
        Next

        ''新規の場合
        If bRtn = False Then
            Dim sPanel As New PANEL

            ''set
            sPanel.sPanelKata = sPanelInfo.sPanelKata
            sPanel.sPanelMaker = sPanelInfo.sPanelMaker
            sPanel.fTanraku = sPanelInfo.fTanraku
            sPanel.fKaihou = sPanelInfo.fKaihou
            sPanel.fTyokuretu = sPanelInfo.fTyokuretu
            sPanel.fKyokusen = sPanelInfo.fKyokusen

            ''add
            sArrPanel.Add(sPanel)
            bRtn = True
        End If
        Return bRtn

    End Function

#End Region

#Region "更新"

    ''----------------------------------------------------
    ''　機能：パネル情報更新
    ''　引数：ByVal tPanel --- パネル情報
    ''　　　　ByRef sArrPanel --- パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function UpdatePanel(ByVal tPanel As PANEL, _
                                ByRef sArrPanel As ArrayList, _
                                ByRef sMsg As String) As Boolean
        ' SetPanelInfo always returns True, so False here means the save to PANEL.CSV failed after
        ' the list was already changed.
        Dim sParam As String = ""
        Dim bRtn As Boolean = False
        If SetPanelInfo(tPanel, sArrPanel) Then
            If SavePanelTbl(sArrPanel) Then
                bRtn = True
            End If
        End If
        Return bRtn
    End Function

#End Region

#Region "削除"

    ''----------------------------------------------------
    ''　機能：パネルの削除
    ''　引数：sPanelType --- パネルコード
    ''　　　　sArrPanel --- パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：PanelInf
    ''       panelKata, panelMaker
    ''----------------------------------------------------
    Public Function DeletePanelInf(ByRef sPanelType As String, _
                                   ByRef sArrPanel As ArrayList) As Boolean

        ' Removes the first panel with this sPanelKata and saves the list; no match returns False
        ' without writing. Customers whose sPanelKata names this panel are not touched.
        Dim i As Integer
        Dim sPanelData As PANEL
        Dim bRtn As Boolean = False

        For i = 0 To sArrPanel.Count - 1
            sPanelData = CType(sArrPanel(i), PANEL)
            If sPanelType = sPanelData.sPanelKata Then
                ''delete
                sArrPanel.RemoveAt(i)
                If SavePanelTbl(sArrPanel) Then
                    bRtn = True
                End If
                '同じコードは複数存在しないため ここでbreak
                Exit For
            End If
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：find code and then update
    ''　引数：sPanelType --- パネルコード
    ''　　　　sMakerCodeFrom --- パネルメーカコード（変更前）
    ''　　　　sMakerCodeTo --- パネルメーカコード（変更後）
    ''　　　　sArrPanel --- パネルリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function ChangePanelMaker(ByRef sPanelType As String, _
                                     ByVal sMakerCodeFrom As String, ByVal sMakerCodeTo As String, _
                                     ByRef sArrPanel As ArrayList) As Boolean

        ' Sets a new maker code on the first panel with this sPanelKata and saves the whole panel
        ' list. Only sPanelType selects the panel, so the change applies whatever maker it had.
        ' False means no such panel, or a failed save after the list was already changed.
        Dim i As Integer
        Dim sPanelData As New PANEL
        Dim bRtn As Boolean = False

        For i = 0 To sArrPanel.Count - 1
            sPanelData = CType(sArrPanel(i), PANEL)
            If sPanelType = sPanelData.sPanelKata Then
                sPanelData.sPanelMaker = sMakerCodeTo
                sArrPanel.RemoveAt(i)
                sArrPanel.Insert(i, sPanelData)
                If SavePanelTbl(sArrPanel) Then
                    bRtn = True
                End If
                Exit For
            End If
        Next
        Return bRtn

    End Function

#End Region

#End Region

#Region "パネルメーカー関連"

#Region "取得"

    ''----------------------------------------------------
    ''　機能：パネルメーカー情報の採番（コード最大値の取得）
    ''　引数：sCode --- パネルメーカーコード最大値
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function GetMakerMaxCode(ByRef sCode As String, ByRef sArrMaker As ArrayList) As Boolean
        ' Same rule as GetKokyakuMaxCode, over the maker codes. It gives the largest parsed
        ' sPanelMaker as four-digit text, 0 for an empty list, and an exception if any code is not
        ' an Integer.
        Dim sPanelMakerData As PANEL_MAKER
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim iMax As Integer = 0

        For i = 0 To sArrMaker.Count - 1
            sPanelMakerData = CType(sArrMaker(i), PANEL_MAKER)
            If iMax < Integer.Parse(sPanelMakerData.sPanelMaker) Then
                iMax = Integer.Parse(sPanelMakerData.sPanelMaker)
            End If
        Next
        sCode = iMax.ToString("000#")
        bRtn = True

        Return bRtn
    End Function

    ''----------------------------------------------------
    ''　機能：パネルメーカー一覧名の取得
    ''　引数：sArrLst --- 一覧に表示するキー一覧
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetPanelMakerName(ByRef sArrLst As clsPanelMakerList, _
                                      ByRef sArrMaker As ArrayList) As Boolean

        ' Appends one list item per maker, holding code and name, in list order; True when the
        ' maker list was non-empty. sArrLst is not cleared first, so calling twice doubles the
        ' items.
        Dim i As Integer
        Dim sPanelMakerData As PANEL_MAKER
        Dim bRtn As Boolean = False
        For i = 0 To sArrMaker.Count - 1
            sPanelMakerData = CType(sArrMaker(i), PANEL_MAKER)
            sArrLst.Add(New clsPanelMakerInfo(sPanelMakerData.sPanelMaker, sPanelMakerData.sPanelMakerName))
            bRtn = True
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：パネルメーカー情報取得
    ''　引数：sMakerInfo --- パネルメーカー情報
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function GetMakerInfo(ByRef sMakerInfo As PANEL_MAKER,
                                 ByRef sArrMaker As ArrayList) As Boolean
        ' Copies the name of the first maker with the same code into sMakerInfo; no match leaves
        ' it unchanged and returns False.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sPanelMaker As PANEL_MAKER

        For i = 0 To sArrMaker.Count - 1
            sPanelMaker = CType(sArrMaker(i), PANEL_MAKER)
            If sMakerInfo.sPanelMaker = sPanelMaker.sPanelMaker Then
                ''set
                sMakerInfo.sPanelMakerName = sPanelMaker.sPanelMakerName
                bRtn = True
                Exit For
            End If
        Next

        Return bRtn

    End Function

    ''----------------------------------------------------
    ''　機能：PanelMakerCodeからPanelMakerNameを取得
    ''　引数：sPanelCode --- パネルメーカーコード
    ''　　　　sMakerName --- パネルメーカーNAME
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：sArrMaker を参照し、Nameを取得する
    ''----------------------------------------------------
    Public Function GetPanelMakerName(ByVal sPanelCode As String, ByRef sMakerName As String,
                                      ByRef sArrMaker As ArrayList) As Boolean
        ' Same lookup as GetMakerInfo, but returns just the name through sMakerName, which keeps
        ' the caller's value when the code is unknown.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sPanelMakerData As PANEL_MAKER

        For i = 0 To sArrMaker.Count - 1
            sPanelMakerData = CType(sArrMaker(i), PANEL_MAKER)
            If sPanelCode = sPanelMakerData.sPanelMaker Then
                sMakerName = sPanelMakerData.sPanelMakerName
                bRtn = True
                Exit For
            End If
        Next
        Return bRtn
    End Function

    ''----------------------------------------------------
    ''　機能：パネルメーカー名の存在チェック（新規追加時）
    ''　引数：sPanelName --- パネルメーカー名
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function ChkMakerPanelName(ByVal sPanelName As String, ByRef sArrMaker As ArrayList) As Boolean
        ' True means a maker with exactly this name already exists. Nothing is trimmed, so a name
        ' differing only in surrounding spaces counts as new.
        Dim bRtn As Boolean = False
        Dim i As Integer
        Dim sPanelMakerData As PANEL_MAKER

        For i = 0 To sArrMaker.Count - 1
            sPanelMakerData = CType(sArrMaker(i), PANEL_MAKER)
            If sPanelName = sPanelMakerData.sPanelMakerName Then
                '存在する
                bRtn = True
                Exit For
            End If
        Next
        Return bRtn
    End Function

#End Region

#Region "設定"

    ''----------------------------------------------------
    ''　機能：パネルメーカー情報のセット
    ''　引数：sMakerInfo --- パネルメーカー情報
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetMakerInfo(ByRef sMakerInfo As PANEL_MAKER,
                                 ByRef sArrMaker As ArrayList) As Boolean
        ' Inserts or replaces a maker keyed by its code, in memory only, always returning True. An
        ' update copies only the name, and a new maker is appended with both code and name.
        Dim i As Integer
        Dim sPanelMaker As PANEL_MAKER = Nothing
        Dim bRtn As Boolean = False
        ',PanelMakerName
        bRtn = False

        For i = 0 To sArrMaker.Count - 1
            sPanelMaker = CType(sArrMaker(i), PANEL_MAKER)
            If sMakerInfo.sPanelMaker = sPanelMaker.sPanelMaker Then
                ''set
                sPanelMaker.sPanelMakerName = sMakerInfo.sPanelMakerName
                sArrMaker.RemoveAt(i)
                sArrMaker.Insert(i, sPanelMaker)
                bRtn = True
                Exit For
            End If
        Next

        ''新規の場合
        If bRtn = False Then
            Dim sMaker As New PANEL_MAKER

            ''set
            sMaker.sPanelMaker = sMakerInfo.sPanelMaker
            sMaker.sPanelMakerName = sMakerInfo.sPanelMakerName
            ''add
            sArrMaker.Add(sMaker)
            bRtn = True
        End If

        Return bRtn

    End Function

#End Region

#Region "更新"

    ''----------------------------------------------------
    ''　機能：パネルメーカー情報更新
    ''　引数：tMaker --- パネルメーカー情報
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　　　　sMsg --- エラーメッセージ
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function UpdateMaker(ByVal tMaker As PANEL_MAKER, _
                                ByRef sArrMaker As ArrayList, _
                                ByRef sMsg As String) As Boolean
        ' True only when the save of MAKER.CSV succeeds, since SetMakerInfo always returns True.
        Dim sParam As String = ""
        Dim bRtn As Boolean = False
        If SetMakerInfo(tMaker, sArrMaker) Then
            If SaveMakerTbl(sArrMaker) Then
                bRtn = True
            End If
        End If
        Return bRtn
    End Function

#End Region

#Region "削除"

    ''----------------------------------------------------
    ''　機能：パネルメーカー情報の削除
    ''　引数：sMakerType --- パネルメーカーコード
    ''　　　　sArrMaker --- パネルメーカーリスト
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function DeleteMakerInf(ByRef sMakerType As String, _
                                   ByRef sArrMaker As ArrayList) As Boolean

        ' Removes the first maker with this code and saves; no match returns False without
        ' writing. Panels whose sPanelMaker holds this code keep it.
        Dim i As Integer
        Dim sPanelMaker As PANEL_MAKER
        Dim bRtn As Boolean = False

        For i = 0 To sArrMaker.Count - 1
            sPanelMaker = CType(sArrMaker(i), PANEL_MAKER)
            If sMakerType = sPanelMaker.sPanelMaker Then
                ''delete
                sArrMaker.RemoveAt(i)
                If SaveMakerTbl(sArrMaker) Then
                    bRtn = True
                End If
                '同じコードは複数存在しないため ここでbreak
                Exit For
            End If
        Next

        Return bRtn

    End Function

#End Region

#End Region

#Region "STC関連"


#Region "テーブル取得"


    ''----------------------------------------------------
    ''　機能：STCのテーブル取得
    ''　引数：
    ''　戻値：True:正常:False:エラー
    ''　備考：
    ''----------------------------------------------------
    Public Function SetSTCTbl(ByRef sArrSTCData As clsSTCDataList) As Boolean
        ' Loads STC_FILE.CSV from an STC folder next to the startup folder into a clsSTCDataList
        ' through clsFileIO.pfReadStcData. Unlike the other tables no tag is passed, and this
        ' class has no matching save method.
        Dim cFileIO As New clsFileIO
        Dim bRtn As Boolean = False

        ''DBの保存先を取得
        Dim DATAPATH As String = System.IO.Path.Combine(Application.StartupPath & "\..\STC", "STC_FILE.CSV")

        ' Cleared first, so the list holds only what this read produced.
        sArrSTCData.Clear()
        If cFileIO.pfReadStcData(DATAPATH, sArrSTCData) Then
            bRtn = True
        End If

        cFileIO = Nothing

        Return bRtn

    End Function

#End Region

#End Region


End Class

''' <summary>
''' クラス        : clsFileIO
''' <para>
''' 
''' </para>
''' </summary>
''' <remarks>
''' 処理概要    :   <br/>
''' ※ファイル・ディレクトリーユーティリティ
''' </remarks>
Public Class clsFileIO

#Region "ディレクトリ操作"
    ''' <summary>
    ''' ディレクトリの移動<br/>
    ''' </summary>
    ''' <param name="sFromDir">移動元ディレクトリパス</param>
    ''' <param name="sToDir">移動先ディレクトリパス</param>
    Public Function pfMoveDir(ByVal sFromDir As String, ByVal sToDir As String) As Boolean

        ' The result stays False until the move completes; any exception is shown in a message box
        ' and the call returns False. Every method below follows this pattern, so callers learn of
        ' a failure only through the Boolean. Directory.Move fails when sToDir already exists.
        pfMoveDir = False
        Try
            System.IO.Directory.Move(sFromDir, sToDir)
            pfMoveDir = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ディレクトリ配下のサブディレクトリの取得(ワイルドカード対応)<br/>
    ''' </summary>
    ''' <param name="sDir">対象ディレクトリ</param>
    ''' <param name="sWildCard">ワイルドカード指定</param>
    ''' <param name="sDirOut">取得結果</param>
    Public Function pfGetDirs(ByVal sDir As String, ByVal sWildCard As String, ByRef sDirOut() As String) As Boolean

        pfGetDirs = False
        Try
            ' AllDirectories searches the whole tree, not just direct children. sDirOut is
            ' left unchanged on failure. The path is searched without its trailing "\", so that
            ' each result is the path, one separator and the name, as callers cut it.
            sDirOut = System.IO.Directory.GetDirectories(sDir.TrimEnd("\"c), sWildCard, IO.SearchOption.AllDirectories)
            pfGetDirs = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ディレクトリの存在チェック<br/>
    ''' </summary>
    ''' <param name="ByVal sDir As String">チェックディレクトリパス</param>
    Public Function pfCheckDir(ByVal sDir As String) As Boolean

        pfCheckDir = False
        Try
            ' Directory.Exists returns False rather than throwing for a missing path or one it
            ' cannot check, so this returns False in those cases, usually without a message.
            If System.IO.Directory.Exists(sDir) Then
                pfCheckDir = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ディレクトリの作成
    ''' </summary>
    ''' <param name="ByVal sDir As String">作成ディレクトリパス</param>
    Public Function pfMakeDir(ByVal sDir As String) As Boolean

        pfMakeDir = False
        Try
            ' CreateDirectory also creates any missing parent folders and succeeds without change
            ' when the folder already exists, so True does not mean a new folder was made.
            System.IO.Directory.CreateDirectory(sDir)
            pfMakeDir = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ディレクトリの削除<br />
    ''' </summary>
    ''' <param name="ByVal sDir As String">削除ディレクトリパス</param>
    Public Function pfDeleteDir(ByVal sDir As String) As Boolean

        pfDeleteDir = False
        Try
            ' The True argument removes all files and subfolders with the folder. A missing folder
            ' throws, so the call shows a message and returns False.
            System.IO.Directory.Delete(sDir, True)
            pfDeleteDir = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ディレクトリのコピー<br />
    ''' </summary>
    ''' <param name="ByVal sDirFrom As String">コピー元ディレクトリパス</param>
    ''' <param name="ByVal sDirTo As String">コピー先ディレクトリパス</param>
    Public Function pfCopyDir(ByVal sDirFrom As String, ByVal sDirTo As String) As Boolean

        pfCopyDir = False
        Try
            'コピー先のディレクトリがなければ作成する
            If Not System.IO.Directory.Exists(sDirTo) Then
                ' Attributes are copied only when the destination is newly created here. A
                ' destination that already exists keeps its own attributes, though its files are
                ' still overwritten below.
                System.IO.Directory.CreateDirectory(sDirTo)
                '属性もコピー
                System.IO.File.SetAttributes( _
                     sDirTo, System.IO.File.GetAttributes(sDirFrom))
            End If
            ' Ending sDirTo with a separator lets names be joined by plain concatenation. For
            ' example "D:\b" becomes "D:\b\", and source file "x.txt" is copied to "D:\b\x.txt".
            If sDirTo(sDirTo.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                'コピー先のディレクトリ名の末尾の"\"をつける
                sDirTo += System.IO.Path.DirectorySeparatorChar
            End If

            'コピー元のディレクトリにあるファイルコピー
            Dim srcFilePath As String
            ' GetFiles without a search option lists only the files directly in sDirFrom; deeper
            ' files are reached through the recursion below. The True argument overwrites files of
            ' the same name.
            For Each srcFilePath In System.IO.Directory.GetFiles(sDirFrom)
                System.IO.File.Copy( _
                        srcFilePath, _
                        sDirTo & System.IO.Path.GetFileName(srcFilePath), True)
            Next

            'コピー元のディレクトリにあるディレクトリについて、再帰的にコピー
            Dim srcDirPath As String
            ' Each subfolder is copied to a folder of the same name under sDirTo; for example
            ' "C:\a\sub" goes to "D:\b\sub", which the nested call creates if needed.
            For Each srcDirPath In System.IO.Directory.GetDirectories(sDirFrom)
                ' Each nested call catches its own errors and shows its own message. When it
                ' fails, copying stops here and this call returns False too.
                If Not pfCopyDir(srcDirPath, sDirTo & _
                System.IO.Path.GetFileName(srcDirPath)) Then
                    Exit Function
                End If
            Next

            ' Reached only after every file and every subfolder has been copied.
            pfCopyDir = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

#End Region

#Region "ファイル操作"
    ''' <summary>
    ''' 指定ディレクトリ配下のファイルの取得(ワイルドカード対応)<br/>
    ''' </summary>
    ''' <param name="sDir">指定ディレクトリ</param>
    ''' <param name="sWildCard">ワイルドカード指定</param>
    ''' <param name="sFileOut">取得結果</param>
    Public Function pfGetFiles(ByVal sDir As String, ByVal sWildCard As String, ByRef sFileOut() As String) As Boolean

        pfGetFiles = False
        Try
            ' The search covers the whole tree below sDir. sFileOut is left unchanged on
            ' failure. As in pfGetDirs, the path is searched without its trailing "\".
            sFileOut = System.IO.Directory.GetFiles(sDir.TrimEnd("\"c), sWildCard, IO.SearchOption.AllDirectories)
            pfGetFiles = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ファイルの存在チェック<br />
    ''' </summary>
    ''' <param name="ByVal sFile As String">ファイル名(フルパス)</param>
    Public Function pfCheckFile(ByVal sFile As String) As Boolean

        pfCheckFile = False
        Try
            ' File.Exists returns False for a folder path, a missing file, or a path it cannot
            ' check, in each case without throwing.
            If System.IO.File.Exists(sFile) Then
                pfCheckFile = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ファイルの削除<br />
    ''' </summary>
    ''' <param name="ByVal sFile As String">削除ファイル名(フルパス)</param>
    Public Function pfDeleteFile(ByVal sFile As String) As Boolean

        pfDeleteFile = False
        Try
            ' File.Delete does not throw when the file is absent but its folder exists, so a
            ' missing file still returns True. A missing folder throws and returns False.
            System.IO.File.Delete(sFile)
            pfDeleteFile = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ファイルのコピー<br />
    ''' </summary>
    ''' <param name="ByVal sFileFrom As String">コピー元ファイル名(フルパス)</param>
    ''' <param name="ByVal sFileTo As String">コピー先ファイル名(フルパス)</param>
    ''' <param name="ByVal bMode As Boolean">コピー先ファイルが存在している場合の動作 True=上書き,False=例外</param>
    Public Function pfCopyFile(ByVal sFileFrom As String, ByVal sFileTo As String, Optional ByVal bMode As Boolean = False) As Boolean

        pfCopyFile = False
        Try
            ' With bMode at its default False, an existing sFileTo makes File.Copy throw, so the
            ' message is shown and False is returned; True overwrites it.
            System.IO.File.Copy(sFileFrom, sFileTo, bMode)
            pfCopyFile = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    '観測ファイルCSV読込
    ''' <summary>
    ''' データ計測ファイルの読み込みを行う
    ''' </summary>
    ''' <param name="sType">読込種類(VA/VV/AA/P1/P2)</param>
    ''' <param name="csvFileName">読込ファイル名(フルパス)</param>
    ''' <param name="csvData">読込データ</param>
    Public Function pfReadCsv(ByVal sType As String, ByVal csvFileName As String, ByRef csvData As clsDefine.CsvData) As Boolean

        Dim lstRows As New ArrayList        'データ読込用配列
        Dim l As Integer                'データカウント
        Dim ii As Integer
        Dim pfCsv As Boolean            '読込結果
        ' Holds the time text of the first data row only; blank time cells in later rows reuse it.
        Dim strTime As String = ""      '時刻用変数

        pfCsv = False
        Try
            ' The measurement file is read with code page 932, while the common data files read
            ' below use UTF-8.
            Using MyReader As New FileIO.TextFieldParser(csvFileName, System.Text.Encoding.GetEncoding(932))
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.Delimiters = New String() {","}
                MyReader.HasFieldsEnclosedInQuotes = True   '文字区切りのカンマを無視
                MyReader.TrimWhiteSpace = False             '空白を削除しない

                ' l counts every record read. Records 0 to 5 are the six header rows, and data
                ' rows start at l = 6, which is why data index l - 6 is used below.
                l = 0
                While Not MyReader.EndOfData
                    Dim currentRow As String() = MyReader.ReadFields()

                    lstRows.Add(currentRow)

                    '読込行刷き分け
                    Select Case l
                        ' Each header row is kept as its raw field array, with no conversion.
                        Case 0
                            csvData.Header1 = currentRow
                        Case 1
                            csvData.Header2 = currentRow
                        Case 2
                            csvData.Header3 = currentRow
                        Case 3
                            csvData.Header4 = currentRow
                        Case 4
                            csvData.Header5 = currentRow
                        Case 5
                            csvData.Header6 = currentRow
                        Case Else
                            ' The data array grows by one element per data row while keeping
                            ' earlier rows, so l = 6 fills tData(0) and l = 7 fills tData(1).
                            ReDim Preserve csvData.tData(l - 6)

                            ' The value array is sized from the column constant for the file type;
                            ' ReDim takes an upper bound, so it holds one element more than the
                            ' constant.
                            Select Case sType
                                Case "VA"
                                    ReDim csvData.tData(l - 6).fData(clsDefine.P_ColumVA)
                                Case "VV"
                                    ReDim csvData.tData(l - 6).fData(clsDefine.P_ColumVV)
                                Case "AA"
                                    ReDim csvData.tData(l - 6).fData(clsDefine.P_ColumAA)
                                Case "P1"
                                    ReDim csvData.tData(l - 6).fData(clsDefine.P_ColumP1)
                                Case "P2"
                                    ReDim csvData.tData(l - 6).fData(clsDefine.P_ColumP2)
                            End Select

                            ' The time is captured only from the first data row.
                            If l = 6 Then
                                strTime = currentRow(0)     '先頭データのみ時刻を取得
                            End If

                            ' A blank time cell gets the first data row's time, not the one just
                            ' above it. Rows "10:00", "", "10:02", "" get 10:00, 10:00, 10:02,
                            ' 10:00. A blank time in the first data row makes CDate fail, and the
                            ' read returns False.
                            If currentRow(0).Trim() = "" Then
                                '時刻未入力の場合は以前の値を設定
                                csvData.tData(l - 6).dtTime = CDate(strTime)
                            Else
                                csvData.tData(l - 6).dtTime = CDate(currentRow(0))
                            End If

                            ' The type is written again for each data row, always with the same
                            ' value.
                            csvData.sDtType = sType

                            ' Field 0 is the time, so field ii is stored at fData(ii - 1). A blank
                            ' cell becomes -99.9 as a missing-value marker. For the row
                            ' "10:00,1.5,,2", fData(0) = 1.5, fData(1) = -99.9 and fData(2) = 2.
                            For ii = 1 To currentRow.Length - 1
                                If currentRow(ii).Trim() = "" Then
                                    csvData.tData(l - 6).fData(ii - 1) = -99.9F
                                Else
                                    csvData.tData(l - 6).fData(ii - 1) = CSng(currentRow(ii))
                                End If
                            Next
                    End Select

                    l += 1
                    ' The data-row count is refreshed after every record. With 6 header rows and
                    ' 10 data rows, l ends at 16 and iDtCnt at 10. A file with only 3 rows leaves
                    ' iDtCnt at -3.
                    csvData.iDtCnt = l - 6
                End While

                MyReader.Close()
            End Using
            pfCsv = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' On an exception False is returned, but csvData keeps whatever headers and rows were
        ' filled before the failure.
        Return (pfCsv)

    End Function

    'CSVデータ読込(Common用)
    ''' <summary>
    ''' データの読込みを行う(共通用)<br/>
    ''' </summary>
    ''' <param name="sType">読込種類(MK=パネルメーカー,PL=パネル,KO=顧客,SO=計測ファイル)</param>
    ''' <param name="csvFileName">読込ファイル名(フルパス)</param>
    ''' <param name="csvData">読込結果</param>
    ''' <param name="nDataCount">読込行数(ヘッダー含む)</param>
    ''' <param name="nDataColum">読込列数</param>
    Public Function pfReadCsvData(ByVal sType As String,                    'I [IN]読込種類
                                  ByVal csvFileName As String,              'I [IN]読込ファイル名(フルパス)
                                  ByRef csvData As ArrayList,               'O [OUT]読込結果
                                  ByRef nDataCount As Integer,              'O [OUT]読込行数(ヘッダー含む)
                                  ByRef nDataColum As Integer               'O [OUT]読込列数
                                  ) As Boolean                              'O [OUT]実行結果 True=成功, False=失敗

        Dim l As Integer                    'データカウント
        Dim pfCsv As Boolean                '読込結果
        Dim strTime As String = ""          '時刻用変数

        pfCsv = False
        Try
            ' Every record is parsed as data. No header row is skipped, and each record adds one
            ' item to the list the caller passed in, after any items it already holds.
            Using MyReader As New FileIO.TextFieldParser(csvFileName, System.Text.Encoding.UTF8)
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.Delimiters = New String() {","}
                MyReader.HasFieldsEnclosedInQuotes = True   '文字区切りのカンマを無視
                MyReader.TrimWhiteSpace = False             '空白を削除しない

                l = 0
                While Not MyReader.EndOfData
                    Dim currentRow As String() = MyReader.ReadFields()

                    '読込行刷き分け
                    Select Case sType
                        ' An MK row needs at least 2 fields and a PL row at least 6. Fewer fields
                        ' throw an index error, and the whole read returns False.
                        Case "MK"
                            Dim tPanelMaker As New clsDefine.PANEL_MAKER
                            tPanelMaker.sPanelMaker = currentRow(0)
                            tPanelMaker.sPanelMakerName = currentRow(1)

                            csvData.Add(tPanelMaker)

                        Case "PL"
                            Dim tPanel As New clsDefine.PANEL
                            tPanel.sPanelKata = currentRow(0)
                            tPanel.sPanelMaker = currentRow(1)
                            ' Single.Parse uses the current culture, matching the ToString used by
                            ' pfWriteCsvData. A blank or non-numeric cell throws and fails the
                            ' read.
                            tPanel.fTanraku = Single.Parse(currentRow(2))
                            tPanel.fKaihou = Single.Parse(currentRow(3))
                            tPanel.fTyokuretu = Single.Parse(currentRow(4))
                            tPanel.fKyokusen = Single.Parse(currentRow(5))

                            csvData.Add(tPanel)

                        ' A KO row must have at least 14 fields. Any field past the expected ones,
                        ' such as the empty last field left by the trailing comma that
                        ' pfWriteCsvData writes, is ignored.
                        Case "KO"
                            Dim tKokyaku As New clsDefine.KOKYAKU
                            tKokyaku.sKokyakuNo = currentRow(0)
                            tKokyaku.sKokyakuName = currentRow(1)
                            tKokyaku.sKanaName = currentRow(2)
                            tKokyaku.sSetti = currentRow(3)
                            tKokyaku.sYuubin = currentRow(4)
                            tKokyaku.sJyuusyo = currentRow(5)
                            tKokyaku.sTel1 = currentRow(6)
                            tKokyaku.sTel2 = currentRow(7)
                            tKokyaku.sMail = currentRow(8)
                            tKokyaku.sPanelMaker = currentRow(9)
                            tKokyaku.sPanelKata = currentRow(10)
                            tKokyaku.sPawakonMaker = currentRow(11)
                            tKokyaku.sTourokubi = currentRow(12)
                            tKokyaku.sSettibi = currentRow(13)

                            csvData.Add(tKokyaku)

                        ' An SO row needs at least 4 fields. An sType matching no case reads the
                        ' file but adds nothing.
                        Case "SO"
                            Dim tKeisoku As New clsDefine.KEISOKU_DATA
                            tKeisoku.sCode = currentRow(0)
                            tKeisoku.sKeisokubi = currentRow(1)
                            tKeisoku.sFileName = currentRow(2)
                            tKeisoku.sSyubetu = currentRow(3)

                            csvData.Add(tKeisoku)

                    End Select

                    l += 1

                End While

                MyReader.Close()
            End Using
            pfCsv = True
        Catch ex As IO.FileNotFoundException
            'ファイルが存在しない場合
            csvData.Clear()
            ' A missing file counts as success with an empty list, so a data file that has not
            ' been written yet reads as no records. A missing folder raises a different exception,
            ' which reaches the general handler and returns False.
            pfCsv = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return (pfCsv)

    End Function

    'CSV書込み(共通)
    ''' <summary>
    ''' データの更新を行う(共通用)<br/>
    ''' </summary>
    ''' <param name="sType">書込種類(MK=パネルメーカー,PL=パネル,KO=顧客,SO=計測ファイル)</param>
    ''' <param name="csvFileName">書込ファイル名(フルパス)</param>
    ''' <param name="csvData">書込対象データ</param>
    ''' <param name="nDataCount">読込行数(ヘッダー含む)</param>
    ''' <param name="nDataColum">読込列数</param>
    ''' <remarks>読み込みは行わす書き込みのみ行う</remarks>
    Public Function pfWriteCsvData(ByVal sType As String,                  'I [IN]読込種類
                                   ByVal csvFileName As String,            'I [IN]読込ファイル名(フルパス)
                                   ByRef csvData As ArrayList,              'O [OUT]読込結果
                                   ByRef nDataCount As Integer,            'O [OUT]読込行数(ヘッダー含む)
                                   ByRef nDataColum As Integer             'O [OUT]読込列数
                                   ) As Boolean                            'O [OUT]実行結果 True=成功, False=失敗

        Dim lstWork As New ArrayList        'データ読込用配列
        Dim l As Integer                'データカウント
        Dim r As String = ""            'レコード文字列
        Dim strPath As String           'パス名
        Dim sout As IO.StreamWriter = Nothing

        pfWriteCsvData = False
        Try
            'フォルダの存在をチェックする
            strPath = csvFileName.Substring(0, csvFileName.LastIndexOf("\"))

            ' strPath is everything before the last "\": "C:\data\kokyaku.csv" gives "C:\data",
            ' which is created with its parents if missing. A name with no "\" makes Substring
            ' throw, so the call returns False before any file is opened.
            If Not IO.Directory.Exists(strPath) Then
                'フォルダが存在しない場合はディレクトリ作成
                IO.Directory.CreateDirectory(strPath)
            End If

            'UTF-8(BOMなし)で書き込む
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")

            ' The encoding is replaced by a UTF8Encoding built with False, so no byte order mark
            ' is written. pfReadCsvData reads the file back as UTF-8.
            enc = New System.Text.UTF8Encoding(False)
            ' Append is False, so an existing file is truncated when opened. Rows are written only
            ' after all are built, so an exception while building them leaves the file empty once
            ' the Finally block closes it.
            sout = New System.IO.StreamWriter(csvFileName, False, enc)

            r = ""

            ' An empty list writes nothing and leaves an empty file, which pfReadCsvData reads
            ' back as zero records.
            For l = 0 To csvData.Count - 1 Step 1
                'コンマ","で結合
                Dim strres As String = ""
                '読込行刷き分け
                Select Case sType
                    Case "MK"
                        Dim tPanelMaker As New clsDefine.PANEL_MAKER
                        ' Each item must be of the structure for sType, or CType throws and the
                        ' call returns False. Text fields are quoted with inner quotes doubled, so
                        ' a"b is written as "a""b". Every field, including the last, is followed
                        ' by a comma.
                        tPanelMaker = CType(csvData(l), clsDefine.PANEL_MAKER)
                        strres &= """" & Replace(tPanelMaker.sPanelMaker, """", """""") & ""","
                        strres &= """" & Replace(tPanelMaker.sPanelMakerName, """", """""") & ""","


                    Case "PL"
                        Dim tPanel As New clsDefine.PANEL
                        tPanel = CType(csvData(l), clsDefine.PANEL)
                        strres &= """" & Replace(tPanel.sPanelKata, """", """""") & ""","
                        strres &= """" & Replace(tPanel.sPanelMaker, """", """""") & ""","
                        ' Numbers are written with ToString in the current culture and enclosed in
                        ' quotes, which the parser removes before Single.Parse reads them back.
                        strres &= """" & tPanel.fTanraku.ToString() & ""","
                        strres &= """" & tPanel.fKaihou.ToString() & ""","
                        strres &= """" & tPanel.fTyokuretu.ToString() & ""","
                        strres &= """" & tPanel.fKyokusen.ToString() & ""","


                    Case "KO"
                        Dim tKokyaku As New clsDefine.KOKYAKU
                        tKokyaku = CType(csvData(l), clsDefine.KOKYAKU)
                        strres &= """" & Replace(tKokyaku.sKokyakuNo, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sKokyakuName, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sKanaName, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sSetti, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sYuubin, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sJyuusyo, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sTel1, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sTel2, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sMail, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sPanelMaker, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sPanelKata, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sPawakonMaker, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sTourokubi, """", """""") & ""","
                        strres &= """" & Replace(tKokyaku.sSettibi, """", """""") & ""","


                    Case "SO"
                        Dim tKeisoku As New clsDefine.KEISOKU_DATA
                        tKeisoku = CType(csvData(l), clsDefine.KEISOKU_DATA)
                        strres &= """" & tKeisoku.sCode & ""","
                        strres &= """" & tKeisoku.sKeisokubi & ""","
                        strres &= """" & tKeisoku.sFileName & ""","
                        strres &= """" & tKeisoku.sSyubetu & ""","

                End Select

                ' The whole file is built in memory as one string, each row ending with CR LF. An
                ' sType matching no case adds an empty line for each item.
                r = r & strres & vbCrLf

            Next


            sout.Write(r)
            pfWriteCsvData = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' The writer is closed on both success and failure, which flushes the text built above
            ' to disk.
            If (sout Is Nothing) = False Then
                sout.Close()
            End If

        End Try

    End Function

    '言語設定取得
    Public Function pfLanguageList(ByVal FilePath As String, ByRef List As ArrayList) As Boolean

        Dim sLine As String = ""
        Dim lRetList As New ArrayList

        pfLanguageList = False

        Try
            ' Each line is read as-is, without its line-end characters, including blank lines. An
            ' empty file yields an empty list and True.
            Using sr As New System.IO.StreamReader(FilePath, System.Text.Encoding.GetEncoding("UTF-8"))

                'UTF-8なので、BOMチェックはいらない。VB6と異なるのはここだけ。

                '一行ずつ読み込む
                sLine = sr.ReadLine()

                While (sLine IsNot Nothing)
                    lRetList.Add(sLine)
                    sLine = sr.ReadLine()
                End While
            End Using

            ' List is replaced only after the whole file is read, so on failure the caller's list
            ' is left untouched.
            List = lRetList
            pfLanguageList = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try

    End Function

#End Region

    ''' <summary>
    ''' データ読込(STC Tool用)<br/>
    ''' </summary>
    ''' <param name="csvFileName">読込ファイル名(フルパス)</param>
    ''' <param name="csvData">読込結果</param>
    Public Function pfReadStcData(ByVal csvFileName As String,          'i [IN]読込ファイル名(フルパス)
                                  ByRef csvData As clsSTCDataList       'O [OUT]読込結果
                                  ) As Boolean                          'O [OUT]実行結果 True=成功, False=失敗

        Dim l As Integer                        'データカウント
        Dim pfCsv As Boolean = False            '読込結果

        Try
            ' Like pfReadCsv, this reads with code page 932.
            Using MyReader As New FileIO.TextFieldParser(csvFileName, System.Text.Encoding.GetEncoding(932))
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.Delimiters = New String() {","}
                MyReader.HasFieldsEnclosedInQuotes = True   '文字区切りのカンマを無視
                MyReader.TrimWhiteSpace = False             '空白を削除しない

                l = 0
                While Not MyReader.EndOfData
                    Dim currentRow As String() = MyReader.ReadFields()

                    '読込行刷き分け
                    If l > 2 Then
                        Dim stcData As New clsSTCData(currentRow, 0)
                        If stcData.State = True Then
                            csvData.Add(stcData)
                        End If
                    End If

                    l += 1
                End While

                MyReader.Close()
            End Using
            pfCsv = True
        Catch ex As IO.FileNotFoundException
            'ファイルが存在しない場合
            csvData.Clear()
            ' As in pfReadCsvData, a missing file clears the list and counts as success. Any other
            ' error shows a message and returns False, with rows read so far left in csvData.
            pfCsv = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return (pfCsv)

    End Function

End Class

' Holds shared constants, lookup arrays and structures for the program. These cover folder and
' file names for the CSV, language, log and backup areas; the DBMS codes and SQL Server settings
' that clsDbAccess compares against; column counts per measurement kind; LIKE patterns for
' grouping names; and structures for CSV contents, graph scales and master records. No executable
' code lives here. The Consts and Structures are reached through the class name, but the arrays
' are instance fields and so need a clsDefine object.
Option Explicit On 

Public Class clsDefine

    '* CSVファイル関連
    Structure CsvData                   ' スプレッドシートデータ格納
        Dim sDtType As String           ' ファイル種別
        Dim iDtCnt As Integer           ' データ数
        Dim Header1() As String         ' 項目名(メーカ)
        Dim Header2() As String         ' 項目名(パネル)
        Dim Header3() As String         ' 項目名(お客さま)
        Dim Header4() As String         ' 項目名(測定コード)
        Dim Header5() As String         ' 項目名(測定種別)
        Dim Header6() As String         ' 単位
        Dim tData() As DTValue          ' 測定データ
    End Structure


    ' インストール先フォルダ
    Public Const P_CSV_DIR As String = "LIST\" '「指定初期表示フォルダ\」
    Public Const P_CSV_SAVE_DIR As String = "CSV\" '「指定初期表示フォルダ\LIST\」
    Public Const P_CSV_UNKNOWN_DIR As String = "UNKNOWN"
    Public Const P_LOG_DIR As String = "LOG\" '「指定初期表示フォルダ\」

    Public Const P_CSV_LENGTH As Integer = 12   ' CSVカナ項目（デフォルトは15）(0+2～14+2)

    '* *ﾌｫﾙﾀﾞﾊﾟﾀｰﾝ定数
    Public Const P_CSV_DIRPTN As String = "????????" ' 検出パターン　会員番号8桁　
    Public Const P_CSV_SERCHPTN As String = "????????.CSV" ' 検出パターン　会員番号8桁　＋　cSV

    ' データ　
    Public Const P_CSV_DATA_DIR As String = "DATA\"     ' データディレクトリ
    Public Const P_CSV_MAKER As String = "MAKER.CSV"    ' 測定種別の定義ファイル(VT,VV,AA,P1,P2)
    Public Const P_CSV_PANEL As String = "PANEL.CSV"    ' パネルデータ型番登録ファイル
    Public Const P_CSV_USER As String = "USER.CSV"      ' 会員データの登録
    Public Const P_CSV_DATA As String = "DATA.CSV"      ' テストデータボタン用定義ファイル

    ' 設備測定定義
    Public Const P_LANGUAGE_DIR As String = "LANGUAGE"    ' 言語ディレクトリ
    Public Const P_LANGUAGE_DEF As String = "Language.def"    ' ボタンの表示言語定義ファイル
    Public Const P_STC_DIR As String = "STC" '「指定初期表示フォルダ\LIST\DATA\STC」
    Public Const P_CSV_STC As String = "STC_FILE.CSV"   ' 設備測定オープンファイル


    ' パネルデータフォルダ読み込み関連
    Public P_CsvFileKind() As String = {"MK", "PL", "KO", "SO"}
    '在庫_定数（MK:メーカー、PL：パネル、KO：顧客）
    Public P_CsvKind() As String = {"VA", "VV", "AA", "P1", "P2"}
    '測定データの種類（VA、VV、AA、P1、P2）
    Public Const P_ColumVA As Integer = 14          ' VA種別の項目数
    Public Const P_ColumVV As Integer = 14          ' VV種別の項目数
    Public Const P_ColumAA As Integer = 14          ' AA種別の項目数
    Public Const P_ColumP1 As Integer = 17          ' P1種別の項目数
    Public Const P_ColumP2 As Integer = 17          ' P2種別の項目数
    ''' <summary>
    ''' SQL Server LIKE patterns in which [x-y] matches one leading character in that range and %
    ''' matches the rest. For example, "[ｶ-ｺ]%" selects values starting with ｶ through ｺ. The twelve
    ''' groups end with letters and digits, and range order follows the column's collation.
    ''' </summary>
    Public P_KANA_PARA() As String = _
            {"[ｱ-ｵ]%", "[ｶ-ｺ]%", "[ｻ-ｿ]%", "[ﾀ-ﾄ]%", "[ﾅ-ﾉ]%", _
             "[ﾊ-ﾎ]%", "[ﾏ-ﾓ]%", "[ﾔ-ﾖ]%", "[ﾗ-ﾛ]%", "[ﾜ-ﾝ]%", _
             "[A-Z]%", "[0-9]%"}
    ''' <summary>
    ''' Holds 27 entries: index 0 is "A" through index 25 "Z", with index 26 for any leading digit.
    ''' </summary>
    Public P_ALPHABET_PARA() As String = _
            {"[A]%", "[B]%", "[C]%", "[D]%", "[E]%", "[F]%", "[G]%", _
             "[H]%", "[I]%", "[J]%", "[K]%", "[L]%", "[M]%", "[N]%", _
             "[O]%", "[P]%", "[Q]%", "[R]%", "[S]%", "[T]%", "[U]%", _
             "[V]%", "[W]%", "[X]%", "[Y]%", "[Z]%", "[0-9]%"}


    '■ DBMS判定
    Public Const P_DBMS_TYPE_ACCESS As Integer = 0
    ''' <summary>
    ''' clsDbAccess compares both values as strings, so DBMSType holds "0" or "1".
    ''' </summary>
    Public Const P_DBMS_TYPE_MSSQL As Integer = 1

    '■ DBMSへのコネクションストリング
    Public Const P_DBMS_CONNECTION_STRING As String = _
    "Data Source=.\SQLEXPRESS;AttachDbFilename=C:\TRACE_PC\MSSQL\TRACE_PC.mdf;Initial Catalog=TRACE_PC;Integrated Security=True"

    '■ DB操作
    ' サーバインスタンス名
    Public Const DB_ServerInstanceName As String = ".\SQLEXPRESS"
    ' データベース名
    Public Const DB_DataBaseName As String = "TRACE_PC"
    '初期バックアップファイル名
    Public Const DB_InitBackupFileName As String = "TRACE_PC_INIT.bak"
    '論理ファイル名（MDF・LDF）
    Public Const DB_LogicalFileName_Mdf As String = "TRACE_PC"
    Public Const DB_LogicalFileName_Log As String = "TRACE_PC_log"
    '物理ファイル名（MDF・LDF）
    Public Const DB_PhysicalFileName_Mdf As String = "C:\TRACE_PC\MSSQL\TRACE_PC.mdf"
    Public Const DB_PhysicalFileName_Log As String = "C:\TRACE_PC\MSSQL\TRACE_PC.ldf"
    'データベースバックアップ格納ディレクトリ
    Public Const P_DATA_BACKUP_DIR As String = "BACKUP"
    '初期化データベース格納ディレクトリ
    Public Const P_INIT_DB_DIR As String = "INITDB"

    '* 計測データ配列セット
    Structure DTValue
        ''' <summary>
        ''' One timestamp with its array of Single values; fData is Nothing until dimensioned.
        ''' </summary>
        Dim dtTime As Date          ' 測定日時
        Dim fData() As Single       ' テストデータ
    End Structure
    '+ Date日付構造体の定義
    Structure DTPara
        Dim dtToDay As Date
        Dim iYear As Integer
        Dim iMonth As Integer
        Dim iDaysInMonth As Integer
        Dim dWeekday As DayOfWeek
    End Structure
    '+ データ選択状況
    Structure DTKijun
        ''' <summary>
        ''' An array of DTSokutei, each carrying two independent Double arrays that are sized
        ''' separately.
        ''' </summary>
        Dim STData() As DTSokutei
    End Structure
    Structure DTSokutei
        Dim dCrt() As Double
        Dim dVlt() As Double
    End Structure


    ' グラフ表示用
    Structure GRAXY         ' グラフスケールの上下左右
        ''' <summary>
        ''' Min and max pairs for X, Y and a second Y range, dY2, that is held separately from dY.
        ''' </summary>
        Dim dX_MIN As Double
        Dim dX_MAX As Double
        Dim dY_MIN As Double
        Dim dY_MAX As Double
        Dim dY2_MIN As Double
        Dim dY2_MAX As Double
    End Structure

    ''' <summary>
    ''' Integer settings only; no field here is checked against the bounds of any data array.
    ''' </summary>
    Structure GRAPARA_VA    ' VA電圧電流グラフ　引数（1=VA、2=P1波形、3=P1周波数）
        Dim iST1 As Integer                 ' 開始インデックス１
        Dim iST2 As Integer                 ' 開始インデックス２
        Dim iST3 As Integer                 ' 開始インデックス３
        Dim iST4 As Integer                 ' 開始インデックス４
        Dim iDenryoku As Integer            ' 平均電力
        Dim iDenryu As Integer              ' 平均電流
        Dim iDenatu As Integer              ' 平均電圧
    End Structure

    Structure GRAPARA_P1    ' P1波形、周波数用（直列型、極線型共通）
        Dim iST1 As Integer                 ' 開始インデックス１
        Dim iST2 As Integer                 ' 開始インデックス２
        Dim iST3 As Integer                 ' 開始インデックス３
        Dim iST4 As Integer                 ' 開始インデックス４
        Dim iIV As Integer                  ' ＩＶ
        Dim iPV As Integer                  ' ＰＶ
        Dim iKihon As Integer               ' 基本
        Dim iKiso As Integer                ' 基準特性
    End Structure


    '*  マスター読み込み、書き込み
    Structure KEISOKU                  ' 測定
        Dim sCode As String
        Dim sKanjiName As String
        Dim sKanaName As String
        Dim sKeisokubi As String
        Dim sFileName As String
        Dim sSyubetu As String          ' 測定系統  DC、直列型、極線型、複数一体
        Dim sKatasiki As String         ' 直流型式
        Dim sPanelMaker As String       ' （後からなくす）
    End Structure
    ''' <summary>
    ''' Carries the code, day, file name and system fields of KEISOKU, without its names, model or
    ''' maker.
    ''' </summary>
    Structure KEISOKU_DATA             ' 測定
        Dim sCode As String
        Dim sKeisokubi As String
        Dim sFileName As String
        Dim sSyubetu As String          ' 測定系統  DC、直列型、極線型、複数一体
    End Structure

    Structure PANEL                    ' パネル
        Dim sPanelKata As String
        Dim sPanelMaker As String
        ''' <summary>
        ''' The four panel figures are Single, so they carry about seven significant digits.
        ''' </summary>
        Dim fTanraku As Single
        Dim fKaihou As Single
        Dim fTyokuretu As Single
        Dim fKyokusen As Single
    End Structure
    Structure KOKYAKU                  ' お客さま
        Dim sKokyakuNo As String
        Dim sKokyakuName As String
        Dim sKanaName As String
        Dim sSetti As String
        Dim sYuubin As String
        Dim sJyuusyo As String
        Dim sTel1 As String
        Dim sTel2 As String
        Dim sMail As String
        Dim sPanelMaker As String
        Dim sPanelKata As String
        Dim sPawakonMaker As String
        Dim sTourokubi As String
        Dim sSettibi As String
    End Structure
    Structure PANEL_MAKER              ' パネルメーカー
        Dim sPanelMakerName As String
        Dim sPanelMaker As String
    End Structure

    ''' <summary>
    ''' Shares the day, file, system, model and maker fields with KEISOKU, but keys the record by
    ''' customer code and name.
    ''' </summary>
    Structure SENTAKU
        Dim sKokyakuCode As String
        Dim sKokyakuName As String
        Dim sKeisokubi As String
        Dim sFileName As String
        Dim sSyubetu As String
        Dim sKatasiki As String
        Dim sPanelMaker As String
    End Structure

End Class

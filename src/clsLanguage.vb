' Detects the Windows display language through WMI, makes sure a Language.def file exists in the
' LANGUAGE folder by copying the matching per-language file, and loads it into shared fields that
' hold the active language and the translated CSV-type and weekday names. SetLanguageInfo must run
' before the date helpers, which branch on LanguageType; until then it is 0 and they use the
' Japanese formats. DirDateToDispString and DispDateToDirString convert between the compact
' yyyyMMdd form and the language's display form, while DateToDispString and DateToDataString
' format Date values. All state is shared, so one load serves the whole application.
Imports System.IO
Imports System.Globalization
Imports System.Management

Public Class clsLanguage
    ''' <summary>
    ''' 言語ファイル名称リスト
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared LanguageFileList() As String = {"Language.ja", "Language.en-us"}

    ''' <summary>
    ''' 言語種類
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum LanguageKind
        Japanese = 0
        English_US
    End Enum

    ''' <summary>
    ''' OS言語
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared LanguageType_OS As Integer    '0:日本語　1:その他

    ''' <summary>
    ''' 言語種類
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared LanguageType As Integer
    ''' <summary>
    ''' Holds the WMI OSLanguage locale ID, converted implicitly from its string form, for example
    ''' 1041 for Japanese or 1033 for US English.
    ''' </summary>
    Public Shared LanguageID As Integer

    ''' <summary>
    ''' 言語情報リスト
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared LanguageItemList As New ArrayList

    ''' <summary>
    ''' CSV種類
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared P_CsvKindName(4) As String

    ''' <summary>
    ''' 曜日名称
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared P_WeekKindName(6) As String

    ''' <summary>
    ''' 言語情報設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SetLanguageInfo() As Boolean
        Dim ClassQuery As New ManagementClass("Win32_OperatingSystem")
        ' Created up front so the Finally block's Dispose has an object even if no instance is
        ' enumerated; after the loop it refers to the last instance.
        Dim objItem As New ManagementObject
        ' Runs before the Try, so a WMI failure here reaches the caller rather than being shown
        ' and turned into False.
        Dim objDisItem As ManagementObjectCollection = ClassQuery.GetInstances()

        ' Only a missing Language.def or a caught exception changes the result to False.
        SetLanguageInfo = True

        Try
            ' If several instances are returned, the last one's language wins.
            For Each objItem In objDisItem
                LanguageID = objItem("OSLanguage").ToString
            Next

            ' Only 1041 selects Japanese; every other ID, including unknown ones, falls back to
            ' English_US.
            Select Case LanguageID
                Case 1041
                    LanguageType_OS = LanguageKind.Japanese
                Case 1033
                    LanguageType_OS = LanguageKind.English_US
                Case Else
                    LanguageType_OS = LanguageKind.English_US
            End Select

            Dim fio As New clsFileIO()
            ' The folder is a sibling of the startup folder: a startup folder App\bin gives
            ' App\bin\..\LANGUAGE, that is App\LANGUAGE.
            Dim langPath As String = Application.StartupPath + "\..\LANGUAGE"
            Dim defLangFile As String = IO.Path.Combine(langPath, "Language.def")
            Dim osLangFile As String = IO.Path.Combine(langPath, LanguageFileList(LanguageType_OS))

            'Languageフォルダ確認
            If fio.pfCheckDir(langPath) Then
                '言語定義確認
                If fio.pfCheckFile(defLangFile) = False Then
                    'OS語設定ファイルあり?
                    If fio.pfCheckFile(osLangFile) Then
                        'OS語設定ファイルをコピー
                        fio.pfCopyFile(osLangFile, defLangFile, True)
                    End If
                End If
            End If

            '言語定義確認
            If fio.pfCheckFile(defLangFile) Then
                '言語定義ファイル読込み
                fio.pfLanguageList(defLangFile, LanguageItemList)

                ' Entry 0 holds the language code; "ja" selects Japanese and any other code
                ' English_US.
                Dim langType As String = LanguageItemList(0)

                Select Case langType
                    Case "ja"
                        LanguageType = LanguageKind.Japanese
                    Case "en-us"
                        LanguageType = LanguageKind.English_US
                    Case Else
                        LanguageType = LanguageKind.English_US
                End Select

                'CSV種類
                P_CsvKindName(0) = LanguageItemList(463)
                ' Entries 463 to 474 are read by fixed position, so the file needs at least 475
                ' entries; a shorter file throws, which the Catch turns into a message and False
                ' after LanguageType has already been set.
                P_CsvKindName(1) = LanguageItemList(464)
                P_CsvKindName(2) = LanguageItemList(465)
                P_CsvKindName(3) = LanguageItemList(466)
                P_CsvKindName(4) = LanguageItemList(467)

                '曜日名称
                P_WeekKindName(0) = LanguageItemList(468)
                P_WeekKindName(1) = LanguageItemList(469)
                P_WeekKindName(2) = LanguageItemList(470)
                P_WeekKindName(3) = LanguageItemList(471)
                P_WeekKindName(4) = LanguageItemList(472)
                P_WeekKindName(5) = LanguageItemList(473)
                P_WeekKindName(6) = LanguageItemList(474)

            Else
                '読込み失敗
                Return False
            End If

        Catch ex As Exception
            ' Fields assigned before the failure keep their new values.
            MessageBox.Show(ex.Message)
            Return False
        Finally
            objItem.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' 表示用日付文字列変換
    ''' </summary>
    ''' <param name="DirDate">日付文字列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DirDateToDispString(ByVal DirDate As String) As String
        Dim InputDate As String = DirDate
        Dim rtnDateString As String = DirDate
        Dim LocalDate As Date

        ' Inputs of 8 or more characters are split as yyyyMMdd, so "20010203" becomes "2001/02/03"
        ' and characters past the eighth are dropped; shorter input is parsed as given.
        If InputDate.Length > 7 Then
            InputDate = InputDate.Substring(0, 4) + "/" + InputDate.Substring(4, 2) + "/" + InputDate.Substring(6, 2)
        End If

        ' Parsed in the current culture; unparseable input is returned unchanged.
        If Date.TryParse(InputDate, LocalDate) Then
            '表示用フォーマット
            Select Case clsLanguage.LanguageType
                Case clsLanguage.LanguageKind.Japanese
                    rtnDateString = LocalDate.ToString("yyyy/MM/dd")
                Case clsLanguage.LanguageKind.English_US
                    Dim ci As CultureInfo = CultureInfo.CreateSpecificCulture("en-us")
                    ' 3 February 2001 becomes "02-03-2001".
                    rtnDateString = LocalDate.ToString("MM-dd-yyyy", ci)
                Case Else
                    Dim ci As CultureInfo = CultureInfo.CreateSpecificCulture("en-us")
                    rtnDateString = LocalDate.ToString("MM-dd-yyyy", ci)
            End Select
        End If

        Return rtnDateString
    End Function

    ''' <summary>
    ''' フォルダ名日付変換
    ''' </summary>
    ''' <param name="DispDate">表示日付文字列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DispDateToDirString(ByVal DispDate As String) As String
        Dim InputDate As String = DispDate
        Dim LocalDate As Date

        ' Japanese dates are parsed in the current culture and the others in en-us, the cultures
        ' DirDateToDispString writes them in; unparseable text is returned as given. For example,
        ' 2001/02/03 becomes 20010203.
        If Date.TryParse(InputDate, If(LanguageType = LanguageKind.Japanese, CultureInfo.CurrentCulture, CultureInfo.CreateSpecificCulture("en-us")), DateTimeStyles.None, LocalDate) Then
            'ディレクトリ日付文字列変換
            InputDate = LocalDate.ToString("yyyyMMdd")
        End If

        ' The result carries no separators, the same layout DirDateToDispString splits at
        ' positions 4 and 6.
        Return InputDate
    End Function

    ''' <summary>
    ''' 言語別の表示用日付文字列に変換
    ''' </summary>
    ''' <param name="LocalDate">日付時刻</param>
    ''' <returns>日付文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function DateToDispString(ByVal LocalDate As Date) As String
        Dim rtnDate As String = ""

        Select Case clsLanguage.LanguageType
            Case clsLanguage.LanguageKind.Japanese
                ' Unlike DateToDataString, the Japanese form uses year, month and day characters,
                ' for example 2001年02月03日; the English form is identical.
                rtnDate = LocalDate.ToString("yyyy年MM月dd日")
            Case clsLanguage.LanguageKind.English_US
                Dim ci As CultureInfo = CultureInfo.CreateSpecificCulture("en-us")
                rtnDate = LocalDate.ToString("MM-dd-yyyy", ci)
            Case Else
                Dim ci As CultureInfo = CultureInfo.CreateSpecificCulture("en-us")
                rtnDate = LocalDate.ToString("MM-dd-yyyy", ci)
        End Select

        Return rtnDate
    End Function

    ''' <summary>
    ''' 言語別の日付文字列に変換
    ''' </summary>
    ''' <param name="LocalDate">日付時刻</param>
    ''' <returns>日付文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function DateToDataString(ByVal LocalDate As Date) As String
        Dim rtnDate As String = ""

        Select Case clsLanguage.LanguageType
            Case clsLanguage.LanguageKind.Japanese
                ' The Japanese form matches DirDateToDispString's output, for example 2001/02/03.
                rtnDate = LocalDate.ToString("yyyy/MM/dd")
            Case clsLanguage.LanguageKind.English_US
                Dim ci As CultureInfo = CultureInfo.CreateSpecificCulture("en-us")
                rtnDate = LocalDate.ToString("MM-dd-yyyy", ci)
            Case Else
                Dim ci As CultureInfo = CultureInfo.CreateSpecificCulture("en-us")
                rtnDate = LocalDate.ToString("MM-dd-yyyy", ci)
        End Select

        Return rtnDate
    End Function

End Class

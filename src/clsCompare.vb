'''************************************************************************************************
'''<summary>@(h)
'''	計測データのソート
''' </summary>
'''
'''<remarks>
''' </remarks>
'''
'''************************************************************************************************
'''

#Region "計測データのソート"

''' <summary>
''' Provides IComparer sort orders for measurement records, for sorting routines that take a
''' non-generic comparer, such as ArrayList.Sort. Each class casts both arguments to a clsDefine
''' record type and compares a primary key. It moves on to the next tie-break key only when every
''' earlier key is equal. Numeric keys are compared by subtracting them and string keys by CompareTo
''' or StrComp. The descending class reuses the ascending logic by swapping its arguments.
''' </summary>
Public Class clsCompare_KEISOKU_DATA_Keisokubi_ASC
    Implements IComparer

#Region "計測データのコード　昇順"
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        ' The first argument is x1. A positive result places it
        ' after the second.
        Dim x1 As clsDefine.KEISOKU_DATA = x
        Dim x2 As clsDefine.KEISOKU_DATA = y

        '計測日
        If x1.sKeisokubi - x2.sKeisokubi > 0 Then Return 1
        ' When the measurement days are equal, their difference is 0, so neither check fires and
        ' the first four characters of the file names decide. For example, prefixes 1200 and 1100
        ' give 100, which places x later.
        If x1.sKeisokubi - x2.sKeisokubi < 0 Then Return -1

        '年月日
        Return x1.sFileName.Substring(0, 4) - x2.sFileName.Substring(0, 4)

        'x=0,０を返さなければ機能しない
        'またﾃﾞｨﾌｫﾙﾄは０
    End Function
End Class

#End Region

Public Class clsCompare_KEISOKU_DATA_Keisokubi_DESC
    Implements IComparer

#Region "計測データのコード　降順"
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Swapping the arguments reverses every decision. For days 3 (x) and 5 (y), x1 holds 5 and
        ' the result is 1, so x goes after y and the order is descending.
        Dim x1 As clsDefine.KEISOKU_DATA = y
        Dim x2 As clsDefine.KEISOKU_DATA = x

        '計測日
        If x1.sKeisokubi - x2.sKeisokubi > 0 Then Return 1
        If x1.sKeisokubi - x2.sKeisokubi < 0 Then Return -1

        '年月日
        Return x1.sFileName.Substring(0, 4) - x2.sFileName.Substring(0, 4)

        'x=0,０を返さなければ機能しない
        'またﾃﾞｨﾌｫﾙﾄは０
    End Function
End Class

#End Region

Public Class clsCompare_KEISOKU_KanaName_ASC
    Implements IComparer

#Region "フリガナ名　昇順"
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        Dim x1 As clsDefine.KEISOKU = x
        Dim x2 As clsDefine.KEISOKU = y

        'フリガナ
        If x1.sKanaName.CompareTo(x2.sKanaName) > 0 Then Return 1
        ' The code difference breaks the tie only when the kana names compare equal, so records
        ' with the same reading are ordered by code.
        If x1.sKanaName.CompareTo(x2.sKanaName) < 0 Then Return -1

        'コード
        Return x1.sCode - x2.sCode

        'x=0,０を返さなければ機能しない
        'またﾃﾞｨﾌｫﾙﾄは０
    End Function
End Class

#End Region

Public Class clsCompare_KEISOKU_Name_ASC
    Implements IComparer

#Region "名称　昇順"
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        Dim x1 As clsDefine.KEISOKU = x
        Dim x2 As clsDefine.KEISOKU = y

        '名称
        If x1.sKanjiName.CompareTo(x2.sKanjiName) > 0 Then Return 1
        ' As in the kana-name order, this ranks by kanji name first and uses the code difference
        ' only for equal names.
        If x1.sKanjiName.CompareTo(x2.sKanjiName) < 0 Then Return -1

        'コード
        Return x1.sCode - x2.sCode

        'x=0,０を返さなければ機能しない
        'またﾃﾞｨﾌｫﾙﾄは０
    End Function

End Class

#End Region


Public Class clsCompare_KEISOKU_Keisokubi_ASC
    Implements IComparer

#Region "計測日　昇順"
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        Dim x1 As clsDefine.KEISOKU = x
        Dim x2 As clsDefine.KEISOKU = y

        '計測日
        If x1.sKeisokubi - x2.sKeisokubi > 0 Then Return 1
        ' Ties on the day go to StrComp on the whole file name, which returns -1, 0 or 1.
        If x1.sKeisokubi - x2.sKeisokubi < 0 Then Return -1

        '年月日
        Return StrComp(x1.sFileName, x2.sFileName)

        'x=0,０を返さなければ機能しない
        'またﾃﾞｨﾌｫﾙﾄは０
    End Function
End Class

#End Region

#Region "フリガナ名、計測日　昇順"

Public Class clsCompare_KEISOKU_KanaName_keisokubi_ASC
    Implements IComparer

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        Dim x1 As clsDefine.KEISOKU = x
        Dim x2 As clsDefine.KEISOKU = y

        'フリガナ
        If x1.sKanaName.CompareTo(x2.sKanaName) > 0 Then Return 1
        If x1.sKanaName.CompareTo(x2.sKanaName) < 0 Then Return -1

        'コード
        If x1.sCode - x2.sCode <> 0 Then Return x1.sCode - x2.sCode

        '計測日
        If x1.sKeisokubi - x2.sKeisokubi > 0 Then Return 1
        ' Day and file name only separate records that share both the kana name and the code. Any
        ' nonzero code difference is returned before this point.
        If x1.sKeisokubi - x2.sKeisokubi < 0 Then Return -1

        '年月日
        Return StrComp(x1.sFileName, x2.sFileName)

        'x=0,０を返さなければ機能しない
        'またﾃﾞｨﾌｫﾙﾄは０

    End Function
End Class

#End Region

#End Region

''' <summary>
''' Orders KEISOKU records for IComparer-based sorts, moving to the numeric code, then the numeric
''' date, then the file name whenever the earlier keys tie.
''' </summary>
Public Class clsCompare_KEISOKU_Name_keisokubi_ASC
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Ascending by name, code, date, then file name.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim x1 As clsDefine.KEISOKU
        Dim x2 As clsDefine.KEISOKU

        x1 = CType(x, clsDefine.KEISOKU)
        x2 = CType(y, clsDefine.KEISOKU)

        If x1.sKanjiName.CompareTo(x2.sKanjiName) > 0 Then
            Return 1
        End If

        If x1.sKanjiName.CompareTo(x2.sKanjiName) < 0 Then
            Return -1
        End If

        ' Codes are parsed as numbers, so "9" sorts before "10", and the difference itself is
        ' returned: codes 12 and 10 give 2.
        If CDbl(x1.sCode) - CDbl(x2.sCode) <> 0 Then
            Return CInt(CDbl(x1.sCode) - CDbl(x2.sCode))
        End If

        If CDbl(x1.sKeisokubi) - CDbl(x2.sKeisokubi) > 0 Then
            Return 1
        End If

        If CDbl(x1.sKeisokubi) - CDbl(x2.sKeisokubi) < 0 Then
            Return -1
        End If

        ' Binary comparison orders by character code and gives 0 only for identical file names.
        Return StrComp(x1.sFileName, x2.sFileName, CompareMethod.Binary)
    End Function
End Class

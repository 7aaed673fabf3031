Public Class clsCompare_KEISOKU_Name_keisokubi_ASC
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Ascending by name, code, date, then file name; the first argument is named right.
    ''' </summary>
    Public Function Compare(ByVal right As Object, ByVal left As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim a_rightKEISOKU As clsDefine.KEISOKU
        Dim a_leftKEISOKU As clsDefine.KEISOKU

        a_rightKEISOKU = CType(right, clsDefine.KEISOKU)
        a_leftKEISOKU = CType(left, clsDefine.KEISOKU)

        If a_rightKEISOKU.sKanjiName.CompareTo(a_leftKEISOKU.sKanjiName) > 0 Then
            Return 1
        End If

        If a_rightKEISOKU.sKanjiName.CompareTo(a_leftKEISOKU.sKanjiName) < 0 Then
            Return -1
        End If

        ' Codes compare numerically, so "10" follows "9"; non-numeric text makes CDbl throw.
        If CDbl(a_rightKEISOKU.sCode) - CDbl(a_leftKEISOKU.sCode) <> 0 Then
            Return CInt(CDbl(a_rightKEISOKU.sCode) - CDbl(a_leftKEISOKU.sCode))
        End If

        If CDbl(a_rightKEISOKU.sKeisokubi) - CDbl(a_leftKEISOKU.sKeisokubi) > 0 Then
            Return 1
        End If

        If CDbl(a_rightKEISOKU.sKeisokubi) - CDbl(a_leftKEISOKU.sKeisokubi) < 0 Then
            Return -1
        End If

        ' Final tie-break by ordinal character codes, ignoring culture.
        Return StrComp(a_rightKEISOKU.sFileName, a_leftKEISOKU.sFileName, CompareMethod.Binary)
    End Function
End Class

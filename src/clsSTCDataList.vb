''' <summary>
'''  クラス
''' </summary>
Public Class clsSTCDataList
    Inherits List(Of clsSTCData)

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

    End Sub

End Class

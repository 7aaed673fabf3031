''' <summary>
''' 顧客情報クラス
''' </summary>
''' <remarks></remarks>
Public Class clsKokyakuInfo
    Private mKokyakuNo As String
    Private mKokyakuName As String

    '初期処理
    Public Sub New()
        ' Both fields start as empty strings rather than Nothing, so a default instance can be
        ' compared or concatenated without a null check.
        mKokyakuNo = String.Empty
        mKokyakuName = String.Empty
    End Sub

    ''' <summary>
    ''' Values are stored exactly as passed, with no trimming or validation; passing Nothing leaves
    ''' the field Nothing, unlike the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal No As String, ByVal Name As String)
        mKokyakuNo = No
        mKokyakuName = Name
    End Sub

    ''' <summary>顧客No</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KokyakuNo() As String
        Set(ByVal Value As String)
            mKokyakuNo = Value
        End Set
        Get
            Return mKokyakuNo
        End Get
    End Property

    ''' <summary>顧客名称</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KokyakuName() As String
        Set(ByVal Value As String)
            mKokyakuName = Value
        End Set
        Get
            Return mKokyakuName
        End Get
    End Property

End Class

''' <summary>
''' 顧客情報リスト
''' </summary>
''' <remarks></remarks>
Public Class clsKokyakuList
    Inherits Generic.List(Of clsKokyakuInfo)

    '初期処理
    Public Sub New()
        ' Adds no members beyond the base generic list of customer records.
        MyBase.New()
    End Sub
End Class

''' <summary>
''' パネルメーカークラス
''' </summary>
''' <remarks></remarks>
Public Class clsPanelMakerInfo
    Private mPanelMakerCD As String
    Private mPanelMakerName As String

    '初期処理
    Public Sub New()
        ' Both fields start as empty strings rather than Nothing, so a default instance can be
        ' compared or displayed without a null check.
        mPanelMakerCD = String.Empty
        mPanelMakerName = String.Empty
    End Sub

    ''' <summary>
    ''' Values are stored exactly as passed, with no trimming or validation; passing Nothing leaves
    ''' the field Nothing, unlike the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal CD As String, ByVal Name As String)
        mPanelMakerCD = CD
        mPanelMakerName = Name
    End Sub

    ''' <summary>パネルメーカーCD</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PanelMakerCD() As String
        Set(ByVal Value As String)
            mPanelMakerCD = Value
        End Set
        Get
            Return mPanelMakerCD
        End Get
    End Property

    ''' <summary>パネルメーカー名</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PanelMakerName() As String
        Set(ByVal Value As String)
            mPanelMakerName = Value
        End Set
        Get
            Return mPanelMakerName
        End Get
    End Property

End Class

''' <summary>
''' パネルメーカーリスト
''' </summary>
''' <remarks></remarks>
Public Class clsPanelMakerList
    Inherits Generic.List(Of clsPanelMakerInfo)

    '初期処理
    Public Sub New()
        ' Adds no members beyond the base generic list of panel maker records.
        MyBase.New()
    End Sub
End Class

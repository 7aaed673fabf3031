''' <summary>
''' ストリングデータクラス
''' </summary>
Public Class clsSTCData

#Region "変数"

    ''' <summary>StcItemsレコードフラグ</summary>
    Private mState As Boolean

    ''' <summary>通しNo.</summary>
    Private mNo As Integer

    ''' <summary>α</summary>
    Private mAlpha As Double
    ''' <summary>β</summary>
    Private mBeta As Double
    ''' <summary>△θ</summary>
    Private mTyokuretu As Double
    ''' <summary>△Ir</summary>
    Private mKyokusen As Double

    ''' <summary>Isc</summary>
    Private mIsc As Double
    ''' <summary>Voc</summary>
    Private mVoc As Double

    ''' <summary>
    ''' Series count: Kaihou multiplies mBeta by it. It is 1 in the parameterless constructor and 0
    ''' in the record constructor until a record is parsed.
    ''' </summary>
    Private mTyokuretuNum As Integer
    ''' <summary>
    ''' Parallel count: Tanraku multiplies mAlpha by it, so while it is 0 Tanraku is 0.
    ''' </summary>
    Private mHeiretuNum As Integer

    ''' <summary>
    ''' The only field taken from the record without a type check (index 9). No property shown here
    ''' returns it.
    ''' </summary>
    Private mModule As String
    ''' <summary>Impp</summary>
    Private mIpm As Double
    ''' <summary>Vmpp</summary>
    Private mVpm As Double

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' The parameterless constructor gives a valid object with preset coefficients, so Tanraku
        ' = 0.004 * 1 = 0.004 and Kaihou = -0.1 * 1 = -0.1.
        Me.mState = True
        Me.mNo = 0
        Me.mAlpha = 0.004
        Me.mBeta = -0.1
        Me.mTyokuretu = 0.5
        Me.mKyokusen = 0.00125
        Me.mTyokuretuNum = 1
        Me.mHeiretuNum = 1
        Me.mIsc = 0
        Me.mVoc = 0
        Me.mModule = String.Empty
        Me.mIpm = 0
        Me.mVpm = 0

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="fields">DBレコードデータ配列</param>
    ''' <param name="stIndex">DB読込開始インデックス</param>
    Public Sub New(ByVal fields As String(), Optional ByVal stIndex As Integer = 0)

        ' The record constructor starts invalid with everything zeroed, so any early Return leaves
        ' State False and both products at 0.
        Me.mState = False
        Me.mNo = 0
        Me.mAlpha = 0
        Me.mBeta = 0
        Me.mTyokuretu = 0
        Me.mKyokusen = 0
        Me.mTyokuretuNum = 0
        Me.mHeiretuNum = 0
        Me.mIsc = 0
        Me.mVoc = 0
        Me.mModule = String.Empty
        Me.mIpm = 0
        Me.mVpm = 0

        ' A Nothing array returns the invalid, zeroed object.
        If IsNothing(fields) Then Return

        ' フィールド数の確認
        ' ｽﾀｰﾄｲﾝﾃﾞｯｸｽ考慮後
        Dim x = fields.Length - stIndex

        ' レコードフィールド数に満たない場合
        If x < STC_FIELDS_CNT Then Return

        ' フィールドデータ型確認
        For i As Integer = 0 To x - 1

            ' The loop covers every field after stIndex, but only offsets 0 to 11 match a Case, so
            ' extra trailing fields are ignored. With 14 fields and stIndex 2, x = 12 and
            ' fields(2) through fields(13) are checked.
            Select Case i

                Case 0, 5, 6
                    ' 数
                    Dim n As Integer
                    ' Offsets 0, 5 and 6 (No., series count, parallel count) must parse as
                    ' Integer, or the record is rejected.
                    If Not Integer.TryParse(fields(i + stIndex), n) Then Return

                ' Offset 9 is absent because the module text needs no check.
                Case 1, 2, 3, 4, 7, 8, 10, 11
                    ' 実数
                    Dim d As Double
                    If Not Double.TryParse(fields(i + stIndex), d) Then Return

            End Select

        Next

        ' プロパティにセット
        Me.mNo = Integer.Parse(fields(0 + stIndex))

        ' Each string here already passed the matching TryParse with the same default format
        ' rules, so the fields are assigned only after the whole record has been validated.
        Me.mAlpha = Double.Parse(fields(1 + stIndex))
        Me.mBeta = Double.Parse(fields(2 + stIndex))
        Me.mTyokuretu = Double.Parse(fields(3 + stIndex))

        Me.mKyokusen = Double.Parse(fields(4 + stIndex))

        Me.mTyokuretuNum = Integer.Parse(fields(5 + stIndex))
        Me.mHeiretuNum = Integer.Parse(fields(6 + stIndex))

        Me.mIsc = Double.Parse(fields(7 + stIndex))
        Me.mVoc = Double.Parse(fields(8 + stIndex))

        Me.mModule = fields(9 + stIndex)
        Me.mIpm = Double.Parse(fields(10 + stIndex))
        Me.mVpm = Double.Parse(fields(11 + stIndex))

        ' State becomes True only after all twelve values are stored.
        Me.mState = True

    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 状態
    ''' </summary>
    Public ReadOnly Property State As Boolean
        Get
            Return Me.mState
        End Get
    End Property

    ''' <summary>
    ''' STC_No.
    ''' </summary>
    Public ReadOnly Property StcNo As Integer
        Get
            Return Me.mNo
        End Get
    End Property

    ''' <summary>
    ''' 短落
    ''' </summary>
    ''' <returns>α*並列数</returns>
    Public ReadOnly Property Tanraku As Double
        Get
            ' For example, α 0.004 with 3 parallel gives 0.012.
            Return Me.mAlpha * Me.mHeiretuNum
        End Get
    End Property

    ''' <summary>
    ''' 開放
    ''' </summary>
    ''' <returns>β*直列数</returns>
    Public ReadOnly Property Kaihou As Double
        Get
            ' For example, β -0.1 with 20 in series gives -2.0.
            Return Me.mBeta * Me.mTyokuretuNum
        End Get
    End Property

    ''' <summary>
    ''' 直列
    ''' </summary>
    ''' <returns>△θ</returns>
    Public ReadOnly Property Tyokuretu As Double
        Get
            Return Me.mTyokuretu
        End Get
    End Property

    ''' <summary>
    ''' 曲線
    ''' </summary>
    ''' <returns>△Ir</returns>
    Public ReadOnly Property Kyokusen As Double
        Get
            Return Me.mKyokusen
        End Get
    End Property

    ''' <summary>STCフィールド数</summary>
    Private Const STC_FIELDS_CNT As Integer = 12

#End Region


End Class

' Holds the form's helper objects, a screen hard-copy object and starting values, and builds the
' form so that it opens centred on the screen.
Partial Public Class frmGraph
    Inherits System.Windows.Forms.Form

    Dim objHardCopy As NonHCopyNet.HardCopyClass = New NonHCopyNet.HardCopyClass ' 画面ハードコピー

    Dim clsDef As New clsDefine          '定数定義クラス
    Dim clsFIO As New clsFileIO
    Dim clsDlg As New clsDialog
    Dim clsGra As New clsGraph

    Dim GraphControlTop As Integer = 460
    Dim GraphControlLeft As Integer = 390

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' StartPosition is set after InitializeComponent, so it overrides any position that the
    ''' designer code assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期表示位置を中央にする
        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub

#End Region


    Dim pMAXDAY As Integer = 0
    Dim pCURDAY As Integer = 0

End Class

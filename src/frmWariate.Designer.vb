<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWariate
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWariate))
        Me.btnKokyaku = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtKNo = New System.Windows.Forms.TextBox
        Me.btnAllKaijyo = New System.Windows.Forms.Button
        Me.btnAllSelect = New System.Windows.Forms.Button
        Me.btnDisp = New System.Windows.Forms.Button
        Me.GridIchiran = New System.Windows.Forms.DataGridView
        Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnAction = New System.Windows.Forms.Button
        Me.rdoWariate = New System.Windows.Forms.RadioButton
        Me.rdoKaijyo = New System.Windows.Forms.RadioButton
        Me.lblMsg = New System.Windows.Forms.Label
        CType(Me.GridIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnKokyaku
        '
        Me.btnKokyaku.Location = New System.Drawing.Point(250, 98)
        Me.btnKokyaku.Name = "btnKokyaku"
        Me.btnKokyaku.Size = New System.Drawing.Size(43, 23)
        Me.btnKokyaku.TabIndex = 3
        Me.btnKokyaku.Text = "参照"
        Me.btnKokyaku.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "登録済顧客リスト"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(25, 161)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(268, 19)
        Me.txtName.TabIndex = 5
        '
        'txtKNo
        '
        Me.txtKNo.Location = New System.Drawing.Point(25, 136)
        Me.txtKNo.Name = "txtKNo"
        Me.txtKNo.Size = New System.Drawing.Size(50, 19)
        Me.txtKNo.TabIndex = 4
        '
        'btnAllKaijyo
        '
        Me.btnAllKaijyo.Location = New System.Drawing.Point(675, 368)
        Me.btnAllKaijyo.Name = "btnAllKaijyo"
        Me.btnAllKaijyo.Size = New System.Drawing.Size(100, 25)
        Me.btnAllKaijyo.TabIndex = 9
        Me.btnAllKaijyo.Text = "選択解除"
        Me.btnAllKaijyo.UseVisualStyleBackColor = True
        '
        'btnAllSelect
        '
        Me.btnAllSelect.Location = New System.Drawing.Point(562, 368)
        Me.btnAllSelect.Name = "btnAllSelect"
        Me.btnAllSelect.Size = New System.Drawing.Size(100, 25)
        Me.btnAllSelect.TabIndex = 8
        Me.btnAllSelect.Text = "全て選択"
        Me.btnAllSelect.UseVisualStyleBackColor = True
        '
        'btnDisp
        '
        Me.btnDisp.Location = New System.Drawing.Point(675, 20)
        Me.btnDisp.Name = "btnDisp"
        Me.btnDisp.Size = New System.Drawing.Size(100, 25)
        Me.btnDisp.TabIndex = 6
        Me.btnDisp.Text = "一覧表示"
        Me.btnDisp.UseVisualStyleBackColor = True
        '
        'GridIchiran
        '
        Me.GridIchiran.AllowUserToDeleteRows = False
        Me.GridIchiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col1, Me.Col2, Me.Col3, Me.Col4, Me.Column1, Me.Column2, Me.Col51, Me.Column3})
        Me.GridIchiran.Location = New System.Drawing.Point(350, 50)
        Me.GridIchiran.Name = "GridIchiran"
        Me.GridIchiran.RowTemplate.Height = 21
        Me.GridIchiran.Size = New System.Drawing.Size(425, 312)
        Me.GridIchiran.TabIndex = 7
        '
        'Col1
        '
        Me.Col1.HeaderText = "No"
        Me.Col1.Name = "Col1"
        Me.Col1.Width = 30
        '
        'Col2
        '
        Me.Col2.HeaderText = "選択"
        Me.Col2.Name = "Col2"
        Me.Col2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col2.Width = 50
        '
        'Col3
        '
        Me.Col3.HeaderText = "フォルダ名"
        Me.Col3.Name = "Col3"
        Me.Col3.Width = 70
        '
        'Col4
        '
        Me.Col4.HeaderText = "ファイル名"
        Me.Col4.Name = "Col4"
        Me.Col4.Width = 70
        '
        'Column1
        '
        Me.Column1.HeaderText = "測定日"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 90
        '
        'Column2
        '
        Me.Column2.HeaderText = "時刻"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 50
        '
        'Col51
        '
        Me.Col51.HeaderText = "種別"
        Me.Col51.Name = "Col51"
        Me.Col51.Width = 170
        '
        'Column3
        '
        Me.Column3.HeaderText = "通番"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(347, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "測定データ一覧"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(675, 403)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 25)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnAction
        '
        Me.btnAction.Location = New System.Drawing.Point(350, 388)
        Me.btnAction.Name = "btnAction"
        Me.btnAction.Size = New System.Drawing.Size(120, 40)
        Me.btnAction.TabIndex = 10
        Me.btnAction.Text = "顧客割当"
        Me.btnAction.UseVisualStyleBackColor = True
        '
        'rdoWariate
        '
        Me.rdoWariate.AutoSize = True
        Me.rdoWariate.Location = New System.Drawing.Point(25, 27)
        Me.rdoWariate.Name = "rdoWariate"
        Me.rdoWariate.Size = New System.Drawing.Size(71, 16)
        Me.rdoWariate.TabIndex = 1
        Me.rdoWariate.TabStop = True
        Me.rdoWariate.Text = "顧客割当"
        Me.rdoWariate.UseVisualStyleBackColor = True
        '
        'rdoKaijyo
        '
        Me.rdoKaijyo.AutoSize = True
        Me.rdoKaijyo.Location = New System.Drawing.Point(25, 60)
        Me.rdoKaijyo.Name = "rdoKaijyo"
        Me.rdoKaijyo.Size = New System.Drawing.Size(71, 16)
        Me.rdoKaijyo.TabIndex = 2
        Me.rdoKaijyo.TabStop = True
        Me.rdoKaijyo.Text = "割当解除"
        Me.rdoKaijyo.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsg.Location = New System.Drawing.Point(0, 445)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(799, 17)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmWariate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 463)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.rdoKaijyo)
        Me.Controls.Add(Me.rdoWariate)
        Me.Controls.Add(Me.btnAllKaijyo)
        Me.Controls.Add(Me.btnAllSelect)
        Me.Controls.Add(Me.btnDisp)
        Me.Controls.Add(Me.GridIchiran)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnAction)
        Me.Controls.Add(Me.btnKokyaku)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtKNo)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWariate"
        Me.Text = "顧客情報の割当"
        CType(Me.GridIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnKokyaku As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtKNo As System.Windows.Forms.TextBox
    Friend WithEvents btnAllKaijyo As System.Windows.Forms.Button
    Friend WithEvents btnAllSelect As System.Windows.Forms.Button
    Friend WithEvents btnDisp As System.Windows.Forms.Button
    Friend WithEvents GridIchiran As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnAction As System.Windows.Forms.Button
    Friend WithEvents rdoWariate As System.Windows.Forms.RadioButton
    Friend WithEvents rdoKaijyo As System.Windows.Forms.RadioButton
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents Col1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

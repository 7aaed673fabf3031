<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnEnd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnDataHosyu = New System.Windows.Forms.Button
        Me.btnWariate = New System.Windows.Forms.Button
        Me.btnOutCSV = New System.Windows.Forms.Button
        Me.btnMaintenance = New System.Windows.Forms.Button
        Me.btnGraph = New System.Windows.Forms.Button
        Me.btnInpCSV = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lbl_bralelia_logo = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(303, 312)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(182, 27)
        Me.btnEnd.TabIndex = 7
        Me.btnEnd.Text = "終　了"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!)
        Me.Label1.Location = New System.Drawing.Point(168, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "メインメニュー"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnDataHosyu)
        Me.GroupBox1.Controls.Add(Me.btnWariate)
        Me.GroupBox1.Controls.Add(Me.btnOutCSV)
        Me.GroupBox1.Controls.Add(Me.btnMaintenance)
        Me.GroupBox1.Controls.Add(Me.btnGraph)
        Me.GroupBox1.Controls.Add(Me.btnInpCSV)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(458, 222)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'btnDataHosyu
        '
        Me.btnDataHosyu.Location = New System.Drawing.Point(251, 172)
        Me.btnDataHosyu.Name = "btnDataHosyu"
        Me.btnDataHosyu.Size = New System.Drawing.Size(182, 27)
        Me.btnDataHosyu.TabIndex = 6
        Me.btnDataHosyu.Text = "データ保守"
        Me.btnDataHosyu.UseVisualStyleBackColor = True
        '
        'btnWariate
        '
        Me.btnWariate.Location = New System.Drawing.Point(29, 103)
        Me.btnWariate.Name = "btnWariate"
        Me.btnWariate.Size = New System.Drawing.Size(182, 27)
        Me.btnWariate.TabIndex = 3
        Me.btnWariate.Text = "顧客情報の割当"
        Me.btnWariate.UseVisualStyleBackColor = True
        '
        'btnOutCSV
        '
        Me.btnOutCSV.Location = New System.Drawing.Point(251, 34)
        Me.btnOutCSV.Name = "btnOutCSV"
        Me.btnOutCSV.Size = New System.Drawing.Size(182, 27)
        Me.btnOutCSV.TabIndex = 2
        Me.btnOutCSV.Text = "SDカードへの書き込み"
        Me.btnOutCSV.UseVisualStyleBackColor = True
        '
        'btnMaintenance
        '
        Me.btnMaintenance.Location = New System.Drawing.Point(251, 103)
        Me.btnMaintenance.Name = "btnMaintenance"
        Me.btnMaintenance.Size = New System.Drawing.Size(182, 27)
        Me.btnMaintenance.TabIndex = 4
        Me.btnMaintenance.Text = "顧客情報管理"
        Me.btnMaintenance.UseVisualStyleBackColor = True
        '
        'btnGraph
        '
        Me.btnGraph.Location = New System.Drawing.Point(29, 172)
        Me.btnGraph.Name = "btnGraph"
        Me.btnGraph.Size = New System.Drawing.Size(182, 27)
        Me.btnGraph.TabIndex = 5
        Me.btnGraph.Text = "グラフ表示"
        Me.btnGraph.UseVisualStyleBackColor = True
        '
        'btnInpCSV
        '
        Me.btnInpCSV.Location = New System.Drawing.Point(29, 34)
        Me.btnInpCSV.Name = "btnInpCSV"
        Me.btnInpCSV.Size = New System.Drawing.Size(182, 27)
        Me.btnInpCSV.TabIndex = 1
        Me.btnInpCSV.Text = "SDカードデータ取り込み"
        Me.btnInpCSV.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsg.Location = New System.Drawing.Point(0, 353)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(512, 30)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bralelia_logo
        '
        Me.lbl_bralelia_logo.Image = CType(resources.GetObject("lbl_bralelia_logo.Image"), System.Drawing.Image)
        Me.lbl_bralelia_logo.Location = New System.Drawing.Point(98, 312)
        Me.lbl_bralelia_logo.Name = "lbl_bralelia_logo"
        Me.lbl_bralelia_logo.Size = New System.Drawing.Size(100, 34)
        Me.lbl_bralelia_logo.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 383)
        Me.Controls.Add(Me.lbl_bralelia_logo)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnEnd)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "ストリングトレーサ測定データ管理ソフトウェア"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnMaintenance As System.Windows.Forms.Button
    Friend WithEvents btnGraph As System.Windows.Forms.Button
    Friend WithEvents btnInpCSV As System.Windows.Forms.Button
    Friend WithEvents btnOutCSV As System.Windows.Forms.Button
    Friend WithEvents btnWariate As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents lbl_bralelia_logo As System.Windows.Forms.Label
    Friend WithEvents btnDataHosyu As System.Windows.Forms.Button

End Class

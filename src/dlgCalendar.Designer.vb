<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCalendar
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btnBefore = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblYearMonth = New System.Windows.Forms.Label
        Me.GridCalendar = New System.Windows.Forms.DataGridView
        Me.colSun = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colThu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFri = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSat = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.GridCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(126, 283)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 21)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(212, 283)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 21)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "キャンセル"
        '
        'btnBefore
        '
        Me.btnBefore.Location = New System.Drawing.Point(8, 8)
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.Size = New System.Drawing.Size(70, 23)
        Me.btnBefore.TabIndex = 0
        Me.btnBefore.Text = "<< 前月"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(222, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(70, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "翌月 >>"
        '
        'lblYearMonth
        '
        Me.lblYearMonth.Location = New System.Drawing.Point(84, 8)
        Me.lblYearMonth.Name = "lblYearMonth"
        Me.lblYearMonth.Size = New System.Drawing.Size(132, 23)
        Me.lblYearMonth.TabIndex = 1
        Me.lblYearMonth.Text = "yyyy年M月"
        Me.lblYearMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridCalendar
        '
        Me.GridCalendar.AllowUserToAddRows = False
        Me.GridCalendar.AllowUserToDeleteRows = False
        Me.GridCalendar.AllowUserToResizeColumns = False
        Me.GridCalendar.AllowUserToResizeRows = False
        Me.GridCalendar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCalendar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridCalendar.ColumnHeadersHeight = 20
        Me.GridCalendar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridCalendar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSun, Me.colMon, Me.colTue, Me.colWed, Me.colThu, Me.colFri, Me.colSat})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCalendar.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridCalendar.Location = New System.Drawing.Point(8, 37)
        Me.GridCalendar.MultiSelect = False
        Me.GridCalendar.Name = "GridCalendar"
        Me.GridCalendar.ReadOnly = True
        Me.GridCalendar.RowHeadersVisible = False
        Me.GridCalendar.RowTemplate.Height = 36
        Me.GridCalendar.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridCalendar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridCalendar.Size = New System.Drawing.Size(284, 238)
        Me.GridCalendar.TabIndex = 3
        '
        'colSun
        '
        Me.colSun.HeaderText = "日"
        Me.colSun.Name = "colSun"
        Me.colSun.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSun.Width = 40
        '
        'colMon
        '
        Me.colMon.HeaderText = "月"
        Me.colMon.Name = "colMon"
        Me.colMon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colMon.Width = 40
        '
        'colTue
        '
        Me.colTue.HeaderText = "火"
        Me.colTue.Name = "colTue"
        Me.colTue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colTue.Width = 40
        '
        'colWed
        '
        Me.colWed.HeaderText = "水"
        Me.colWed.Name = "colWed"
        Me.colWed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colWed.Width = 40
        '
        'colThu
        '
        Me.colThu.HeaderText = "木"
        Me.colThu.Name = "colThu"
        Me.colThu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colThu.Width = 40
        '
        'colFri
        '
        Me.colFri.HeaderText = "金"
        Me.colFri.Name = "colFri"
        Me.colFri.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colFri.Width = 40
        '
        'colSat
        '
        Me.colSat.HeaderText = "土"
        Me.colSat.Name = "colSat"
        Me.colSat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSat.Width = 40
        '
        'dlgCalendar
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(300, 313)
        Me.Controls.Add(Me.btnBefore)
        Me.Controls.Add(Me.lblYearMonth)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.GridCalendar)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCalendar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "測定日選択ダイアログ"
        CType(Me.GridCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnBefore As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblYearMonth As System.Windows.Forms.Label
    Friend WithEvents GridCalendar As System.Windows.Forms.DataGridView
    Friend WithEvents colSun As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colThu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFri As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSat As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

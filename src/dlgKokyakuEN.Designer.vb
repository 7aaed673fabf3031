Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgKokyakuEN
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabList = New System.Windows.Forms.TabControl()
        Me.PageA = New System.Windows.Forms.TabPage()
        Me.lstAlphabetA = New System.Windows.Forms.ListBox()
        Me.PageB = New System.Windows.Forms.TabPage()
        Me.lstAlphabetB = New System.Windows.Forms.ListBox()
        Me.PageC = New System.Windows.Forms.TabPage()
        Me.lstAlphabetC = New System.Windows.Forms.ListBox()
        Me.PageD = New System.Windows.Forms.TabPage()
        Me.lstAlphabetD = New System.Windows.Forms.ListBox()
        Me.PageE = New System.Windows.Forms.TabPage()
        Me.lstAlphabetE = New System.Windows.Forms.ListBox()
        Me.PageF = New System.Windows.Forms.TabPage()
        Me.lstAlphabetF = New System.Windows.Forms.ListBox()
        Me.PageG = New System.Windows.Forms.TabPage()
        Me.lstAlphabetG = New System.Windows.Forms.ListBox()
        Me.PageH = New System.Windows.Forms.TabPage()
        Me.lstAlphabetH = New System.Windows.Forms.ListBox()
        Me.PageI = New System.Windows.Forms.TabPage()
        Me.lstAlphabetI = New System.Windows.Forms.ListBox()
        Me.PageJ = New System.Windows.Forms.TabPage()
        Me.lstAlphabetJ = New System.Windows.Forms.ListBox()
        Me.PageK = New System.Windows.Forms.TabPage()
        Me.lstAlphabetK = New System.Windows.Forms.ListBox()
        Me.PageL = New System.Windows.Forms.TabPage()
        Me.lstAlphabetL = New System.Windows.Forms.ListBox()
        Me.PageM = New System.Windows.Forms.TabPage()
        Me.lstAlphabetM = New System.Windows.Forms.ListBox()
        Me.PageN = New System.Windows.Forms.TabPage()
        Me.lstAlphabetN = New System.Windows.Forms.ListBox()
        Me.PageO = New System.Windows.Forms.TabPage()
        Me.lstAlphabetO = New System.Windows.Forms.ListBox()
        Me.PageP = New System.Windows.Forms.TabPage()
        Me.lstAlphabetP = New System.Windows.Forms.ListBox()
        Me.PageQ = New System.Windows.Forms.TabPage()
        Me.lstAlphabetQ = New System.Windows.Forms.ListBox()
        Me.PageR = New System.Windows.Forms.TabPage()
        Me.lstAlphabetR = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.PageS = New System.Windows.Forms.TabPage()
        Me.lstAlphabetS = New System.Windows.Forms.ListBox()
        Me.PageT = New System.Windows.Forms.TabPage()
        Me.lstAlphabetT = New System.Windows.Forms.ListBox()
        Me.PageU = New System.Windows.Forms.TabPage()
        Me.lstAlphabetU = New System.Windows.Forms.ListBox()
        Me.PageV = New System.Windows.Forms.TabPage()
        Me.lstAlphabetV = New System.Windows.Forms.ListBox()
        Me.PageW = New System.Windows.Forms.TabPage()
        Me.lstAlphabetW = New System.Windows.Forms.ListBox()
        Me.PageX = New System.Windows.Forms.TabPage()
        Me.lstAlphabetX = New System.Windows.Forms.ListBox()
        Me.PageY = New System.Windows.Forms.TabPage()
        Me.lstAlphabetY = New System.Windows.Forms.ListBox()
        Me.PageZ = New System.Windows.Forms.TabPage()
        Me.lstAlphabetZ = New System.Windows.Forms.ListBox()
        Me.PageNum = New System.Windows.Forms.TabPage()
        Me.lstNum = New System.Windows.Forms.ListBox()
        Me.PageOthers = New System.Windows.Forms.TabPage()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lstOthers = New System.Windows.Forms.ListBox()
        Me.TabList.SuspendLayout()
        Me.PageA.SuspendLayout()
        Me.PageB.SuspendLayout()
        Me.PageC.SuspendLayout()
        Me.PageD.SuspendLayout()
        Me.PageE.SuspendLayout()
        Me.PageF.SuspendLayout()
        Me.PageG.SuspendLayout()
        Me.PageH.SuspendLayout()
        Me.PageI.SuspendLayout()
        Me.PageJ.SuspendLayout()
        Me.PageK.SuspendLayout()
        Me.PageL.SuspendLayout()
        Me.PageM.SuspendLayout()
        Me.PageN.SuspendLayout()
        Me.PageO.SuspendLayout()
        Me.PageP.SuspendLayout()
        Me.PageQ.SuspendLayout()
        Me.PageR.SuspendLayout()
        Me.PageS.SuspendLayout()
        Me.PageT.SuspendLayout()
        Me.PageU.SuspendLayout()
        Me.PageV.SuspendLayout()
        Me.PageW.SuspendLayout()
        Me.PageX.SuspendLayout()
        Me.PageY.SuspendLayout()
        Me.PageZ.SuspendLayout()
        Me.PageNum.SuspendLayout()
        Me.PageOthers.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabList
        '
        Me.TabList.Controls.Add(Me.PageA)
        Me.TabList.Controls.Add(Me.PageB)
        Me.TabList.Controls.Add(Me.PageC)
        Me.TabList.Controls.Add(Me.PageD)
        Me.TabList.Controls.Add(Me.PageE)
        Me.TabList.Controls.Add(Me.PageF)
        Me.TabList.Controls.Add(Me.PageG)
        Me.TabList.Controls.Add(Me.PageH)
        Me.TabList.Controls.Add(Me.PageI)
        Me.TabList.Controls.Add(Me.PageJ)
        Me.TabList.Controls.Add(Me.PageK)
        Me.TabList.Controls.Add(Me.PageL)
        Me.TabList.Controls.Add(Me.PageM)
        Me.TabList.Controls.Add(Me.PageN)
        Me.TabList.Controls.Add(Me.PageO)
        Me.TabList.Controls.Add(Me.PageP)
        Me.TabList.Controls.Add(Me.PageQ)
        Me.TabList.Controls.Add(Me.PageR)
        Me.TabList.Controls.Add(Me.PageS)
        Me.TabList.Controls.Add(Me.PageT)
        Me.TabList.Controls.Add(Me.PageU)
        Me.TabList.Controls.Add(Me.PageV)
        Me.TabList.Controls.Add(Me.PageW)
        Me.TabList.Controls.Add(Me.PageX)
        Me.TabList.Controls.Add(Me.PageY)
        Me.TabList.Controls.Add(Me.PageZ)
        Me.TabList.Controls.Add(Me.PageNum)
        Me.TabList.Controls.Add(Me.PageOthers)
        Me.TabList.Location = New System.Drawing.Point(8, 12)
        Me.TabList.Name = "TabList"
        Me.TabList.SelectedIndex = 0
        Me.TabList.Size = New System.Drawing.Size(250, 210)
        Me.TabList.TabIndex = 1
        '
        'PageA
        '
        Me.PageA.Controls.Add(Me.lstAlphabetA)
        Me.PageA.Location = New System.Drawing.Point(4, 22)
        Me.PageA.Name = "PageA"
        Me.PageA.Padding = New System.Windows.Forms.Padding(3)
        Me.PageA.Size = New System.Drawing.Size(242, 184)
        Me.PageA.TabIndex = 1
        Me.PageA.Text = "A"
        Me.PageA.UseVisualStyleBackColor = True
        '
        'lstAlphabetA
        '
        Me.lstAlphabetA.FormattingEnabled = True
        Me.lstAlphabetA.ItemHeight = 12
        Me.lstAlphabetA.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetA.Name = "lstAlphabetA"
        Me.lstAlphabetA.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetA.TabIndex = 2
        '
        'PageB
        '
        Me.PageB.Controls.Add(Me.lstAlphabetB)
        Me.PageB.Location = New System.Drawing.Point(4, 22)
        Me.PageB.Name = "PageB"
        Me.PageB.Size = New System.Drawing.Size(242, 184)
        Me.PageB.TabIndex = 2
        Me.PageB.Text = "B"
        Me.PageB.UseVisualStyleBackColor = True
        '
        'lstAlphabetB
        '
        Me.lstAlphabetB.FormattingEnabled = True
        Me.lstAlphabetB.ItemHeight = 12
        Me.lstAlphabetB.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetB.Name = "lstAlphabetB"
        Me.lstAlphabetB.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetB.TabIndex = 3
        '
        'PageC
        '
        Me.PageC.Controls.Add(Me.lstAlphabetC)
        Me.PageC.Location = New System.Drawing.Point(4, 22)
        Me.PageC.Name = "PageC"
        Me.PageC.Size = New System.Drawing.Size(242, 184)
        Me.PageC.TabIndex = 3
        Me.PageC.Text = "C"
        Me.PageC.UseVisualStyleBackColor = True
        '
        'lstAlphabetC
        '
        Me.lstAlphabetC.FormattingEnabled = True
        Me.lstAlphabetC.ItemHeight = 12
        Me.lstAlphabetC.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetC.Name = "lstAlphabetC"
        Me.lstAlphabetC.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetC.TabIndex = 4
        '
        'PageD
        '
        Me.PageD.Controls.Add(Me.lstAlphabetD)
        Me.PageD.Location = New System.Drawing.Point(4, 22)
        Me.PageD.Name = "PageD"
        Me.PageD.Size = New System.Drawing.Size(242, 184)
        Me.PageD.TabIndex = 4
        Me.PageD.Text = "D"
        Me.PageD.UseVisualStyleBackColor = True
        '
        'lstAlphabetD
        '
        Me.lstAlphabetD.FormattingEnabled = True
        Me.lstAlphabetD.ItemHeight = 12
        Me.lstAlphabetD.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetD.Name = "lstAlphabetD"
        Me.lstAlphabetD.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetD.TabIndex = 5
        '
        'PageE
        '
        Me.PageE.Controls.Add(Me.lstAlphabetE)
        Me.PageE.Location = New System.Drawing.Point(4, 22)
        Me.PageE.Name = "PageE"
        Me.PageE.Size = New System.Drawing.Size(242, 184)
        Me.PageE.TabIndex = 5
        Me.PageE.Text = "E"
        Me.PageE.UseVisualStyleBackColor = True
        '
        'lstAlphabetE
        '
        Me.lstAlphabetE.FormattingEnabled = True
        Me.lstAlphabetE.ItemHeight = 12
        Me.lstAlphabetE.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetE.Name = "lstAlphabetE"
        Me.lstAlphabetE.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetE.TabIndex = 6
        '
        'PageF
        '
        Me.PageF.Controls.Add(Me.lstAlphabetF)
        Me.PageF.Location = New System.Drawing.Point(4, 22)
        Me.PageF.Name = "PageF"
        Me.PageF.Size = New System.Drawing.Size(242, 184)
        Me.PageF.TabIndex = 6
        Me.PageF.Text = "F"
        Me.PageF.UseVisualStyleBackColor = True
        '
        'lstAlphabetF
        '
        Me.lstAlphabetF.FormattingEnabled = True
        Me.lstAlphabetF.ItemHeight = 12
        Me.lstAlphabetF.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetF.Name = "lstAlphabetF"
        Me.lstAlphabetF.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetF.TabIndex = 7
        '
        'PageG
        '
        Me.PageG.Controls.Add(Me.lstAlphabetG)
        Me.PageG.Location = New System.Drawing.Point(4, 22)
        Me.PageG.Name = "PageG"
        Me.PageG.Size = New System.Drawing.Size(242, 184)
        Me.PageG.TabIndex = 7
        Me.PageG.Text = "G"
        Me.PageG.UseVisualStyleBackColor = True
        '
        'lstAlphabetG
        '
        Me.lstAlphabetG.FormattingEnabled = True
        Me.lstAlphabetG.ItemHeight = 12
        Me.lstAlphabetG.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetG.Name = "lstAlphabetG"
        Me.lstAlphabetG.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetG.TabIndex = 8
        '
        'PageH
        '
        Me.PageH.Controls.Add(Me.lstAlphabetH)
        Me.PageH.Location = New System.Drawing.Point(4, 22)
        Me.PageH.Name = "PageH"
        Me.PageH.Size = New System.Drawing.Size(242, 184)
        Me.PageH.TabIndex = 8
        Me.PageH.Text = "H"
        Me.PageH.UseVisualStyleBackColor = True
        '
        'lstAlphabetH
        '
        Me.lstAlphabetH.FormattingEnabled = True
        Me.lstAlphabetH.ItemHeight = 12
        Me.lstAlphabetH.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetH.Name = "lstAlphabetH"
        Me.lstAlphabetH.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetH.TabIndex = 9
        '
        'PageI
        '
        Me.PageI.Controls.Add(Me.lstAlphabetI)
        Me.PageI.Location = New System.Drawing.Point(4, 22)
        Me.PageI.Name = "PageI"
        Me.PageI.Size = New System.Drawing.Size(242, 184)
        Me.PageI.TabIndex = 9
        Me.PageI.Text = "I"
        Me.PageI.UseVisualStyleBackColor = True
        '
        'lstAlphabetI
        '
        Me.lstAlphabetI.FormattingEnabled = True
        Me.lstAlphabetI.ItemHeight = 12
        Me.lstAlphabetI.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetI.Name = "lstAlphabetI"
        Me.lstAlphabetI.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetI.TabIndex = 10
        '
        'PageJ
        '
        Me.PageJ.Controls.Add(Me.lstAlphabetJ)
        Me.PageJ.Location = New System.Drawing.Point(4, 22)
        Me.PageJ.Name = "PageJ"
        Me.PageJ.Size = New System.Drawing.Size(242, 184)
        Me.PageJ.TabIndex = 10
        Me.PageJ.Text = "J"
        Me.PageJ.UseVisualStyleBackColor = True
        '
        'lstAlphabetJ
        '
        Me.lstAlphabetJ.FormattingEnabled = True
        Me.lstAlphabetJ.ItemHeight = 12
        Me.lstAlphabetJ.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetJ.Name = "lstAlphabetJ"
        Me.lstAlphabetJ.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetJ.TabIndex = 11
        '
        'PageK
        '
        Me.PageK.Controls.Add(Me.lstAlphabetK)
        Me.PageK.Location = New System.Drawing.Point(4, 22)
        Me.PageK.Name = "PageK"
        Me.PageK.Size = New System.Drawing.Size(242, 184)
        Me.PageK.TabIndex = 11
        Me.PageK.Text = "K"
        Me.PageK.UseVisualStyleBackColor = True
        '
        'lstAlphabetK
        '
        Me.lstAlphabetK.FormattingEnabled = True
        Me.lstAlphabetK.ItemHeight = 12
        Me.lstAlphabetK.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetK.Name = "lstAlphabetK"
        Me.lstAlphabetK.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetK.TabIndex = 12
        '
        'PageL
        '
        Me.PageL.Controls.Add(Me.lstAlphabetL)
        Me.PageL.Location = New System.Drawing.Point(4, 22)
        Me.PageL.Name = "PageL"
        Me.PageL.Size = New System.Drawing.Size(242, 184)
        Me.PageL.TabIndex = 13
        Me.PageL.Text = "L"
        Me.PageL.UseVisualStyleBackColor = True
        '
        'lstAlphabetL
        '
        Me.lstAlphabetL.FormattingEnabled = True
        Me.lstAlphabetL.ItemHeight = 12
        Me.lstAlphabetL.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetL.Name = "lstAlphabetL"
        Me.lstAlphabetL.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetL.TabIndex = 13
        '
        'PageM
        '
        Me.PageM.Controls.Add(Me.lstAlphabetM)
        Me.PageM.Location = New System.Drawing.Point(4, 22)
        Me.PageM.Name = "PageM"
        Me.PageM.Size = New System.Drawing.Size(242, 184)
        Me.PageM.TabIndex = 14
        Me.PageM.Text = "M"
        Me.PageM.UseVisualStyleBackColor = True
        '
        'lstAlphabetM
        '
        Me.lstAlphabetM.FormattingEnabled = True
        Me.lstAlphabetM.ItemHeight = 12
        Me.lstAlphabetM.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetM.Name = "lstAlphabetM"
        Me.lstAlphabetM.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetM.TabIndex = 14
        '
        'PageN
        '
        Me.PageN.Controls.Add(Me.lstAlphabetN)
        Me.PageN.Location = New System.Drawing.Point(4, 22)
        Me.PageN.Name = "PageN"
        Me.PageN.Size = New System.Drawing.Size(242, 184)
        Me.PageN.TabIndex = 15
        Me.PageN.Text = "N"
        Me.PageN.UseVisualStyleBackColor = True
        '
        'lstAlphabetN
        '
        Me.lstAlphabetN.FormattingEnabled = True
        Me.lstAlphabetN.ItemHeight = 12
        Me.lstAlphabetN.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetN.Name = "lstAlphabetN"
        Me.lstAlphabetN.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetN.TabIndex = 15
        '
        'PageO
        '
        Me.PageO.Controls.Add(Me.lstAlphabetO)
        Me.PageO.Location = New System.Drawing.Point(4, 22)
        Me.PageO.Name = "PageO"
        Me.PageO.Size = New System.Drawing.Size(242, 184)
        Me.PageO.TabIndex = 16
        Me.PageO.Text = "O"
        Me.PageO.UseVisualStyleBackColor = True
        '
        'lstAlphabetO
        '
        Me.lstAlphabetO.FormattingEnabled = True
        Me.lstAlphabetO.ItemHeight = 12
        Me.lstAlphabetO.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetO.Name = "lstAlphabetO"
        Me.lstAlphabetO.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetO.TabIndex = 16
        '
        'PageP
        '
        Me.PageP.Controls.Add(Me.lstAlphabetP)
        Me.PageP.Location = New System.Drawing.Point(4, 22)
        Me.PageP.Name = "PageP"
        Me.PageP.Size = New System.Drawing.Size(242, 184)
        Me.PageP.TabIndex = 17
        Me.PageP.Text = "P"
        Me.PageP.UseVisualStyleBackColor = True
        '
        'lstAlphabetP
        '
        Me.lstAlphabetP.FormattingEnabled = True
        Me.lstAlphabetP.ItemHeight = 12
        Me.lstAlphabetP.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetP.Name = "lstAlphabetP"
        Me.lstAlphabetP.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetP.TabIndex = 17
        '
        'PageQ
        '
        Me.PageQ.Controls.Add(Me.lstAlphabetQ)
        Me.PageQ.Location = New System.Drawing.Point(4, 22)
        Me.PageQ.Name = "PageQ"
        Me.PageQ.Size = New System.Drawing.Size(242, 184)
        Me.PageQ.TabIndex = 18
        Me.PageQ.Text = "Q"
        Me.PageQ.UseVisualStyleBackColor = True
        '
        'lstAlphabetQ
        '
        Me.lstAlphabetQ.FormattingEnabled = True
        Me.lstAlphabetQ.ItemHeight = 12
        Me.lstAlphabetQ.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetQ.Name = "lstAlphabetQ"
        Me.lstAlphabetQ.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetQ.TabIndex = 18
        '
        'PageR
        '
        Me.PageR.Controls.Add(Me.lstAlphabetR)
        Me.PageR.Controls.Add(Me.ListBox1)
        Me.PageR.Location = New System.Drawing.Point(4, 22)
        Me.PageR.Name = "PageR"
        Me.PageR.Size = New System.Drawing.Size(242, 184)
        Me.PageR.TabIndex = 19
        Me.PageR.Text = "R"
        Me.PageR.UseVisualStyleBackColor = True
        '
        'lstAlphabetR
        '
        Me.lstAlphabetR.FormattingEnabled = True
        Me.lstAlphabetR.ItemHeight = 12
        Me.lstAlphabetR.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetR.Name = "lstAlphabetR"
        Me.lstAlphabetR.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetR.TabIndex = 19
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(242, 184)
        Me.ListBox1.TabIndex = 8
        '
        'PageS
        '
        Me.PageS.Controls.Add(Me.lstAlphabetS)
        Me.PageS.Location = New System.Drawing.Point(4, 22)
        Me.PageS.Name = "PageS"
        Me.PageS.Size = New System.Drawing.Size(242, 184)
        Me.PageS.TabIndex = 20
        Me.PageS.Text = "S"
        Me.PageS.UseVisualStyleBackColor = True
        '
        'lstAlphabetS
        '
        Me.lstAlphabetS.FormattingEnabled = True
        Me.lstAlphabetS.ItemHeight = 12
        Me.lstAlphabetS.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetS.Name = "lstAlphabetS"
        Me.lstAlphabetS.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetS.TabIndex = 20
        '
        'PageT
        '
        Me.PageT.Controls.Add(Me.lstAlphabetT)
        Me.PageT.Location = New System.Drawing.Point(4, 22)
        Me.PageT.Name = "PageT"
        Me.PageT.Size = New System.Drawing.Size(242, 184)
        Me.PageT.TabIndex = 21
        Me.PageT.Text = "T"
        Me.PageT.UseVisualStyleBackColor = True
        '
        'lstAlphabetT
        '
        Me.lstAlphabetT.FormattingEnabled = True
        Me.lstAlphabetT.ItemHeight = 12
        Me.lstAlphabetT.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetT.Name = "lstAlphabetT"
        Me.lstAlphabetT.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetT.TabIndex = 21
        '
        'PageU
        '
        Me.PageU.Controls.Add(Me.lstAlphabetU)
        Me.PageU.Location = New System.Drawing.Point(4, 22)
        Me.PageU.Name = "PageU"
        Me.PageU.Size = New System.Drawing.Size(242, 184)
        Me.PageU.TabIndex = 22
        Me.PageU.Text = "U"
        Me.PageU.UseVisualStyleBackColor = True
        '
        'lstAlphabetU
        '
        Me.lstAlphabetU.FormattingEnabled = True
        Me.lstAlphabetU.ItemHeight = 12
        Me.lstAlphabetU.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetU.Name = "lstAlphabetU"
        Me.lstAlphabetU.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetU.TabIndex = 22
        '
        'PageV
        '
        Me.PageV.Controls.Add(Me.lstAlphabetV)
        Me.PageV.Location = New System.Drawing.Point(4, 22)
        Me.PageV.Name = "PageV"
        Me.PageV.Size = New System.Drawing.Size(242, 184)
        Me.PageV.TabIndex = 23
        Me.PageV.Text = "V"
        Me.PageV.UseVisualStyleBackColor = True
        '
        'lstAlphabetV
        '
        Me.lstAlphabetV.FormattingEnabled = True
        Me.lstAlphabetV.ItemHeight = 12
        Me.lstAlphabetV.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetV.Name = "lstAlphabetV"
        Me.lstAlphabetV.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetV.TabIndex = 23
        '
        'PageW
        '
        Me.PageW.Controls.Add(Me.lstAlphabetW)
        Me.PageW.Location = New System.Drawing.Point(4, 22)
        Me.PageW.Name = "PageW"
        Me.PageW.Size = New System.Drawing.Size(242, 184)
        Me.PageW.TabIndex = 24
        Me.PageW.Text = "W"
        Me.PageW.UseVisualStyleBackColor = True
        '
        'lstAlphabetW
        '
        Me.lstAlphabetW.FormattingEnabled = True
        Me.lstAlphabetW.ItemHeight = 12
        Me.lstAlphabetW.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetW.Name = "lstAlphabetW"
        Me.lstAlphabetW.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetW.TabIndex = 24
        '
        'PageX
        '
        Me.PageX.Controls.Add(Me.lstAlphabetX)
        Me.PageX.Location = New System.Drawing.Point(4, 22)
        Me.PageX.Name = "PageX"
        Me.PageX.Size = New System.Drawing.Size(242, 184)
        Me.PageX.TabIndex = 25
        Me.PageX.Text = "X"
        Me.PageX.UseVisualStyleBackColor = True
        '
        'lstAlphabetX
        '
        Me.lstAlphabetX.FormattingEnabled = True
        Me.lstAlphabetX.ItemHeight = 12
        Me.lstAlphabetX.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetX.Name = "lstAlphabetX"
        Me.lstAlphabetX.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetX.TabIndex = 25
        '
        'PageY
        '
        Me.PageY.Controls.Add(Me.lstAlphabetY)
        Me.PageY.Location = New System.Drawing.Point(4, 22)
        Me.PageY.Name = "PageY"
        Me.PageY.Size = New System.Drawing.Size(242, 184)
        Me.PageY.TabIndex = 26
        Me.PageY.Text = "Y"
        Me.PageY.UseVisualStyleBackColor = True
        '
        'lstAlphabetY
        '
        Me.lstAlphabetY.FormattingEnabled = True
        Me.lstAlphabetY.ItemHeight = 12
        Me.lstAlphabetY.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetY.Name = "lstAlphabetY"
        Me.lstAlphabetY.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetY.TabIndex = 26
        '
        'PageZ
        '
        Me.PageZ.Controls.Add(Me.lstAlphabetZ)
        Me.PageZ.Location = New System.Drawing.Point(4, 22)
        Me.PageZ.Name = "PageZ"
        Me.PageZ.Size = New System.Drawing.Size(242, 184)
        Me.PageZ.TabIndex = 27
        Me.PageZ.Text = "Z"
        Me.PageZ.UseVisualStyleBackColor = True
        '
        'lstAlphabetZ
        '
        Me.lstAlphabetZ.FormattingEnabled = True
        Me.lstAlphabetZ.ItemHeight = 12
        Me.lstAlphabetZ.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphabetZ.Name = "lstAlphabetZ"
        Me.lstAlphabetZ.Size = New System.Drawing.Size(242, 184)
        Me.lstAlphabetZ.TabIndex = 27
        '
        'PageNum
        '
        Me.PageNum.Controls.Add(Me.lstNum)
        Me.PageNum.Location = New System.Drawing.Point(4, 22)
        Me.PageNum.Name = "PageNum"
        Me.PageNum.Size = New System.Drawing.Size(242, 184)
        Me.PageNum.TabIndex = 12
        Me.PageNum.Text = "Num"
        Me.PageNum.UseVisualStyleBackColor = True
        '
        'lstNum
        '
        Me.lstNum.FormattingEnabled = True
        Me.lstNum.ItemHeight = 12
        Me.lstNum.Location = New System.Drawing.Point(0, 0)
        Me.lstNum.Name = "lstNum"
        Me.lstNum.Size = New System.Drawing.Size(242, 184)
        Me.lstNum.TabIndex = 28
        '
        'PageOthers
        '
        Me.PageOthers.Controls.Add(Me.lstOthers)
        Me.PageOthers.Location = New System.Drawing.Point(4, 22)
        Me.PageOthers.Name = "PageOthers"
        Me.PageOthers.Padding = New System.Windows.Forms.Padding(3)
        Me.PageOthers.Size = New System.Drawing.Size(242, 184)
        Me.PageOthers.TabIndex = 28
        Me.PageOthers.Text = "etc."
        Me.PageOthers.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(92, 238)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 21)
        Me.OK_Button.TabIndex = 29
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(178, 238)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 21)
        Me.Cancel_Button.TabIndex = 30
        Me.Cancel_Button.Text = "Cancel"
        '
        'lstOthers
        '
        Me.lstOthers.FormattingEnabled = True
        Me.lstOthers.ItemHeight = 12
        Me.lstOthers.Location = New System.Drawing.Point(0, 0)
        Me.lstOthers.Name = "lstOthers"
        Me.lstOthers.Size = New System.Drawing.Size(242, 184)
        Me.lstOthers.TabIndex = 29
        '
        'dlgKokyakuEN
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(268, 274)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.TabList)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgKokyakuEN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select customer dialog"
        Me.TabList.ResumeLayout(False)
        Me.PageA.ResumeLayout(False)
        Me.PageB.ResumeLayout(False)
        Me.PageC.ResumeLayout(False)
        Me.PageD.ResumeLayout(False)
        Me.PageE.ResumeLayout(False)
        Me.PageF.ResumeLayout(False)
        Me.PageG.ResumeLayout(False)
        Me.PageH.ResumeLayout(False)
        Me.PageI.ResumeLayout(False)
        Me.PageJ.ResumeLayout(False)
        Me.PageK.ResumeLayout(False)
        Me.PageL.ResumeLayout(False)
        Me.PageM.ResumeLayout(False)
        Me.PageN.ResumeLayout(False)
        Me.PageO.ResumeLayout(False)
        Me.PageP.ResumeLayout(False)
        Me.PageQ.ResumeLayout(False)
        Me.PageR.ResumeLayout(False)
        Me.PageS.ResumeLayout(False)
        Me.PageT.ResumeLayout(False)
        Me.PageU.ResumeLayout(False)
        Me.PageV.ResumeLayout(False)
        Me.PageW.ResumeLayout(False)
        Me.PageX.ResumeLayout(False)
        Me.PageY.ResumeLayout(False)
        Me.PageZ.ResumeLayout(False)
        Me.PageNum.ResumeLayout(False)
        Me.PageOthers.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabList As System.Windows.Forms.TabControl
    Friend WithEvents PageA As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetA As System.Windows.Forms.ListBox
    Friend WithEvents PageB As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetB As System.Windows.Forms.ListBox
    Friend WithEvents PageC As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetC As System.Windows.Forms.ListBox
    Friend WithEvents PageD As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetD As System.Windows.Forms.ListBox
    Friend WithEvents PageE As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetE As System.Windows.Forms.ListBox
    Friend WithEvents PageF As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetF As System.Windows.Forms.ListBox
    Friend WithEvents PageG As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetG As System.Windows.Forms.ListBox
    Friend WithEvents PageH As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetH As System.Windows.Forms.ListBox
    Friend WithEvents PageI As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetI As System.Windows.Forms.ListBox
    Friend WithEvents PageJ As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetJ As System.Windows.Forms.ListBox
    Friend WithEvents PageK As System.Windows.Forms.TabPage
    Friend WithEvents PageNum As System.Windows.Forms.TabPage
    Friend WithEvents lstNum As System.Windows.Forms.ListBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PageL As System.Windows.Forms.TabPage
    Friend WithEvents PageM As System.Windows.Forms.TabPage
    Friend WithEvents PageN As System.Windows.Forms.TabPage
    Friend WithEvents PageO As System.Windows.Forms.TabPage
    Friend WithEvents PageP As System.Windows.Forms.TabPage
    Friend WithEvents PageQ As System.Windows.Forms.TabPage
    Friend WithEvents PageR As System.Windows.Forms.TabPage
    Friend WithEvents PageS As System.Windows.Forms.TabPage
    Friend WithEvents PageT As System.Windows.Forms.TabPage
    Friend WithEvents PageU As System.Windows.Forms.TabPage
    Friend WithEvents PageV As System.Windows.Forms.TabPage
    Friend WithEvents PageW As System.Windows.Forms.TabPage
    Friend WithEvents PageX As System.Windows.Forms.TabPage
    Friend WithEvents PageY As System.Windows.Forms.TabPage
    Friend WithEvents PageZ As System.Windows.Forms.TabPage
    Friend WithEvents lstAlphabetK As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetL As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetM As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetN As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetO As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetP As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetQ As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetR As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetS As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetT As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetU As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetV As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetW As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetX As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetY As System.Windows.Forms.ListBox
    Friend WithEvents lstAlphabetZ As System.Windows.Forms.ListBox
    Friend WithEvents PageOthers As System.Windows.Forms.TabPage
    Friend WithEvents lstOthers As System.Windows.Forms.ListBox

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockTakeImportForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.CntHP = New cntHeadPanel.cntHeadPanel()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblRead_Co = New System.Windows.Forms.Label()
        Me.lblOK_Co = New System.Windows.Forms.Label()
        Me.lblOKNG_Co = New System.Windows.Forms.Label()
        Me.lblSyori_Co = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTouroku_Co = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtOK_File = New System.Windows.Forms.TextBox()
        Me.lblERR_Memo = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNG_File = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRead_File = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbnERROn = New System.Windows.Forms.RadioButton()
        Me.rbnERROff = New System.Windows.Forms.RadioButton()
        Me.lblヘッド = New System.Windows.Forms.Label()
        Me.lbl種別 = New System.Windows.Forms.Label()
        Me.lblNG_CO = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 616)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 0
        Me.CntFP.TabStop = False
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(8, 592)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(996, 24)
        Me.lblMemo1.TabIndex = 0
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.LightGreen
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(4, 60)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(256, 32)
        Me.lbl処理区分.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(96, 300)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 28)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "データ件数 : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(356, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 28)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "正常件数 : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(356, 328)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(184, 28)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "処理エラー件数 : "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRead_Co
        '
        Me.lblRead_Co.BackColor = System.Drawing.Color.White
        Me.lblRead_Co.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRead_Co.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRead_Co.ForeColor = System.Drawing.Color.Black
        Me.lblRead_Co.Location = New System.Drawing.Point(220, 300)
        Me.lblRead_Co.Name = "lblRead_Co"
        Me.lblRead_Co.Size = New System.Drawing.Size(124, 28)
        Me.lblRead_Co.TabIndex = 14
        Me.lblRead_Co.Text = "0 "
        Me.lblRead_Co.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOK_Co
        '
        Me.lblOK_Co.BackColor = System.Drawing.Color.White
        Me.lblOK_Co.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOK_Co.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOK_Co.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOK_Co.Location = New System.Drawing.Point(540, 300)
        Me.lblOK_Co.Name = "lblOK_Co"
        Me.lblOK_Co.Size = New System.Drawing.Size(124, 28)
        Me.lblOK_Co.TabIndex = 15
        Me.lblOK_Co.Text = "0 "
        Me.lblOK_Co.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOKNG_Co
        '
        Me.lblOKNG_Co.BackColor = System.Drawing.Color.White
        Me.lblOKNG_Co.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOKNG_Co.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOKNG_Co.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOKNG_Co.Location = New System.Drawing.Point(540, 328)
        Me.lblOKNG_Co.Name = "lblOKNG_Co"
        Me.lblOKNG_Co.Size = New System.Drawing.Size(124, 28)
        Me.lblOKNG_Co.TabIndex = 16
        Me.lblOKNG_Co.Text = "0 "
        Me.lblOKNG_Co.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSyori_Co
        '
        Me.lblSyori_Co.BackColor = System.Drawing.Color.White
        Me.lblSyori_Co.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSyori_Co.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyori_Co.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSyori_Co.Location = New System.Drawing.Point(796, 300)
        Me.lblSyori_Co.Name = "lblSyori_Co"
        Me.lblSyori_Co.Size = New System.Drawing.Size(124, 28)
        Me.lblSyori_Co.TabIndex = 18
        Me.lblSyori_Co.Text = "0 "
        Me.lblSyori_Co.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(672, 300)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 28)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "処理件数 : "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTouroku_Co
        '
        Me.lblTouroku_Co.BackColor = System.Drawing.Color.White
        Me.lblTouroku_Co.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTouroku_Co.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTouroku_Co.ForeColor = System.Drawing.Color.Blue
        Me.lblTouroku_Co.Location = New System.Drawing.Point(796, 328)
        Me.lblTouroku_Co.Name = "lblTouroku_Co"
        Me.lblTouroku_Co.Size = New System.Drawing.Size(124, 28)
        Me.lblTouroku_Co.TabIndex = 21
        Me.lblTouroku_Co.Text = "0 "
        Me.lblTouroku_Co.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(672, 328)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 28)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "登録件数 : "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOK_File
        '
        Me.txtOK_File.BackColor = System.Drawing.SystemColors.Control
        Me.txtOK_File.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOK_File.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOK_File.Location = New System.Drawing.Point(28, 192)
        Me.txtOK_File.Name = "txtOK_File"
        Me.txtOK_File.ReadOnly = True
        Me.txtOK_File.Size = New System.Drawing.Size(960, 26)
        Me.txtOK_File.TabIndex = 34
        Me.txtOK_File.Text = "aaaaa"
        '
        'lblERR_Memo
        '
        Me.lblERR_Memo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblERR_Memo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblERR_Memo.Location = New System.Drawing.Point(492, 224)
        Me.lblERR_Memo.Name = "lblERR_Memo"
        Me.lblERR_Memo.Size = New System.Drawing.Size(496, 28)
        Me.lblERR_Memo.TabIndex = 33
        Me.lblERR_Memo.Text = "エラーデーターがあります。確認してください。"
        Me.lblERR_Memo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(28, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 28)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "エラーファイル :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNG_File
        '
        Me.txtNG_File.BackColor = System.Drawing.SystemColors.Control
        Me.txtNG_File.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNG_File.ForeColor = System.Drawing.Color.Red
        Me.txtNG_File.Location = New System.Drawing.Point(28, 252)
        Me.txtNG_File.Name = "txtNG_File"
        Me.txtNG_File.ReadOnly = True
        Me.txtNG_File.Size = New System.Drawing.Size(960, 26)
        Me.txtNG_File.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(28, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 28)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "バックアップファイル :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 28)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "取込ファイル :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRead_File
        '
        Me.txtRead_File.AcceptsTab = True
        Me.txtRead_File.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRead_File.Location = New System.Drawing.Point(28, 132)
        Me.txtRead_File.Name = "txtRead_File"
        Me.txtRead_File.ReadOnly = True
        Me.txtRead_File.Size = New System.Drawing.Size(960, 26)
        Me.txtRead_File.TabIndex = 28
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnERROn)
        Me.GroupBox1.Controls.Add(Me.rbnERROff)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(96, 456)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(820, 68)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "エラー明細処理"
        '
        'rbnERROn
        '
        Me.rbnERROn.AutoSize = True
        Me.rbnERROn.Location = New System.Drawing.Point(408, 28)
        Me.rbnERROn.Name = "rbnERROn"
        Me.rbnERROn.Size = New System.Drawing.Size(352, 23)
        Me.rbnERROn.TabIndex = 1
        Me.rbnERROn.TabStop = True
        Me.rbnERROn.Text = "エラーとして棚卸処理（致命的エラーは除く）"
        Me.rbnERROn.UseVisualStyleBackColor = True
        '
        'rbnERROff
        '
        Me.rbnERROff.AutoSize = True
        Me.rbnERROff.Location = New System.Drawing.Point(120, 28)
        Me.rbnERROff.Name = "rbnERROff"
        Me.rbnERROff.Size = New System.Drawing.Size(211, 23)
        Me.rbnERROff.TabIndex = 0
        Me.rbnERROff.TabStop = True
        Me.rbnERROff.Text = "エラー行棚卸処理しない"
        Me.rbnERROff.UseVisualStyleBackColor = True
        '
        'lblヘッド
        '
        Me.lblヘッド.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblヘッド.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘッド.ForeColor = System.Drawing.Color.Green
        Me.lblヘッド.Location = New System.Drawing.Point(700, 112)
        Me.lblヘッド.Name = "lblヘッド"
        Me.lblヘッド.Size = New System.Drawing.Size(288, 20)
        Me.lblヘッド.TabIndex = 41
        Me.lblヘッド.Text = "商品CSVファイル"
        Me.lblヘッド.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl種別
        '
        Me.lbl種別.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl種別.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種別.ForeColor = System.Drawing.Color.Green
        Me.lbl種別.Location = New System.Drawing.Point(220, 112)
        Me.lbl種別.Name = "lbl種別"
        Me.lbl種別.Size = New System.Drawing.Size(480, 20)
        Me.lbl種別.TabIndex = 40
        Me.lbl種別.Text = "商品CSVファイル"
        Me.lbl種別.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNG_CO
        '
        Me.lblNG_CO.BackColor = System.Drawing.Color.White
        Me.lblNG_CO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNG_CO.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNG_CO.ForeColor = System.Drawing.Color.Red
        Me.lblNG_CO.Location = New System.Drawing.Point(540, 356)
        Me.lblNG_CO.Name = "lblNG_CO"
        Me.lblNG_CO.Size = New System.Drawing.Size(124, 28)
        Me.lblNG_CO.TabIndex = 43
        Me.lblNG_CO.Text = "0 "
        Me.lblNG_CO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(356, 356)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(184, 28)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "未処理エラー件数 : "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StockTakeImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNG_CO)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblヘッド)
        Me.Controls.Add(Me.lbl種別)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtOK_File)
        Me.Controls.Add(Me.lblERR_Memo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtNG_File)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRead_File)
        Me.Controls.Add(Me.lblTouroku_Co)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblSyori_Co)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblOKNG_Co)
        Me.Controls.Add(Me.lblOK_Co)
        Me.Controls.Add(Me.lblRead_Co)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.CntFP)
        Me.KeyPreview = True
        Me.Name = "StockTakeImportForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "H0791QF商品CSV取込"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents lblMemo1 As System.Windows.Forms.Label
    Friend WithEvents CntHP As cntHeadPanel.cntHeadPanel
    Friend WithEvents lbl処理区分 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblRead_Co As System.Windows.Forms.Label
    Friend WithEvents lblOK_Co As System.Windows.Forms.Label
    Friend WithEvents lblOKNG_Co As System.Windows.Forms.Label
    Friend WithEvents lblSyori_Co As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTouroku_Co As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtOK_File As System.Windows.Forms.TextBox
    Friend WithEvents lblERR_Memo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNG_File As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRead_File As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnERROn As System.Windows.Forms.RadioButton
    Friend WithEvents rbnERROff As System.Windows.Forms.RadioButton
    Friend WithEvents lblヘッド As System.Windows.Forms.Label
    Friend WithEvents lbl種別 As System.Windows.Forms.Label
    Friend WithEvents lblNG_CO As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class

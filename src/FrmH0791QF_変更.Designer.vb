<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmH0791QF_変更
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblH1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblM02 = New System.Windows.Forms.Label()
        Me.lblM01 = New System.Windows.Forms.Label()
        Me.lblM04 = New System.Windows.Forms.Label()
        Me.lblM03 = New System.Windows.Forms.Label()
        Me.lblM08 = New System.Windows.Forms.Label()
        Me.lblM07 = New System.Windows.Forms.Label()
        Me.lblM06 = New System.Windows.Forms.Label()
        Me.lblM05 = New System.Windows.Forms.Label()
        Me.lblM16 = New System.Windows.Forms.Label()
        Me.lblM15 = New System.Windows.Forms.Label()
        Me.lblM14 = New System.Windows.Forms.Label()
        Me.lblM13 = New System.Windows.Forms.Label()
        Me.lblM12 = New System.Windows.Forms.Label()
        Me.lblM11 = New System.Windows.Forms.Label()
        Me.lblM10 = New System.Windows.Forms.Label()
        Me.lblM09 = New System.Windows.Forms.Label()
        Me.lblM20 = New System.Windows.Forms.Label()
        Me.lblM19 = New System.Windows.Forms.Label()
        Me.lblM18 = New System.Windows.Forms.Label()
        Me.lblM17 = New System.Windows.Forms.Label()
        Me.ChkT01 = New System.Windows.Forms.CheckBox()
        Me.ChkM01 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ChkM21 = New System.Windows.Forms.CheckBox()
        Me.ChkT21 = New System.Windows.Forms.CheckBox()
        Me.lblM21 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ChkM61 = New System.Windows.Forms.CheckBox()
        Me.ChkT61 = New System.Windows.Forms.CheckBox()
        Me.lblM61 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ChkM41 = New System.Windows.Forms.CheckBox()
        Me.ChkT41 = New System.Windows.Forms.CheckBox()
        Me.lblM41 = New System.Windows.Forms.Label()
        Me.lblM40 = New System.Windows.Forms.Label()
        Me.lblM39 = New System.Windows.Forms.Label()
        Me.lblM38 = New System.Windows.Forms.Label()
        Me.lblM37 = New System.Windows.Forms.Label()
        Me.lblM36 = New System.Windows.Forms.Label()
        Me.lblM35 = New System.Windows.Forms.Label()
        Me.lblM34 = New System.Windows.Forms.Label()
        Me.lblM33 = New System.Windows.Forms.Label()
        Me.lblM32 = New System.Windows.Forms.Label()
        Me.lblM31 = New System.Windows.Forms.Label()
        Me.lblM30 = New System.Windows.Forms.Label()
        Me.lblM29 = New System.Windows.Forms.Label()
        Me.lblM28 = New System.Windows.Forms.Label()
        Me.lblM27 = New System.Windows.Forms.Label()
        Me.lblM26 = New System.Windows.Forms.Label()
        Me.lblM25 = New System.Windows.Forms.Label()
        Me.lblM24 = New System.Windows.Forms.Label()
        Me.lblM23 = New System.Windows.Forms.Label()
        Me.lblM22 = New System.Windows.Forms.Label()
        Me.lblM60 = New System.Windows.Forms.Label()
        Me.lblM59 = New System.Windows.Forms.Label()
        Me.lblM58 = New System.Windows.Forms.Label()
        Me.lblM57 = New System.Windows.Forms.Label()
        Me.lblM56 = New System.Windows.Forms.Label()
        Me.lblM55 = New System.Windows.Forms.Label()
        Me.lblM54 = New System.Windows.Forms.Label()
        Me.lblM53 = New System.Windows.Forms.Label()
        Me.lblM52 = New System.Windows.Forms.Label()
        Me.lblM51 = New System.Windows.Forms.Label()
        Me.lblM50 = New System.Windows.Forms.Label()
        Me.lblM49 = New System.Windows.Forms.Label()
        Me.lblM48 = New System.Windows.Forms.Label()
        Me.lblM47 = New System.Windows.Forms.Label()
        Me.lblM46 = New System.Windows.Forms.Label()
        Me.lblM45 = New System.Windows.Forms.Label()
        Me.lblM44 = New System.Windows.Forms.Label()
        Me.lblM43 = New System.Windows.Forms.Label()
        Me.lblM42 = New System.Windows.Forms.Label()
        Me.lblM80 = New System.Windows.Forms.Label()
        Me.lblM79 = New System.Windows.Forms.Label()
        Me.lblM78 = New System.Windows.Forms.Label()
        Me.lblM77 = New System.Windows.Forms.Label()
        Me.lblM76 = New System.Windows.Forms.Label()
        Me.lblM75 = New System.Windows.Forms.Label()
        Me.lblM74 = New System.Windows.Forms.Label()
        Me.lblM73 = New System.Windows.Forms.Label()
        Me.lblM72 = New System.Windows.Forms.Label()
        Me.lblM71 = New System.Windows.Forms.Label()
        Me.lblM70 = New System.Windows.Forms.Label()
        Me.lblM69 = New System.Windows.Forms.Label()
        Me.lblM68 = New System.Windows.Forms.Label()
        Me.lblM67 = New System.Windows.Forms.Label()
        Me.lblM66 = New System.Windows.Forms.Label()
        Me.lblM65 = New System.Windows.Forms.Label()
        Me.lblM64 = New System.Windows.Forms.Label()
        Me.lblM63 = New System.Windows.Forms.Label()
        Me.lblM62 = New System.Windows.Forms.Label()
        Me.ChkM02 = New System.Windows.Forms.CheckBox()
        Me.ChkT02 = New System.Windows.Forms.CheckBox()
        Me.ChkM04 = New System.Windows.Forms.CheckBox()
        Me.ChkT04 = New System.Windows.Forms.CheckBox()
        Me.ChkM03 = New System.Windows.Forms.CheckBox()
        Me.ChkT03 = New System.Windows.Forms.CheckBox()
        Me.ChkM08 = New System.Windows.Forms.CheckBox()
        Me.ChkT08 = New System.Windows.Forms.CheckBox()
        Me.ChkM07 = New System.Windows.Forms.CheckBox()
        Me.ChkT07 = New System.Windows.Forms.CheckBox()
        Me.ChkM06 = New System.Windows.Forms.CheckBox()
        Me.ChkT06 = New System.Windows.Forms.CheckBox()
        Me.ChkM05 = New System.Windows.Forms.CheckBox()
        Me.ChkT05 = New System.Windows.Forms.CheckBox()
        Me.ChkM16 = New System.Windows.Forms.CheckBox()
        Me.ChkT16 = New System.Windows.Forms.CheckBox()
        Me.ChkM15 = New System.Windows.Forms.CheckBox()
        Me.ChkT15 = New System.Windows.Forms.CheckBox()
        Me.ChkM14 = New System.Windows.Forms.CheckBox()
        Me.ChkT14 = New System.Windows.Forms.CheckBox()
        Me.ChkM13 = New System.Windows.Forms.CheckBox()
        Me.ChkT13 = New System.Windows.Forms.CheckBox()
        Me.ChkM12 = New System.Windows.Forms.CheckBox()
        Me.ChkT12 = New System.Windows.Forms.CheckBox()
        Me.ChkM11 = New System.Windows.Forms.CheckBox()
        Me.ChkT11 = New System.Windows.Forms.CheckBox()
        Me.ChkM10 = New System.Windows.Forms.CheckBox()
        Me.ChkT10 = New System.Windows.Forms.CheckBox()
        Me.ChkM09 = New System.Windows.Forms.CheckBox()
        Me.ChkT09 = New System.Windows.Forms.CheckBox()
        Me.ChkM20 = New System.Windows.Forms.CheckBox()
        Me.ChkT20 = New System.Windows.Forms.CheckBox()
        Me.ChkM19 = New System.Windows.Forms.CheckBox()
        Me.ChkT19 = New System.Windows.Forms.CheckBox()
        Me.ChkM18 = New System.Windows.Forms.CheckBox()
        Me.ChkT18 = New System.Windows.Forms.CheckBox()
        Me.ChkM17 = New System.Windows.Forms.CheckBox()
        Me.ChkT17 = New System.Windows.Forms.CheckBox()
        Me.ChkM40 = New System.Windows.Forms.CheckBox()
        Me.ChkT40 = New System.Windows.Forms.CheckBox()
        Me.ChkM39 = New System.Windows.Forms.CheckBox()
        Me.ChkT39 = New System.Windows.Forms.CheckBox()
        Me.ChkM38 = New System.Windows.Forms.CheckBox()
        Me.ChkT38 = New System.Windows.Forms.CheckBox()
        Me.ChkM37 = New System.Windows.Forms.CheckBox()
        Me.ChkT37 = New System.Windows.Forms.CheckBox()
        Me.ChkM36 = New System.Windows.Forms.CheckBox()
        Me.ChkT36 = New System.Windows.Forms.CheckBox()
        Me.ChkM35 = New System.Windows.Forms.CheckBox()
        Me.ChkT35 = New System.Windows.Forms.CheckBox()
        Me.ChkM34 = New System.Windows.Forms.CheckBox()
        Me.ChkT34 = New System.Windows.Forms.CheckBox()
        Me.ChkM33 = New System.Windows.Forms.CheckBox()
        Me.ChkT33 = New System.Windows.Forms.CheckBox()
        Me.ChkM32 = New System.Windows.Forms.CheckBox()
        Me.ChkT32 = New System.Windows.Forms.CheckBox()
        Me.ChkM31 = New System.Windows.Forms.CheckBox()
        Me.ChkT31 = New System.Windows.Forms.CheckBox()
        Me.ChkM30 = New System.Windows.Forms.CheckBox()
        Me.ChkT30 = New System.Windows.Forms.CheckBox()
        Me.ChkM29 = New System.Windows.Forms.CheckBox()
        Me.ChkT29 = New System.Windows.Forms.CheckBox()
        Me.ChkM28 = New System.Windows.Forms.CheckBox()
        Me.ChkT28 = New System.Windows.Forms.CheckBox()
        Me.ChkM27 = New System.Windows.Forms.CheckBox()
        Me.ChkT27 = New System.Windows.Forms.CheckBox()
        Me.ChkM26 = New System.Windows.Forms.CheckBox()
        Me.ChkT26 = New System.Windows.Forms.CheckBox()
        Me.ChkM25 = New System.Windows.Forms.CheckBox()
        Me.ChkT25 = New System.Windows.Forms.CheckBox()
        Me.ChkM24 = New System.Windows.Forms.CheckBox()
        Me.ChkT24 = New System.Windows.Forms.CheckBox()
        Me.ChkM23 = New System.Windows.Forms.CheckBox()
        Me.ChkT23 = New System.Windows.Forms.CheckBox()
        Me.ChkM22 = New System.Windows.Forms.CheckBox()
        Me.ChkT22 = New System.Windows.Forms.CheckBox()
        Me.ChkM60 = New System.Windows.Forms.CheckBox()
        Me.ChkT60 = New System.Windows.Forms.CheckBox()
        Me.ChkM59 = New System.Windows.Forms.CheckBox()
        Me.ChkT59 = New System.Windows.Forms.CheckBox()
        Me.ChkM58 = New System.Windows.Forms.CheckBox()
        Me.ChkT58 = New System.Windows.Forms.CheckBox()
        Me.ChkM57 = New System.Windows.Forms.CheckBox()
        Me.ChkT57 = New System.Windows.Forms.CheckBox()
        Me.ChkM56 = New System.Windows.Forms.CheckBox()
        Me.ChkT56 = New System.Windows.Forms.CheckBox()
        Me.ChkM55 = New System.Windows.Forms.CheckBox()
        Me.ChkT55 = New System.Windows.Forms.CheckBox()
        Me.ChkM54 = New System.Windows.Forms.CheckBox()
        Me.ChkT54 = New System.Windows.Forms.CheckBox()
        Me.ChkM53 = New System.Windows.Forms.CheckBox()
        Me.ChkT53 = New System.Windows.Forms.CheckBox()
        Me.ChkM52 = New System.Windows.Forms.CheckBox()
        Me.ChkT52 = New System.Windows.Forms.CheckBox()
        Me.ChkM51 = New System.Windows.Forms.CheckBox()
        Me.ChkT51 = New System.Windows.Forms.CheckBox()
        Me.ChkM50 = New System.Windows.Forms.CheckBox()
        Me.ChkT50 = New System.Windows.Forms.CheckBox()
        Me.ChkM49 = New System.Windows.Forms.CheckBox()
        Me.ChkT49 = New System.Windows.Forms.CheckBox()
        Me.ChkM48 = New System.Windows.Forms.CheckBox()
        Me.ChkT48 = New System.Windows.Forms.CheckBox()
        Me.ChkM47 = New System.Windows.Forms.CheckBox()
        Me.ChkT47 = New System.Windows.Forms.CheckBox()
        Me.ChkM46 = New System.Windows.Forms.CheckBox()
        Me.ChkT46 = New System.Windows.Forms.CheckBox()
        Me.ChkM45 = New System.Windows.Forms.CheckBox()
        Me.ChkT45 = New System.Windows.Forms.CheckBox()
        Me.ChkM44 = New System.Windows.Forms.CheckBox()
        Me.ChkT44 = New System.Windows.Forms.CheckBox()
        Me.ChkM43 = New System.Windows.Forms.CheckBox()
        Me.ChkT43 = New System.Windows.Forms.CheckBox()
        Me.ChkM42 = New System.Windows.Forms.CheckBox()
        Me.ChkT42 = New System.Windows.Forms.CheckBox()
        Me.ChkM80 = New System.Windows.Forms.CheckBox()
        Me.ChkT80 = New System.Windows.Forms.CheckBox()
        Me.ChkM79 = New System.Windows.Forms.CheckBox()
        Me.ChkT79 = New System.Windows.Forms.CheckBox()
        Me.ChkM78 = New System.Windows.Forms.CheckBox()
        Me.ChkT78 = New System.Windows.Forms.CheckBox()
        Me.ChkM77 = New System.Windows.Forms.CheckBox()
        Me.ChkT77 = New System.Windows.Forms.CheckBox()
        Me.ChkM76 = New System.Windows.Forms.CheckBox()
        Me.ChkT76 = New System.Windows.Forms.CheckBox()
        Me.ChkM75 = New System.Windows.Forms.CheckBox()
        Me.ChkT75 = New System.Windows.Forms.CheckBox()
        Me.ChkM74 = New System.Windows.Forms.CheckBox()
        Me.ChkT74 = New System.Windows.Forms.CheckBox()
        Me.ChkM73 = New System.Windows.Forms.CheckBox()
        Me.ChkT73 = New System.Windows.Forms.CheckBox()
        Me.ChkM72 = New System.Windows.Forms.CheckBox()
        Me.ChkT72 = New System.Windows.Forms.CheckBox()
        Me.ChkM71 = New System.Windows.Forms.CheckBox()
        Me.ChkT71 = New System.Windows.Forms.CheckBox()
        Me.ChkM70 = New System.Windows.Forms.CheckBox()
        Me.ChkT70 = New System.Windows.Forms.CheckBox()
        Me.ChkM69 = New System.Windows.Forms.CheckBox()
        Me.ChkT69 = New System.Windows.Forms.CheckBox()
        Me.ChkM68 = New System.Windows.Forms.CheckBox()
        Me.ChkT68 = New System.Windows.Forms.CheckBox()
        Me.ChkM67 = New System.Windows.Forms.CheckBox()
        Me.ChkT67 = New System.Windows.Forms.CheckBox()
        Me.ChkM66 = New System.Windows.Forms.CheckBox()
        Me.ChkT66 = New System.Windows.Forms.CheckBox()
        Me.ChkM65 = New System.Windows.Forms.CheckBox()
        Me.ChkT65 = New System.Windows.Forms.CheckBox()
        Me.ChkM64 = New System.Windows.Forms.CheckBox()
        Me.ChkT64 = New System.Windows.Forms.CheckBox()
        Me.ChkM63 = New System.Windows.Forms.CheckBox()
        Me.ChkT63 = New System.Windows.Forms.CheckBox()
        Me.ChkM62 = New System.Windows.Forms.CheckBox()
        Me.ChkT62 = New System.Windows.Forms.CheckBox()
        Me.ChkHeder = New System.Windows.Forms.CheckBox()
        Me.ChkSyobetu = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New NnsTextBox.NnsTextBox()
        Me.txtSyubetu_Nm = New NnsTextBox.NnsTextBox()
        Me.TxtC21 = New NnsTextBox.NnsTextBox()
        Me.TxtC22 = New NnsTextBox.NnsTextBox()
        Me.TxtC24 = New NnsTextBox.NnsTextBox()
        Me.TxtC23 = New NnsTextBox.NnsTextBox()
        Me.TxtC28 = New NnsTextBox.NnsTextBox()
        Me.TxtC27 = New NnsTextBox.NnsTextBox()
        Me.TxtC26 = New NnsTextBox.NnsTextBox()
        Me.TxtC25 = New NnsTextBox.NnsTextBox()
        Me.TxtC30 = New NnsTextBox.NnsTextBox()
        Me.TxtC29 = New NnsTextBox.NnsTextBox()
        Me.TxtC40 = New NnsTextBox.NnsTextBox()
        Me.TxtC39 = New NnsTextBox.NnsTextBox()
        Me.TxtC38 = New NnsTextBox.NnsTextBox()
        Me.TxtC37 = New NnsTextBox.NnsTextBox()
        Me.TxtC36 = New NnsTextBox.NnsTextBox()
        Me.TxtC35 = New NnsTextBox.NnsTextBox()
        Me.TxtC34 = New NnsTextBox.NnsTextBox()
        Me.TxtC33 = New NnsTextBox.NnsTextBox()
        Me.TxtC32 = New NnsTextBox.NnsTextBox()
        Me.TxtC31 = New NnsTextBox.NnsTextBox()
        Me.TxtC60 = New NnsTextBox.NnsTextBox()
        Me.TxtC59 = New NnsTextBox.NnsTextBox()
        Me.TxtC58 = New NnsTextBox.NnsTextBox()
        Me.TxtC57 = New NnsTextBox.NnsTextBox()
        Me.TxtC56 = New NnsTextBox.NnsTextBox()
        Me.TxtC55 = New NnsTextBox.NnsTextBox()
        Me.TxtC54 = New NnsTextBox.NnsTextBox()
        Me.TxtC53 = New NnsTextBox.NnsTextBox()
        Me.TxtC52 = New NnsTextBox.NnsTextBox()
        Me.TxtC51 = New NnsTextBox.NnsTextBox()
        Me.TxtC50 = New NnsTextBox.NnsTextBox()
        Me.TxtC49 = New NnsTextBox.NnsTextBox()
        Me.TxtC48 = New NnsTextBox.NnsTextBox()
        Me.TxtC47 = New NnsTextBox.NnsTextBox()
        Me.TxtC46 = New NnsTextBox.NnsTextBox()
        Me.TxtC45 = New NnsTextBox.NnsTextBox()
        Me.TxtC44 = New NnsTextBox.NnsTextBox()
        Me.TxtC43 = New NnsTextBox.NnsTextBox()
        Me.TxtC42 = New NnsTextBox.NnsTextBox()
        Me.TxtC41 = New NnsTextBox.NnsTextBox()
        Me.TxtC20 = New NnsTextBox.NnsTextBox()
        Me.TxtC19 = New NnsTextBox.NnsTextBox()
        Me.TxtC18 = New NnsTextBox.NnsTextBox()
        Me.TxtC17 = New NnsTextBox.NnsTextBox()
        Me.TxtC16 = New NnsTextBox.NnsTextBox()
        Me.TxtC15 = New NnsTextBox.NnsTextBox()
        Me.TxtC14 = New NnsTextBox.NnsTextBox()
        Me.TxtC13 = New NnsTextBox.NnsTextBox()
        Me.TxtC12 = New NnsTextBox.NnsTextBox()
        Me.TxtC11 = New NnsTextBox.NnsTextBox()
        Me.TxtC10 = New NnsTextBox.NnsTextBox()
        Me.TxtC09 = New NnsTextBox.NnsTextBox()
        Me.TxtC08 = New NnsTextBox.NnsTextBox()
        Me.TxtC07 = New NnsTextBox.NnsTextBox()
        Me.TxtC06 = New NnsTextBox.NnsTextBox()
        Me.TxtC05 = New NnsTextBox.NnsTextBox()
        Me.TxtC04 = New NnsTextBox.NnsTextBox()
        Me.TxtC03 = New NnsTextBox.NnsTextBox()
        Me.TxtC02 = New NnsTextBox.NnsTextBox()
        Me.TxtC01 = New NnsTextBox.NnsTextBox()
        Me.TxtC80 = New NnsTextBox.NnsTextBox()
        Me.TxtC79 = New NnsTextBox.NnsTextBox()
        Me.TxtC78 = New NnsTextBox.NnsTextBox()
        Me.TxtC77 = New NnsTextBox.NnsTextBox()
        Me.TxtC76 = New NnsTextBox.NnsTextBox()
        Me.TxtC75 = New NnsTextBox.NnsTextBox()
        Me.TxtC74 = New NnsTextBox.NnsTextBox()
        Me.TxtC73 = New NnsTextBox.NnsTextBox()
        Me.TxtC72 = New NnsTextBox.NnsTextBox()
        Me.TxtC71 = New NnsTextBox.NnsTextBox()
        Me.TxtC70 = New NnsTextBox.NnsTextBox()
        Me.TxtC69 = New NnsTextBox.NnsTextBox()
        Me.TxtC68 = New NnsTextBox.NnsTextBox()
        Me.TxtC67 = New NnsTextBox.NnsTextBox()
        Me.TxtC66 = New NnsTextBox.NnsTextBox()
        Me.TxtC65 = New NnsTextBox.NnsTextBox()
        Me.TxtC64 = New NnsTextBox.NnsTextBox()
        Me.TxtC63 = New NnsTextBox.NnsTextBox()
        Me.TxtC62 = New NnsTextBox.NnsTextBox()
        Me.TxtC61 = New NnsTextBox.NnsTextBox()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.CntHP = New cntHeadPanel.cntHeadPanel()
        Me.SuspendLayout()
        '
        'lblH1
        '
        Me.lblH1.AutoEllipsis = True
        Me.lblH1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblH1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblH1.Location = New System.Drawing.Point(4, 108)
        Me.lblH1.Name = "lblH1"
        Me.lblH1.Size = New System.Drawing.Size(88, 16)
        Me.lblH1.TabIndex = 2
        Me.lblH1.Tag = "0"
        Me.lblH1.Text = "名称 :"
        Me.lblH1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = "0"
        Me.Label1.Text = "種別 :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "0"
        Me.Label2.Text = "タイトル :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM02
        '
        Me.lblM02.AutoEllipsis = True
        Me.lblM02.CausesValidation = False
        Me.lblM02.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM02.Location = New System.Drawing.Point(8, 231)
        Me.lblM02.Name = "lblM02"
        Me.lblM02.Size = New System.Drawing.Size(88, 16)
        Me.lblM02.TabIndex = 6
        Me.lblM02.Tag = "0"
        Me.lblM02.Text = "名称 :"
        Me.lblM02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM01
        '
        Me.lblM01.AutoEllipsis = True
        Me.lblM01.CausesValidation = False
        Me.lblM01.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM01.Location = New System.Drawing.Point(8, 211)
        Me.lblM01.Name = "lblM01"
        Me.lblM01.Size = New System.Drawing.Size(88, 16)
        Me.lblM01.TabIndex = 5
        Me.lblM01.Tag = "0"
        Me.lblM01.Text = "名称 :"
        Me.lblM01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM01.Visible = False
        '
        'lblM04
        '
        Me.lblM04.AutoEllipsis = True
        Me.lblM04.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM04.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM04.Location = New System.Drawing.Point(8, 271)
        Me.lblM04.Name = "lblM04"
        Me.lblM04.Size = New System.Drawing.Size(88, 16)
        Me.lblM04.TabIndex = 8
        Me.lblM04.Tag = "0"
        Me.lblM04.Text = "名称 :"
        Me.lblM04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM03
        '
        Me.lblM03.AutoEllipsis = True
        Me.lblM03.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM03.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM03.Location = New System.Drawing.Point(8, 251)
        Me.lblM03.Name = "lblM03"
        Me.lblM03.Size = New System.Drawing.Size(88, 16)
        Me.lblM03.TabIndex = 7
        Me.lblM03.Tag = "0"
        Me.lblM03.Text = "名称 :"
        Me.lblM03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM08
        '
        Me.lblM08.AutoEllipsis = True
        Me.lblM08.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM08.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM08.Location = New System.Drawing.Point(8, 351)
        Me.lblM08.Name = "lblM08"
        Me.lblM08.Size = New System.Drawing.Size(88, 16)
        Me.lblM08.TabIndex = 12
        Me.lblM08.Tag = "0"
        Me.lblM08.Text = "名称 :"
        Me.lblM08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM07
        '
        Me.lblM07.AutoEllipsis = True
        Me.lblM07.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM07.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM07.Location = New System.Drawing.Point(8, 331)
        Me.lblM07.Name = "lblM07"
        Me.lblM07.Size = New System.Drawing.Size(88, 16)
        Me.lblM07.TabIndex = 11
        Me.lblM07.Tag = "0"
        Me.lblM07.Text = "名称 :"
        Me.lblM07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM06
        '
        Me.lblM06.AutoEllipsis = True
        Me.lblM06.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM06.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM06.Location = New System.Drawing.Point(8, 311)
        Me.lblM06.Name = "lblM06"
        Me.lblM06.Size = New System.Drawing.Size(88, 16)
        Me.lblM06.TabIndex = 10
        Me.lblM06.Tag = "0"
        Me.lblM06.Text = "名称 :"
        Me.lblM06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM05
        '
        Me.lblM05.AutoEllipsis = True
        Me.lblM05.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM05.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM05.Location = New System.Drawing.Point(8, 291)
        Me.lblM05.Name = "lblM05"
        Me.lblM05.Size = New System.Drawing.Size(88, 16)
        Me.lblM05.TabIndex = 9
        Me.lblM05.Tag = "0"
        Me.lblM05.Text = "名称 :"
        Me.lblM05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM16
        '
        Me.lblM16.AutoEllipsis = True
        Me.lblM16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM16.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM16.Location = New System.Drawing.Point(8, 519)
        Me.lblM16.Name = "lblM16"
        Me.lblM16.Size = New System.Drawing.Size(88, 16)
        Me.lblM16.TabIndex = 20
        Me.lblM16.Tag = "0"
        Me.lblM16.Text = "名称 :"
        Me.lblM16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM15
        '
        Me.lblM15.AutoEllipsis = True
        Me.lblM15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM15.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM15.Location = New System.Drawing.Point(8, 499)
        Me.lblM15.Name = "lblM15"
        Me.lblM15.Size = New System.Drawing.Size(88, 16)
        Me.lblM15.TabIndex = 19
        Me.lblM15.Tag = "0"
        Me.lblM15.Text = "名称 :"
        Me.lblM15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM14
        '
        Me.lblM14.AutoEllipsis = True
        Me.lblM14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM14.Location = New System.Drawing.Point(8, 479)
        Me.lblM14.Name = "lblM14"
        Me.lblM14.Size = New System.Drawing.Size(88, 16)
        Me.lblM14.TabIndex = 18
        Me.lblM14.Tag = "0"
        Me.lblM14.Text = "名称 :"
        Me.lblM14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM13
        '
        Me.lblM13.AutoEllipsis = True
        Me.lblM13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM13.Location = New System.Drawing.Point(8, 459)
        Me.lblM13.Name = "lblM13"
        Me.lblM13.Size = New System.Drawing.Size(88, 16)
        Me.lblM13.TabIndex = 17
        Me.lblM13.Tag = "0"
        Me.lblM13.Text = "名称 :"
        Me.lblM13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM12
        '
        Me.lblM12.AutoEllipsis = True
        Me.lblM12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM12.Location = New System.Drawing.Point(8, 439)
        Me.lblM12.Name = "lblM12"
        Me.lblM12.Size = New System.Drawing.Size(88, 16)
        Me.lblM12.TabIndex = 16
        Me.lblM12.Tag = "0"
        Me.lblM12.Text = "名称 :"
        Me.lblM12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM11
        '
        Me.lblM11.AutoEllipsis = True
        Me.lblM11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM11.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM11.Location = New System.Drawing.Point(8, 419)
        Me.lblM11.Name = "lblM11"
        Me.lblM11.Size = New System.Drawing.Size(88, 16)
        Me.lblM11.TabIndex = 15
        Me.lblM11.Tag = "0"
        Me.lblM11.Text = "名称 :"
        Me.lblM11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM10
        '
        Me.lblM10.AutoEllipsis = True
        Me.lblM10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM10.Location = New System.Drawing.Point(8, 391)
        Me.lblM10.Name = "lblM10"
        Me.lblM10.Size = New System.Drawing.Size(88, 16)
        Me.lblM10.TabIndex = 14
        Me.lblM10.Tag = "0"
        Me.lblM10.Text = "名称 :"
        Me.lblM10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM09
        '
        Me.lblM09.AutoEllipsis = True
        Me.lblM09.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM09.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM09.Location = New System.Drawing.Point(8, 371)
        Me.lblM09.Name = "lblM09"
        Me.lblM09.Size = New System.Drawing.Size(88, 16)
        Me.lblM09.TabIndex = 13
        Me.lblM09.Tag = "0"
        Me.lblM09.Text = "名称 :"
        Me.lblM09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM20
        '
        Me.lblM20.AutoEllipsis = True
        Me.lblM20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM20.Location = New System.Drawing.Point(8, 599)
        Me.lblM20.Name = "lblM20"
        Me.lblM20.Size = New System.Drawing.Size(88, 16)
        Me.lblM20.TabIndex = 24
        Me.lblM20.Tag = "0"
        Me.lblM20.Text = "名称 :"
        Me.lblM20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM19
        '
        Me.lblM19.AutoEllipsis = True
        Me.lblM19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM19.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM19.Location = New System.Drawing.Point(8, 579)
        Me.lblM19.Name = "lblM19"
        Me.lblM19.Size = New System.Drawing.Size(88, 16)
        Me.lblM19.TabIndex = 23
        Me.lblM19.Tag = "0"
        Me.lblM19.Text = "名称 :"
        Me.lblM19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM18
        '
        Me.lblM18.AutoEllipsis = True
        Me.lblM18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM18.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM18.Location = New System.Drawing.Point(8, 559)
        Me.lblM18.Name = "lblM18"
        Me.lblM18.Size = New System.Drawing.Size(88, 16)
        Me.lblM18.TabIndex = 22
        Me.lblM18.Tag = "0"
        Me.lblM18.Text = "名称 :"
        Me.lblM18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM17
        '
        Me.lblM17.AutoEllipsis = True
        Me.lblM17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM17.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM17.Location = New System.Drawing.Point(8, 539)
        Me.lblM17.Name = "lblM17"
        Me.lblM17.Size = New System.Drawing.Size(88, 16)
        Me.lblM17.TabIndex = 21
        Me.lblM17.Tag = "0"
        Me.lblM17.Text = "名称 :"
        Me.lblM17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkT01
        '
        Me.ChkT01.AutoSize = True
        Me.ChkT01.CausesValidation = False
        Me.ChkT01.Location = New System.Drawing.Point(108, 213)
        Me.ChkT01.Name = "ChkT01"
        Me.ChkT01.Size = New System.Drawing.Size(15, 14)
        Me.ChkT01.TabIndex = 4
        Me.ChkT01.Tag = "0"
        Me.ChkT01.UseVisualStyleBackColor = True
        Me.ChkT01.Visible = False
        '
        'ChkM01
        '
        Me.ChkM01.AutoSize = True
        Me.ChkM01.CausesValidation = False
        Me.ChkM01.Location = New System.Drawing.Point(208, 213)
        Me.ChkM01.Name = "ChkM01"
        Me.ChkM01.Size = New System.Drawing.Size(15, 14)
        Me.ChkM01.TabIndex = 6
        Me.ChkM01.Tag = "0"
        Me.ChkM01.UseVisualStyleBackColor = True
        Me.ChkM01.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(100, 184)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 20)
        Me.Label26.TabIndex = 40
        Me.Label26.Tag = "0"
        Me.Label26.Text = "対象"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(136, 184)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 20)
        Me.Label23.TabIndex = 41
        Me.Label23.Tag = "0"
        Me.Label23.Text = "　　　列"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(188, 184)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 20)
        Me.Label24.TabIndex = 42
        Me.Label24.Tag = "0"
        Me.Label24.Text = "ＭＦﾁｪｯｸ"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(440, 184)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 20)
        Me.Label25.TabIndex = 49
        Me.Label25.Tag = "0"
        Me.Label25.Text = "ＭＦﾁｪｯｸ"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(388, 184)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 20)
        Me.Label27.TabIndex = 48
        Me.Label27.Tag = "0"
        Me.Label27.Text = "　　　列"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(352, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 20)
        Me.Label28.TabIndex = 47
        Me.Label28.Tag = "0"
        Me.Label28.Text = "対象"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkM21
        '
        Me.ChkM21.AutoSize = True
        Me.ChkM21.Location = New System.Drawing.Point(460, 213)
        Me.ChkM21.Name = "ChkM21"
        Me.ChkM21.Size = New System.Drawing.Size(15, 14)
        Me.ChkM21.TabIndex = 66
        Me.ChkM21.Tag = "0"
        Me.ChkM21.UseVisualStyleBackColor = True
        Me.ChkM21.Visible = False
        '
        'ChkT21
        '
        Me.ChkT21.AutoSize = True
        Me.ChkT21.Location = New System.Drawing.Point(360, 213)
        Me.ChkT21.Name = "ChkT21"
        Me.ChkT21.Size = New System.Drawing.Size(15, 14)
        Me.ChkT21.TabIndex = 64
        Me.ChkT21.Tag = "0"
        Me.ChkT21.UseVisualStyleBackColor = True
        '
        'lblM21
        '
        Me.lblM21.AutoEllipsis = True
        Me.lblM21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM21.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM21.Location = New System.Drawing.Point(260, 211)
        Me.lblM21.Name = "lblM21"
        Me.lblM21.Size = New System.Drawing.Size(88, 16)
        Me.lblM21.TabIndex = 43
        Me.lblM21.Tag = "0"
        Me.lblM21.Text = "名称 :"
        Me.lblM21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(944, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 20)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "ＭＦﾁｪｯｸ"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label30.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(892, 184)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 20)
        Me.Label31.TabIndex = 55
        Me.Label31.Text = "カラム"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(856, 184)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 20)
        Me.Label32.TabIndex = 54
        Me.Label32.Text = "対象"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label32.Visible = False
        '
        'ChkM61
        '
        Me.ChkM61.AutoSize = True
        Me.ChkM61.Location = New System.Drawing.Point(964, 213)
        Me.ChkM61.Name = "ChkM61"
        Me.ChkM61.Size = New System.Drawing.Size(15, 14)
        Me.ChkM61.TabIndex = 187
        Me.ChkM61.Tag = "0"
        Me.ChkM61.UseVisualStyleBackColor = True
        Me.ChkM61.Visible = False
        '
        'ChkT61
        '
        Me.ChkT61.AutoSize = True
        Me.ChkT61.Location = New System.Drawing.Point(864, 213)
        Me.ChkT61.Name = "ChkT61"
        Me.ChkT61.Size = New System.Drawing.Size(15, 14)
        Me.ChkT61.TabIndex = 185
        Me.ChkT61.Tag = "0"
        Me.ChkT61.UseVisualStyleBackColor = True
        Me.ChkT61.Visible = False
        '
        'lblM61
        '
        Me.lblM61.AutoEllipsis = True
        Me.lblM61.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM61.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM61.Location = New System.Drawing.Point(764, 211)
        Me.lblM61.Name = "lblM61"
        Me.lblM61.Size = New System.Drawing.Size(88, 16)
        Me.lblM61.TabIndex = 50
        Me.lblM61.Tag = "0"
        Me.lblM61.Text = "名称 :"
        Me.lblM61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM61.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoEllipsis = True
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(692, 184)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(52, 20)
        Me.Label34.TabIndex = 63
        Me.Label34.Tag = "0"
        Me.Label34.Text = "ＭＦﾁｪｯｸ"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label34.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(640, 184)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 20)
        Me.Label35.TabIndex = 62
        Me.Label35.Tag = "0"
        Me.Label35.Text = "　　　列"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label35.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(604, 184)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 20)
        Me.Label36.TabIndex = 61
        Me.Label36.Tag = "0"
        Me.Label36.Text = "対象"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label36.Visible = False
        '
        'ChkM41
        '
        Me.ChkM41.AutoSize = True
        Me.ChkM41.Location = New System.Drawing.Point(712, 213)
        Me.ChkM41.Name = "ChkM41"
        Me.ChkM41.Size = New System.Drawing.Size(15, 14)
        Me.ChkM41.TabIndex = 126
        Me.ChkM41.Tag = "0"
        Me.ChkM41.UseVisualStyleBackColor = True
        Me.ChkM41.Visible = False
        '
        'ChkT41
        '
        Me.ChkT41.AutoSize = True
        Me.ChkT41.Location = New System.Drawing.Point(612, 213)
        Me.ChkT41.Name = "ChkT41"
        Me.ChkT41.Size = New System.Drawing.Size(15, 14)
        Me.ChkT41.TabIndex = 124
        Me.ChkT41.Tag = "0"
        Me.ChkT41.UseVisualStyleBackColor = True
        Me.ChkT41.Visible = False
        '
        'lblM41
        '
        Me.lblM41.AutoEllipsis = True
        Me.lblM41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM41.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM41.Location = New System.Drawing.Point(512, 211)
        Me.lblM41.Name = "lblM41"
        Me.lblM41.Size = New System.Drawing.Size(88, 16)
        Me.lblM41.TabIndex = 57
        Me.lblM41.Tag = "0"
        Me.lblM41.Text = "名称 :"
        Me.lblM41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM41.Visible = False
        '
        'lblM40
        '
        Me.lblM40.AutoEllipsis = True
        Me.lblM40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM40.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM40.Location = New System.Drawing.Point(260, 599)
        Me.lblM40.Name = "lblM40"
        Me.lblM40.Size = New System.Drawing.Size(88, 16)
        Me.lblM40.TabIndex = 82
        Me.lblM40.Tag = "0"
        Me.lblM40.Text = "名称 :"
        Me.lblM40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM40.Visible = False
        '
        'lblM39
        '
        Me.lblM39.AutoEllipsis = True
        Me.lblM39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM39.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM39.Location = New System.Drawing.Point(260, 579)
        Me.lblM39.Name = "lblM39"
        Me.lblM39.Size = New System.Drawing.Size(88, 16)
        Me.lblM39.TabIndex = 81
        Me.lblM39.Tag = "0"
        Me.lblM39.Text = "名称 :"
        Me.lblM39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM39.Visible = False
        '
        'lblM38
        '
        Me.lblM38.AutoEllipsis = True
        Me.lblM38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM38.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM38.Location = New System.Drawing.Point(260, 559)
        Me.lblM38.Name = "lblM38"
        Me.lblM38.Size = New System.Drawing.Size(88, 16)
        Me.lblM38.TabIndex = 80
        Me.lblM38.Tag = "0"
        Me.lblM38.Text = "名称 :"
        Me.lblM38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM38.Visible = False
        '
        'lblM37
        '
        Me.lblM37.AutoEllipsis = True
        Me.lblM37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM37.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM37.Location = New System.Drawing.Point(260, 539)
        Me.lblM37.Name = "lblM37"
        Me.lblM37.Size = New System.Drawing.Size(88, 16)
        Me.lblM37.TabIndex = 79
        Me.lblM37.Tag = "0"
        Me.lblM37.Text = "名称 :"
        Me.lblM37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM37.Visible = False
        '
        'lblM36
        '
        Me.lblM36.AutoEllipsis = True
        Me.lblM36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM36.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM36.Location = New System.Drawing.Point(260, 519)
        Me.lblM36.Name = "lblM36"
        Me.lblM36.Size = New System.Drawing.Size(88, 16)
        Me.lblM36.TabIndex = 78
        Me.lblM36.Tag = "0"
        Me.lblM36.Text = "名称 :"
        Me.lblM36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM36.Visible = False
        '
        'lblM35
        '
        Me.lblM35.AutoEllipsis = True
        Me.lblM35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM35.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM35.Location = New System.Drawing.Point(260, 499)
        Me.lblM35.Name = "lblM35"
        Me.lblM35.Size = New System.Drawing.Size(88, 16)
        Me.lblM35.TabIndex = 77
        Me.lblM35.Tag = "0"
        Me.lblM35.Text = "名称 :"
        Me.lblM35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM35.Visible = False
        '
        'lblM34
        '
        Me.lblM34.AutoEllipsis = True
        Me.lblM34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM34.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM34.Location = New System.Drawing.Point(260, 479)
        Me.lblM34.Name = "lblM34"
        Me.lblM34.Size = New System.Drawing.Size(88, 16)
        Me.lblM34.TabIndex = 76
        Me.lblM34.Tag = "0"
        Me.lblM34.Text = "名称 :"
        Me.lblM34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM34.Visible = False
        '
        'lblM33
        '
        Me.lblM33.AutoEllipsis = True
        Me.lblM33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM33.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM33.Location = New System.Drawing.Point(260, 459)
        Me.lblM33.Name = "lblM33"
        Me.lblM33.Size = New System.Drawing.Size(88, 16)
        Me.lblM33.TabIndex = 75
        Me.lblM33.Tag = "0"
        Me.lblM33.Text = "名称 :"
        Me.lblM33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM33.Visible = False
        '
        'lblM32
        '
        Me.lblM32.AutoEllipsis = True
        Me.lblM32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM32.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM32.Location = New System.Drawing.Point(260, 439)
        Me.lblM32.Name = "lblM32"
        Me.lblM32.Size = New System.Drawing.Size(88, 16)
        Me.lblM32.TabIndex = 74
        Me.lblM32.Tag = "0"
        Me.lblM32.Text = "名称 :"
        Me.lblM32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM32.Visible = False
        '
        'lblM31
        '
        Me.lblM31.AutoEllipsis = True
        Me.lblM31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM31.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM31.Location = New System.Drawing.Point(260, 419)
        Me.lblM31.Name = "lblM31"
        Me.lblM31.Size = New System.Drawing.Size(88, 16)
        Me.lblM31.TabIndex = 73
        Me.lblM31.Tag = "0"
        Me.lblM31.Text = "名称 :"
        Me.lblM31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM30
        '
        Me.lblM30.AutoEllipsis = True
        Me.lblM30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM30.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM30.Location = New System.Drawing.Point(260, 391)
        Me.lblM30.Name = "lblM30"
        Me.lblM30.Size = New System.Drawing.Size(88, 16)
        Me.lblM30.TabIndex = 72
        Me.lblM30.Tag = "0"
        Me.lblM30.Text = "名称 :"
        Me.lblM30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM29
        '
        Me.lblM29.AutoEllipsis = True
        Me.lblM29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM29.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM29.Location = New System.Drawing.Point(260, 371)
        Me.lblM29.Name = "lblM29"
        Me.lblM29.Size = New System.Drawing.Size(88, 16)
        Me.lblM29.TabIndex = 71
        Me.lblM29.Tag = "0"
        Me.lblM29.Text = "名称 :"
        Me.lblM29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM28
        '
        Me.lblM28.AutoEllipsis = True
        Me.lblM28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.InitializeItemLabels()
        Me.InitializeCheckBoxes()
        Me.InitializeColumnBoxes21To60()
        Me.InitializeColumnBoxes01To20And66To80()
        Me.InitializePanelsAndForm()

    End Sub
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

    Friend WithEvents lblH1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblM02 As System.Windows.Forms.Label
    Friend WithEvents lblM01 As System.Windows.Forms.Label
    Friend WithEvents lblM04 As System.Windows.Forms.Label
    Friend WithEvents lblM03 As System.Windows.Forms.Label
    Friend WithEvents lblM08 As System.Windows.Forms.Label
    Friend WithEvents lblM07 As System.Windows.Forms.Label
    Friend WithEvents lblM06 As System.Windows.Forms.Label
    Friend WithEvents lblM05 As System.Windows.Forms.Label
    Friend WithEvents lblM16 As System.Windows.Forms.Label
    Friend WithEvents lblM15 As System.Windows.Forms.Label
    Friend WithEvents lblM14 As System.Windows.Forms.Label
    Friend WithEvents lblM13 As System.Windows.Forms.Label
    Friend WithEvents lblM12 As System.Windows.Forms.Label
    Friend WithEvents lblM11 As System.Windows.Forms.Label
    Friend WithEvents lblM10 As System.Windows.Forms.Label
    Friend WithEvents lblM09 As System.Windows.Forms.Label
    Friend WithEvents lblM20 As System.Windows.Forms.Label
    Friend WithEvents lblM19 As System.Windows.Forms.Label
    Friend WithEvents lblM18 As System.Windows.Forms.Label
    Friend WithEvents lblM17 As System.Windows.Forms.Label
    Friend WithEvents ChkT01 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM01 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ChkM21 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT21 As System.Windows.Forms.CheckBox
    Friend WithEvents lblM21 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ChkM61 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT61 As System.Windows.Forms.CheckBox
    Friend WithEvents lblM61 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ChkM41 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT41 As System.Windows.Forms.CheckBox
    Friend WithEvents lblM41 As System.Windows.Forms.Label
    Friend WithEvents lblM40 As System.Windows.Forms.Label
    Friend WithEvents lblM39 As System.Windows.Forms.Label
    Friend WithEvents lblM38 As System.Windows.Forms.Label
    Friend WithEvents lblM37 As System.Windows.Forms.Label
    Friend WithEvents lblM36 As System.Windows.Forms.Label
    Friend WithEvents lblM35 As System.Windows.Forms.Label
    Friend WithEvents lblM34 As System.Windows.Forms.Label
    Friend WithEvents lblM33 As System.Windows.Forms.Label
    Friend WithEvents lblM32 As System.Windows.Forms.Label
    Friend WithEvents lblM31 As System.Windows.Forms.Label
    Friend WithEvents lblM30 As System.Windows.Forms.Label
    Friend WithEvents lblM29 As System.Windows.Forms.Label
    Friend WithEvents lblM28 As System.Windows.Forms.Label
    Friend WithEvents lblM27 As System.Windows.Forms.Label
    Friend WithEvents lblM26 As System.Windows.Forms.Label
    Friend WithEvents lblM25 As System.Windows.Forms.Label
    Friend WithEvents lblM24 As System.Windows.Forms.Label
    Friend WithEvents lblM23 As System.Windows.Forms.Label
    Friend WithEvents lblM22 As System.Windows.Forms.Label
    Friend WithEvents lblM60 As System.Windows.Forms.Label
    Friend WithEvents lblM59 As System.Windows.Forms.Label
    Friend WithEvents lblM58 As System.Windows.Forms.Label
    Friend WithEvents lblM57 As System.Windows.Forms.Label
    Friend WithEvents lblM56 As System.Windows.Forms.Label
    Friend WithEvents lblM55 As System.Windows.Forms.Label
    Friend WithEvents lblM54 As System.Windows.Forms.Label
    Friend WithEvents lblM53 As System.Windows.Forms.Label
    Friend WithEvents lblM52 As System.Windows.Forms.Label
    Friend WithEvents lblM51 As System.Windows.Forms.Label
    Friend WithEvents lblM50 As System.Windows.Forms.Label
    Friend WithEvents lblM49 As System.Windows.Forms.Label
    Friend WithEvents lblM48 As System.Windows.Forms.Label
    Friend WithEvents lblM47 As System.Windows.Forms.Label
    Friend WithEvents lblM46 As System.Windows.Forms.Label
    Friend WithEvents lblM45 As System.Windows.Forms.Label
    Friend WithEvents lblM44 As System.Windows.Forms.Label
    Friend WithEvents lblM43 As System.Windows.Forms.Label
    Friend WithEvents lblM42 As System.Windows.Forms.Label
    Friend WithEvents lblM80 As System.Windows.Forms.Label
    Friend WithEvents lblM79 As System.Windows.Forms.Label
    Friend WithEvents lblM78 As System.Windows.Forms.Label
    Friend WithEvents lblM77 As System.Windows.Forms.Label
    Friend WithEvents lblM76 As System.Windows.Forms.Label
    Friend WithEvents lblM75 As System.Windows.Forms.Label
    Friend WithEvents lblM74 As System.Windows.Forms.Label
    Friend WithEvents lblM73 As System.Windows.Forms.Label
    Friend WithEvents lblM72 As System.Windows.Forms.Label
    Friend WithEvents lblM71 As System.Windows.Forms.Label
    Friend WithEvents lblM70 As System.Windows.Forms.Label
    Friend WithEvents lblM69 As System.Windows.Forms.Label
    Friend WithEvents lblM68 As System.Windows.Forms.Label
    Friend WithEvents lblM67 As System.Windows.Forms.Label
    Friend WithEvents lblM66 As System.Windows.Forms.Label
    Friend WithEvents lblM65 As System.Windows.Forms.Label
    Friend WithEvents lblM64 As System.Windows.Forms.Label
    Friend WithEvents lblM63 As System.Windows.Forms.Label
    Friend WithEvents lblM62 As System.Windows.Forms.Label
    Friend WithEvents ChkM02 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT02 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM04 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT04 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM03 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT03 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM08 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT08 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM07 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT07 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM06 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT06 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM05 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT05 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM16 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT16 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM15 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT15 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM14 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT14 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM13 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT13 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM12 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT12 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM11 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT11 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM10 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT10 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM09 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT09 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM20 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT20 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM19 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT19 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM18 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT18 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM17 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT17 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM40 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT40 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM39 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT39 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM38 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT38 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM37 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT37 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM36 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT36 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM35 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT35 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM34 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT34 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM33 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT33 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM32 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT32 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM31 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT31 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM30 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT30 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM29 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT29 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM28 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT28 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM27 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT27 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM26 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT26 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM25 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT25 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM24 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT24 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM23 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT23 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM22 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT22 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM60 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT60 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM59 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT59 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM58 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT58 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM57 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT57 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM56 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT56 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM55 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT55 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM54 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT54 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM53 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT53 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM52 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT52 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM51 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT51 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM50 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT50 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM49 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT49 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM48 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT48 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM47 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT47 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM46 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT46 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM45 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT45 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM44 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT44 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM43 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT43 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM42 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT42 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM80 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT80 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM79 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT79 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM78 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT78 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM77 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT77 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM76 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT76 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM75 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT75 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM74 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT74 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM73 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT73 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM72 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT72 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM71 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT71 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM70 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT70 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM69 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT69 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM68 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT68 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM67 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT67 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM66 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT66 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM65 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT65 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM64 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT64 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM63 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT63 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkM62 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkT62 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHeder As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSyobetu As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As NnsTextBox.NnsTextBox
    Friend WithEvents txtSyubetu_Nm As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC21 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC22 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC24 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC23 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC28 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC27 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC26 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC25 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC30 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC29 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC40 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC39 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC38 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC37 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC36 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC35 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC34 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC33 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC32 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC31 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC60 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC59 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC58 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC57 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC56 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC55 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC54 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC53 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC52 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC51 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC50 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC49 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC48 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC47 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC46 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC45 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC44 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC43 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC42 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC41 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC20 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC19 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC18 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC17 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC16 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC15 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC14 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC13 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC12 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC11 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC10 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC09 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC08 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC07 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC06 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC05 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC04 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC03 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC02 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC01 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC80 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC79 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC78 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC77 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC76 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC75 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC74 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC73 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC72 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC71 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC70 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC69 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC68 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC67 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC66 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC65 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC64 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC63 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC62 As NnsTextBox.NnsTextBox
    Friend WithEvents TxtC61 As NnsTextBox.NnsTextBox
    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents CntHP As cntHeadPanel.cntHeadPanel
End Class

Partial Public Class FrmH0791QF_変更

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializePanelsAndForm()
        '
        'TxtC66
        '
        Me.TxtC66.TabIndex = 201
        Me.TxtC66.Tag = "0"
        Me.TxtC66.Text = "123"
        Me.TxtC66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC66.Visible = False
        '
        'TxtC65
        '
        Me.TxtC65.Location = New System.Drawing.Point(900, 288)
        Me.TxtC65.Name = "TxtC65"
        Me.TxtC65.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.FullByteOnly
        Me.TxtC65.NnsDecimal = 0
        Me.TxtC65.NnsDefault = ""
        Me.TxtC65.NnsErrValue = False
        Me.TxtC65.NnsExitCheck = True
        Me.TxtC65.NnsFormat = ""
        Me.TxtC65.NnsMaxByte = 3
        Me.TxtC65.NnsMaxValue = CType(999, Long)
        Me.TxtC65.NnsMinValue = CType(0, Long)
        Me.TxtC65.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumOnly
        Me.TxtC65.NnsMsg = ""
        Me.TxtC65.NnsNextFocus = True
        Me.TxtC65.NnsOnlyChar = ""
        Me.TxtC65.NnsSelAll = True
        Me.TxtC65.Nnsﾏｲﾅｽ = False
        Me.TxtC65.Size = New System.Drawing.Size(36, 19)
        Me.TxtC65.TabIndex = 198
        Me.TxtC65.Tag = "0"
        Me.TxtC65.Text = "123"
        Me.TxtC65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC65.Visible = False
        '
        'TxtC64
        '
        Me.TxtC64.Location = New System.Drawing.Point(900, 268)
        Me.TxtC64.Name = "TxtC64"
        Me.TxtC64.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.FullByteOnly
        Me.TxtC64.NnsDecimal = 0
        Me.TxtC64.NnsDefault = ""
        Me.TxtC64.NnsErrValue = False
        Me.TxtC64.NnsExitCheck = True
        Me.TxtC64.NnsFormat = ""
        Me.TxtC64.NnsMaxByte = 3
        Me.TxtC64.NnsMaxValue = CType(999, Long)
        Me.TxtC64.NnsMinValue = CType(0, Long)
        Me.TxtC64.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumOnly
        Me.TxtC64.NnsMsg = ""
        Me.TxtC64.NnsNextFocus = True
        Me.TxtC64.NnsOnlyChar = ""
        Me.TxtC64.NnsSelAll = True
        Me.TxtC64.Nnsﾏｲﾅｽ = False
        Me.TxtC64.Size = New System.Drawing.Size(36, 19)
        Me.TxtC64.TabIndex = 195
        Me.TxtC64.Tag = "0"
        Me.TxtC64.Text = "123"
        Me.TxtC64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC64.Visible = False
        '
        'TxtC63
        '
        Me.TxtC63.Location = New System.Drawing.Point(900, 248)
        Me.TxtC63.Name = "TxtC63"
        Me.TxtC63.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.FullByteOnly
        Me.TxtC63.NnsDecimal = 0
        Me.TxtC63.NnsDefault = ""
        Me.TxtC63.NnsErrValue = False
        Me.TxtC63.NnsExitCheck = True
        Me.TxtC63.NnsFormat = ""
        Me.TxtC63.NnsMaxByte = 3
        Me.TxtC63.NnsMaxValue = CType(999, Long)
        Me.TxtC63.NnsMinValue = CType(0, Long)
        Me.TxtC63.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumOnly
        Me.TxtC63.NnsMsg = ""
        Me.TxtC63.NnsNextFocus = True
        Me.TxtC63.NnsOnlyChar = ""
        Me.TxtC63.NnsSelAll = True
        Me.TxtC63.Nnsﾏｲﾅｽ = False
        Me.TxtC63.Size = New System.Drawing.Size(36, 19)
        Me.TxtC63.TabIndex = 192
        Me.TxtC63.Tag = "0"
        Me.TxtC63.Text = "123"
        Me.TxtC63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC63.Visible = False
        '
        'TxtC62
        '
        Me.TxtC62.Location = New System.Drawing.Point(900, 228)
        Me.TxtC62.Name = "TxtC62"
        Me.TxtC62.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.FullByteOnly
        Me.TxtC62.NnsDecimal = 0
        Me.TxtC62.NnsDefault = ""
        Me.TxtC62.NnsErrValue = False
        Me.TxtC62.NnsExitCheck = True
        Me.TxtC62.NnsFormat = ""
        Me.TxtC62.NnsMaxByte = 3
        Me.TxtC62.NnsMaxValue = CType(999, Long)
        Me.TxtC62.NnsMinValue = CType(0, Long)
        Me.TxtC62.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumOnly
        Me.TxtC62.NnsMsg = ""
        Me.TxtC62.NnsNextFocus = True
        Me.TxtC62.NnsOnlyChar = ""
        Me.TxtC62.NnsSelAll = True
        Me.TxtC62.Nnsﾏｲﾅｽ = False
        Me.TxtC62.Size = New System.Drawing.Size(36, 19)
        Me.TxtC62.TabIndex = 189
        Me.TxtC62.Tag = "0"
        Me.TxtC62.Text = "123"
        Me.TxtC62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC62.Visible = False
        '
        'TxtC61
        '
        Me.TxtC61.Location = New System.Drawing.Point(900, 208)
        Me.TxtC61.Name = "TxtC61"
        Me.TxtC61.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.FullByteOnly
        Me.TxtC61.NnsDecimal = 0
        Me.TxtC61.NnsDefault = ""
        Me.TxtC61.NnsErrValue = False
        Me.TxtC61.NnsExitCheck = True
        Me.TxtC61.NnsFormat = ""
        Me.TxtC61.NnsMaxByte = 3
        Me.TxtC61.NnsMaxValue = CType(999, Long)
        Me.TxtC61.NnsMinValue = CType(0, Long)
        Me.TxtC61.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumOnly
        Me.TxtC61.NnsMsg = ""
        Me.TxtC61.NnsNextFocus = True
        Me.TxtC61.NnsOnlyChar = ""
        Me.TxtC61.NnsSelAll = True
        Me.TxtC61.Nnsﾏｲﾅｽ = False
        Me.TxtC61.Size = New System.Drawing.Size(36, 19)
        Me.TxtC61.TabIndex = 186
        Me.TxtC61.Tag = "0"
        Me.TxtC61.Text = "123"
        Me.TxtC61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC61.Visible = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 632)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1032, 100)
        Me.CntFP.TabIndex = 353
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, 0)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 100)
        Me.CntHP.TabIndex = 354
        '
        'FrmH0791QF_変更
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 732)
        Me.ControlBox = False
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.TxtC80)
        Me.Controls.Add(Me.TxtC79)
        Me.Controls.Add(Me.TxtC78)
        Me.Controls.Add(Me.TxtC77)
        Me.Controls.Add(Me.TxtC76)
        Me.Controls.Add(Me.TxtC75)
        Me.Controls.Add(Me.TxtC74)
        Me.Controls.Add(Me.TxtC73)
        Me.Controls.Add(Me.TxtC72)
        Me.Controls.Add(Me.TxtC71)
        Me.Controls.Add(Me.TxtC70)
        Me.Controls.Add(Me.TxtC69)
        Me.Controls.Add(Me.TxtC68)
        Me.Controls.Add(Me.TxtC67)
        Me.Controls.Add(Me.TxtC66)
        Me.Controls.Add(Me.TxtC65)
        Me.Controls.Add(Me.TxtC64)
        Me.Controls.Add(Me.TxtC63)
        Me.Controls.Add(Me.TxtC62)
        Me.Controls.Add(Me.TxtC61)
        Me.Controls.Add(Me.TxtC20)
        Me.Controls.Add(Me.TxtC19)
        Me.Controls.Add(Me.TxtC18)
        Me.Controls.Add(Me.TxtC17)
        Me.Controls.Add(Me.TxtC16)
        Me.Controls.Add(Me.TxtC15)
        Me.Controls.Add(Me.TxtC14)
        Me.Controls.Add(Me.TxtC13)
        Me.Controls.Add(Me.TxtC12)
        Me.Controls.Add(Me.TxtC11)
        Me.Controls.Add(Me.TxtC10)
        Me.Controls.Add(Me.TxtC09)
        Me.Controls.Add(Me.TxtC08)
        Me.Controls.Add(Me.TxtC07)
        Me.Controls.Add(Me.TxtC06)
        Me.Controls.Add(Me.TxtC05)
        Me.Controls.Add(Me.TxtC04)
        Me.Controls.Add(Me.TxtC03)
        Me.Controls.Add(Me.TxtC02)
        Me.Controls.Add(Me.TxtC01)
        Me.Controls.Add(Me.TxtC60)
        Me.Controls.Add(Me.TxtC59)
        Me.Controls.Add(Me.TxtC58)
        Me.Controls.Add(Me.TxtC57)
        Me.Controls.Add(Me.TxtC56)
        Me.Controls.Add(Me.TxtC55)
        Me.Controls.Add(Me.TxtC54)
        Me.Controls.Add(Me.TxtC53)
        Me.Controls.Add(Me.TxtC52)
        Me.Controls.Add(Me.TxtC51)
        Me.Controls.Add(Me.TxtC50)
        Me.Controls.Add(Me.TxtC49)
        Me.Controls.Add(Me.TxtC48)
        Me.Controls.Add(Me.TxtC47)
        Me.Controls.Add(Me.TxtC46)
        Me.Controls.Add(Me.TxtC45)
        Me.Controls.Add(Me.TxtC44)
        Me.Controls.Add(Me.TxtC43)
        Me.Controls.Add(Me.TxtC42)
        Me.Controls.Add(Me.TxtC41)
        Me.Controls.Add(Me.TxtC40)
        Me.Controls.Add(Me.TxtC39)
        Me.Controls.Add(Me.TxtC38)
        Me.Controls.Add(Me.TxtC37)
        Me.Controls.Add(Me.TxtC36)
        Me.Controls.Add(Me.TxtC35)
        Me.Controls.Add(Me.TxtC34)
        Me.Controls.Add(Me.TxtC33)
        Me.Controls.Add(Me.TxtC32)
        Me.Controls.Add(Me.TxtC31)
        Me.Controls.Add(Me.TxtC30)
        Me.Controls.Add(Me.TxtC29)
        Me.Controls.Add(Me.TxtC28)
        Me.Controls.Add(Me.TxtC27)
        Me.Controls.Add(Me.TxtC26)
        Me.Controls.Add(Me.TxtC25)
        Me.Controls.Add(Me.TxtC24)
        Me.Controls.Add(Me.TxtC23)
        Me.Controls.Add(Me.TxtC22)
        Me.Controls.Add(Me.TxtC21)
        Me.Controls.Add(Me.txtSyubetu_Nm)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ChkHeder)
        Me.Controls.Add(Me.ChkSyobetu)
        Me.Controls.Add(Me.ChkM80)
        Me.Controls.Add(Me.ChkT80)
        Me.Controls.Add(Me.ChkM79)
        Me.Controls.Add(Me.ChkT79)
        Me.Controls.Add(Me.ChkM78)
        Me.Controls.Add(Me.ChkT78)
        Me.Controls.Add(Me.ChkM77)
        Me.Controls.Add(Me.ChkT77)
        Me.Controls.Add(Me.ChkM76)
        Me.Controls.Add(Me.ChkT76)
        Me.Controls.Add(Me.ChkM75)
        Me.Controls.Add(Me.ChkT75)
        Me.Controls.Add(Me.ChkM74)
        Me.Controls.Add(Me.ChkT74)
        Me.Controls.Add(Me.ChkM73)
        Me.Controls.Add(Me.ChkT73)
        Me.Controls.Add(Me.ChkM72)
        Me.Controls.Add(Me.ChkT72)
        Me.Controls.Add(Me.ChkM71)
        Me.Controls.Add(Me.ChkT71)
        Me.Controls.Add(Me.ChkM70)
        Me.Controls.Add(Me.ChkT70)
        Me.Controls.Add(Me.ChkM69)
        Me.Controls.Add(Me.ChkT69)
        Me.Controls.Add(Me.ChkM68)
        Me.Controls.Add(Me.ChkT68)
        Me.Controls.Add(Me.ChkM67)
        Me.Controls.Add(Me.ChkT67)
        Me.Controls.Add(Me.ChkM66)
        Me.Controls.Add(Me.ChkT66)
        Me.Controls.Add(Me.ChkM65)
        Me.Controls.Add(Me.ChkT65)
        Me.Controls.Add(Me.ChkM64)
        Me.Controls.Add(Me.ChkT64)
        Me.Controls.Add(Me.ChkM63)
        Me.Controls.Add(Me.ChkT63)
        Me.Controls.Add(Me.ChkM62)
        Me.Controls.Add(Me.ChkT62)
        Me.Controls.Add(Me.ChkM60)
        Me.Controls.Add(Me.ChkT60)
        Me.Controls.Add(Me.ChkM59)
        Me.Controls.Add(Me.ChkT59)
        Me.Controls.Add(Me.ChkM58)
        Me.Controls.Add(Me.ChkT58)
        Me.Controls.Add(Me.ChkM57)
        Me.Controls.Add(Me.ChkT57)
        Me.Controls.Add(Me.ChkM56)
        Me.Controls.Add(Me.ChkT56)
        Me.Controls.Add(Me.ChkM55)
        Me.Controls.Add(Me.ChkT55)
        Me.Controls.Add(Me.ChkM54)
        Me.Controls.Add(Me.ChkT54)
        Me.Controls.Add(Me.ChkM53)
        Me.Controls.Add(Me.ChkT53)
        Me.Controls.Add(Me.ChkM52)
        Me.Controls.Add(Me.ChkT52)
        Me.Controls.Add(Me.ChkM51)
        Me.Controls.Add(Me.ChkT51)
        Me.Controls.Add(Me.ChkM50)
        Me.Controls.Add(Me.ChkT50)
        Me.Controls.Add(Me.ChkM49)
        Me.Controls.Add(Me.ChkT49)
        Me.Controls.Add(Me.ChkM48)
        Me.Controls.Add(Me.ChkT48)
        Me.Controls.Add(Me.ChkM47)
        Me.Controls.Add(Me.ChkT47)
        Me.Controls.Add(Me.ChkM46)
        Me.Controls.Add(Me.ChkT46)
        Me.Controls.Add(Me.ChkM45)
        Me.Controls.Add(Me.ChkT45)
        Me.Controls.Add(Me.ChkM44)
        Me.Controls.Add(Me.ChkT44)
        Me.Controls.Add(Me.ChkM43)
        Me.Controls.Add(Me.ChkT43)
        Me.Controls.Add(Me.ChkM42)
        Me.Controls.Add(Me.ChkT42)
        Me.Controls.Add(Me.ChkM40)
        Me.Controls.Add(Me.ChkT40)
        Me.Controls.Add(Me.ChkM39)
        Me.Controls.Add(Me.ChkT39)
        Me.Controls.Add(Me.ChkM38)
        Me.Controls.Add(Me.ChkT38)
        Me.Controls.Add(Me.ChkM37)
        Me.Controls.Add(Me.ChkT37)
        Me.Controls.Add(Me.ChkM36)
        Me.Controls.Add(Me.ChkT36)
        Me.Controls.Add(Me.ChkM35)
        Me.Controls.Add(Me.ChkT35)
        Me.Controls.Add(Me.ChkM34)
        Me.Controls.Add(Me.ChkT34)
        Me.Controls.Add(Me.ChkM33)
        Me.Controls.Add(Me.ChkT33)
        Me.Controls.Add(Me.ChkM32)
        Me.Controls.Add(Me.ChkT32)
        Me.Controls.Add(Me.ChkM31)
        Me.Controls.Add(Me.ChkT31)
        Me.Controls.Add(Me.ChkM30)
        Me.Controls.Add(Me.ChkT30)
        Me.Controls.Add(Me.ChkM29)
        Me.Controls.Add(Me.ChkT29)
        Me.Controls.Add(Me.ChkM28)
        Me.Controls.Add(Me.ChkT28)
        Me.Controls.Add(Me.ChkM27)
        Me.Controls.Add(Me.ChkT27)
        Me.Controls.Add(Me.ChkM26)
        Me.Controls.Add(Me.ChkT26)
        Me.Controls.Add(Me.ChkM25)
        Me.Controls.Add(Me.ChkT25)
        Me.Controls.Add(Me.ChkM24)
        Me.Controls.Add(Me.ChkT24)
        Me.Controls.Add(Me.ChkM23)
        Me.Controls.Add(Me.ChkT23)
        Me.Controls.Add(Me.ChkM22)
        Me.Controls.Add(Me.ChkT22)
        Me.Controls.Add(Me.ChkM20)
        Me.Controls.Add(Me.ChkT20)
        Me.Controls.Add(Me.ChkM19)
        Me.Controls.Add(Me.ChkT19)
        Me.Controls.Add(Me.ChkM18)
        Me.Controls.Add(Me.ChkT18)
        Me.Controls.Add(Me.ChkM17)
        Me.Controls.Add(Me.ChkT17)
        Me.Controls.Add(Me.ChkM16)
        Me.Controls.Add(Me.ChkT16)
        Me.Controls.Add(Me.ChkM15)
        Me.Controls.Add(Me.ChkT15)
        Me.Controls.Add(Me.ChkM14)
        Me.Controls.Add(Me.ChkT14)
        Me.Controls.Add(Me.ChkM13)
        Me.Controls.Add(Me.ChkT13)
        Me.Controls.Add(Me.ChkM12)
        Me.Controls.Add(Me.ChkT12)
        Me.Controls.Add(Me.ChkM11)
        Me.Controls.Add(Me.ChkT11)
        Me.Controls.Add(Me.ChkM10)
        Me.Controls.Add(Me.ChkT10)
        Me.Controls.Add(Me.ChkM09)
        Me.Controls.Add(Me.ChkT09)
        Me.Controls.Add(Me.ChkM08)
        Me.Controls.Add(Me.ChkT08)
        Me.Controls.Add(Me.ChkM07)
        Me.Controls.Add(Me.ChkT07)
        Me.Controls.Add(Me.ChkM06)
        Me.Controls.Add(Me.ChkT06)
        Me.Controls.Add(Me.ChkM05)
        Me.Controls.Add(Me.ChkT05)
        Me.Controls.Add(Me.ChkM04)
        Me.Controls.Add(Me.ChkT04)
        Me.Controls.Add(Me.ChkM03)
        Me.Controls.Add(Me.ChkT03)
        Me.Controls.Add(Me.ChkM02)
        Me.Controls.Add(Me.ChkT02)
        Me.Controls.Add(Me.lblM80)
        Me.Controls.Add(Me.lblM79)
        Me.Controls.Add(Me.lblM78)
        Me.Controls.Add(Me.lblM77)
        Me.Controls.Add(Me.lblM76)
        Me.Controls.Add(Me.lblM75)
        Me.Controls.Add(Me.lblM74)
        Me.Controls.Add(Me.lblM73)
        Me.Controls.Add(Me.lblM72)
        Me.Controls.Add(Me.lblM71)
        Me.Controls.Add(Me.lblM70)
        Me.Controls.Add(Me.lblM69)
        Me.Controls.Add(Me.lblM68)
        Me.Controls.Add(Me.lblM67)
        Me.Controls.Add(Me.lblM66)
        Me.Controls.Add(Me.lblM65)
        Me.Controls.Add(Me.lblM64)
        Me.Controls.Add(Me.lblM63)
        Me.Controls.Add(Me.lblM62)
        Me.Controls.Add(Me.lblM60)
        Me.Controls.Add(Me.lblM59)
        Me.Controls.Add(Me.lblM58)
        Me.Controls.Add(Me.lblM57)
        Me.Controls.Add(Me.lblM56)
        Me.Controls.Add(Me.lblM55)
        Me.Controls.Add(Me.lblM54)
        Me.Controls.Add(Me.lblM53)
        Me.Controls.Add(Me.lblM52)
        Me.Controls.Add(Me.lblM51)
        Me.Controls.Add(Me.lblM50)
        Me.Controls.Add(Me.lblM49)
        Me.Controls.Add(Me.lblM48)
        Me.Controls.Add(Me.lblM47)
        Me.Controls.Add(Me.lblM46)
        Me.Controls.Add(Me.lblM45)
        Me.Controls.Add(Me.lblM44)
        Me.Controls.Add(Me.lblM43)
        Me.Controls.Add(Me.lblM42)
        Me.Controls.Add(Me.lblM40)
        Me.Controls.Add(Me.lblM39)
        Me.Controls.Add(Me.lblM38)
        Me.Controls.Add(Me.lblM37)
        Me.Controls.Add(Me.lblM36)
        Me.Controls.Add(Me.lblM35)
        Me.Controls.Add(Me.lblM34)
        Me.Controls.Add(Me.lblM33)
        Me.Controls.Add(Me.lblM32)
        Me.Controls.Add(Me.lblM31)
        Me.Controls.Add(Me.lblM30)
        Me.Controls.Add(Me.lblM29)
        Me.Controls.Add(Me.lblM28)
        Me.Controls.Add(Me.lblM27)
        Me.Controls.Add(Me.lblM26)
        Me.Controls.Add(Me.lblM25)
        Me.Controls.Add(Me.lblM24)
        Me.Controls.Add(Me.lblM23)
        Me.Controls.Add(Me.lblM22)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.ChkM41)
        Me.Controls.Add(Me.ChkT41)
        Me.Controls.Add(Me.lblM41)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.ChkM61)
        Me.Controls.Add(Me.ChkT61)
        Me.Controls.Add(Me.lblM61)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.ChkM21)
        Me.Controls.Add(Me.ChkT21)
        Me.Controls.Add(Me.lblM21)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.ChkM01)
        Me.Controls.Add(Me.ChkT01)
        Me.Controls.Add(Me.lblM20)
        Me.Controls.Add(Me.lblM19)
        Me.Controls.Add(Me.lblM18)
        Me.Controls.Add(Me.lblM17)
        Me.Controls.Add(Me.lblM16)
        Me.Controls.Add(Me.lblM15)
        Me.Controls.Add(Me.lblM14)
        Me.Controls.Add(Me.lblM13)
        Me.Controls.Add(Me.lblM12)
        Me.Controls.Add(Me.lblM11)
        Me.Controls.Add(Me.lblM10)
        Me.Controls.Add(Me.lblM09)
        Me.Controls.Add(Me.lblM08)
        Me.Controls.Add(Me.lblM07)
        Me.Controls.Add(Me.lblM06)
        Me.Controls.Add(Me.lblM05)
        Me.Controls.Add(Me.lblM04)
        Me.Controls.Add(Me.lblM03)
        Me.Controls.Add(Me.lblM02)
        Me.Controls.Add(Me.lblM01)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblH1)
        Me.KeyPreview = True
        Me.Name = "FrmH0791QF_変更"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: 以下為 Windows Form 設計工具所需的程序。
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBoxNajiaShiufon = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBoxY1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxY2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxM2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxD2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxT2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBoxM1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxD1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxH1 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.ComboBoxMin1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxS1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TextBoxLingguiBafa = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TextBoxFeiTonBafa = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TextBoxNagi = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxFourTime = New System.Windows.Forms.TextBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.RadioButtonOnedayFourtimes = New System.Windows.Forms.RadioButton
        Me.RadioButtonOneyearFourQuarter = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(462, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 88)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "控制台"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(16, 14)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(128, 24)
        Me.RadioButton1.TabIndex = 9
        Me.RadioButton1.Text = "現在時間自動開穴"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(16, 61)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.Text = "關閉系統"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(16, 38)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(128, 24)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "設定時間手動開穴"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxNajiaShiufon)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 93)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "日干子午流注開穴(納甲、納干法、疏通十二經脈、由日干,時干開穴、明朝徐鳳)"
        '
        'TextBoxNajiaShiufon
        '
        Me.TextBoxNajiaShiufon.Location = New System.Drawing.Point(16, 19)
        Me.TextBoxNajiaShiufon.Multiline = True
        Me.TextBoxNajiaShiufon.Name = "TextBoxNajiaShiufon"
        Me.TextBoxNajiaShiufon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxNajiaShiufon.Size = New System.Drawing.Size(464, 61)
        Me.TextBoxNajiaShiufon.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBoxY1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TextBoxY2)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.TextBoxM2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBoxD2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBoxT2)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM1)
        Me.GroupBox3.Controls.Add(Me.ComboBoxD1)
        Me.GroupBox3.Controls.Add(Me.ComboBoxH1)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.ComboBoxMin1)
        Me.GroupBox3.Controls.Add(Me.ComboBoxS1)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(32, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(424, 88)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "時間計算"
        '
        'ComboBoxY1
        '
        Me.ComboBoxY1.Location = New System.Drawing.Point(64, 24)
        Me.ComboBoxY1.Name = "ComboBoxY1"
        Me.ComboBoxY1.Size = New System.Drawing.Size(56, 20)
        Me.ComboBoxY1.TabIndex = 20
        Me.ComboBoxY1.Text = "ComboBox2"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "西元"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(120, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "年"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(192, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "月"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(264, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "日"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "四柱"
        '
        'TextBoxY2
        '
        Me.TextBoxY2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBoxY2.Location = New System.Drawing.Point(64, 55)
        Me.TextBoxY2.Name = "TextBoxY2"
        Me.TextBoxY2.Size = New System.Drawing.Size(56, 22)
        Me.TextBoxY2.TabIndex = 19
        Me.TextBoxY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(120, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "年"
        '
        'TextBoxM2
        '
        Me.TextBoxM2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBoxM2.Location = New System.Drawing.Point(136, 55)
        Me.TextBoxM2.Name = "TextBoxM2"
        Me.TextBoxM2.Size = New System.Drawing.Size(56, 22)
        Me.TextBoxM2.TabIndex = 18
        Me.TextBoxM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(192, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "月"
        '
        'TextBoxD2
        '
        Me.TextBoxD2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBoxD2.Location = New System.Drawing.Point(208, 55)
        Me.TextBoxD2.Name = "TextBoxD2"
        Me.TextBoxD2.Size = New System.Drawing.Size(56, 22)
        Me.TextBoxD2.TabIndex = 14
        Me.TextBoxD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(264, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 17)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "日"
        '
        'TextBoxT2
        '
        Me.TextBoxT2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBoxT2.Location = New System.Drawing.Point(280, 55)
        Me.TextBoxT2.Name = "TextBoxT2"
        Me.TextBoxT2.Size = New System.Drawing.Size(56, 22)
        Me.TextBoxT2.TabIndex = 12
        Me.TextBoxT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(336, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 17)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "時"
        '
        'ComboBoxM1
        '
        Me.ComboBoxM1.Location = New System.Drawing.Point(136, 24)
        Me.ComboBoxM1.Name = "ComboBoxM1"
        Me.ComboBoxM1.Size = New System.Drawing.Size(56, 20)
        Me.ComboBoxM1.TabIndex = 20
        Me.ComboBoxM1.Text = "ComboBox2"
        '
        'ComboBoxD1
        '
        Me.ComboBoxD1.Location = New System.Drawing.Point(208, 24)
        Me.ComboBoxD1.Name = "ComboBoxD1"
        Me.ComboBoxD1.Size = New System.Drawing.Size(56, 20)
        Me.ComboBoxD1.TabIndex = 20
        Me.ComboBoxD1.Text = "ComboBox2"
        '
        'ComboBoxH1
        '
        Me.ComboBoxH1.Location = New System.Drawing.Point(280, 24)
        Me.ComboBoxH1.Name = "ComboBoxH1"
        Me.ComboBoxH1.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxH1.TabIndex = 20
        Me.ComboBoxH1.Text = "ComboBox2"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(320, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(8, 23)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = ":"
        '
        'ComboBoxMin1
        '
        Me.ComboBoxMin1.Location = New System.Drawing.Point(328, 24)
        Me.ComboBoxMin1.Name = "ComboBoxMin1"
        Me.ComboBoxMin1.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxMin1.TabIndex = 20
        Me.ComboBoxMin1.Text = "ComboBox2"
        '
        'ComboBoxS1
        '
        Me.ComboBoxS1.Location = New System.Drawing.Point(376, 24)
        Me.ComboBoxS1.Name = "ComboBoxS1"
        Me.ComboBoxS1.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxS1.TabIndex = 20
        Me.ComboBoxS1.Text = "ComboBox2"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(368, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = ":"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBoxLingguiBafa)
        Me.GroupBox5.Location = New System.Drawing.Point(32, 201)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(496, 74)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "靈龜八法開穴(奇經納甲,納卦法、疏通奇經八脈、由日,時的干支開穴、針灸大成)"
        '
        'TextBoxLingguiBafa
        '
        Me.TextBoxLingguiBafa.Location = New System.Drawing.Point(16, 18)
        Me.TextBoxLingguiBafa.Multiline = True
        Me.TextBoxLingguiBafa.Name = "TextBoxLingguiBafa"
        Me.TextBoxLingguiBafa.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxLingguiBafa.Size = New System.Drawing.Size(464, 47)
        Me.TextBoxLingguiBafa.TabIndex = 10
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBoxFeiTonBafa)
        Me.GroupBox6.Location = New System.Drawing.Point(32, 453)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(496, 73)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "飛騰八法開穴(由時干決定八脈八穴、元朝王國瑞‧扁鵲神應針灸玉龍經)"
        '
        'TextBoxFeiTonBafa
        '
        Me.TextBoxFeiTonBafa.Location = New System.Drawing.Point(16, 18)
        Me.TextBoxFeiTonBafa.Multiline = True
        Me.TextBoxFeiTonBafa.Name = "TextBoxFeiTonBafa"
        Me.TextBoxFeiTonBafa.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxFeiTonBafa.Size = New System.Drawing.Size(464, 47)
        Me.TextBoxFeiTonBafa.TabIndex = 10
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBoxNagi)
        Me.GroupBox7.Location = New System.Drawing.Point(32, 279)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(496, 83)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "時支子午流注開穴(納子,納支、由時支開穴、五輸穴實則瀉其子虛則補其母、靈樞)"
        '
        'TextBoxNagi
        '
        Me.TextBoxNagi.Location = New System.Drawing.Point(16, 16)
        Me.TextBoxNagi.Multiline = True
        Me.TextBoxNagi.Name = "TextBoxNagi"
        Me.TextBoxNagi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxNagi.Size = New System.Drawing.Size(464, 57)
        Me.TextBoxNagi.TabIndex = 10
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.TextBoxFourTime)
        Me.GroupBox8.Controls.Add(Me.ComboBox14)
        Me.GroupBox8.Controls.Add(Me.RadioButtonOnedayFourtimes)
        Me.GroupBox8.Controls.Add(Me.RadioButtonOneyearFourQuarter)
        Me.GroupBox8.Location = New System.Drawing.Point(32, 367)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(496, 80)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "一日四時分刺法、四季分刺法（靈樞本輸篇、四時篇）"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(160, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "選擇治療經脈"
        '
        'TextBoxFourTime
        '
        Me.TextBoxFourTime.Location = New System.Drawing.Point(288, 16)
        Me.TextBoxFourTime.Multiline = True
        Me.TextBoxFourTime.Name = "TextBoxFourTime"
        Me.TextBoxFourTime.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxFourTime.Size = New System.Drawing.Size(192, 58)
        Me.TextBoxFourTime.TabIndex = 13
        '
        'ComboBox14
        '
        Me.ComboBox14.Location = New System.Drawing.Point(160, 40)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox14.TabIndex = 12
        Me.ComboBox14.Text = "膽經"
        '
        'RadioButtonOnedayFourtimes
        '
        Me.RadioButtonOnedayFourtimes.Checked = True
        Me.RadioButtonOnedayFourtimes.Location = New System.Drawing.Point(24, 16)
        Me.RadioButtonOnedayFourtimes.Name = "RadioButtonOnedayFourtimes"
        Me.RadioButtonOnedayFourtimes.Size = New System.Drawing.Size(112, 24)
        Me.RadioButtonOnedayFourtimes.TabIndex = 11
        Me.RadioButtonOnedayFourtimes.TabStop = True
        Me.RadioButtonOnedayFourtimes.Text = "一日四時分刺法"
        '
        'RadioButtonOneyearFourQuarter
        '
        Me.RadioButtonOneyearFourQuarter.Location = New System.Drawing.Point(24, 40)
        Me.RadioButtonOneyearFourQuarter.Name = "RadioButtonOneyearFourQuarter"
        Me.RadioButtonOneyearFourQuarter.Size = New System.Drawing.Size(112, 24)
        Me.RadioButtonOneyearFourQuarter.TabIndex = 11
        Me.RadioButtonOneyearFourQuarter.Text = "一年四季分刺法"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(792, 538)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox8)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "中國時間生物醫學—擇時配穴系統(子午流注、靈龜八法、飛騰八法、靈樞四時分刺法）by 林小明"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

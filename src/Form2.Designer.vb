<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TextBoxSnd = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button99 = New System.Windows.Forms.Button
        Me.TextBoxRes = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BucAdd = New System.Windows.Forms.ComboBox
        Me.TransmitSwitch = New System.Windows.Forms.CheckBox
        Me.dtFreq = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.AttenuationTextBox = New System.Windows.Forms.TextBox
        Me.Data01TextBox = New System.Windows.Forms.TextBox
        Me.Data02TextBox = New System.Windows.Forms.TextBox
        Me.Data03TextBox = New System.Windows.Forms.TextBox
        Me.Data04TextBox = New System.Windows.Forms.TextBox
        Me.Data05TextBox = New System.Windows.Forms.TextBox
        Me.Data06TextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Data07TextBox = New System.Windows.Forms.TextBox
        Me.Data08TextBox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Data09TextBox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.RepeatSwitch = New System.Windows.Forms.CheckBox
        Me.Intvl = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.CommandSwitch = New System.Windows.Forms.CheckBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.PsMonitorTextBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.FanTextBox = New System.Windows.Forms.TextBox
        Me.dtFanTime = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.dtTemp1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.dtTemp2 = New System.Windows.Forms.TextBox
        Me.dtTemp3 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.FanAlarmTextBox = New System.Windows.Forms.TextBox
        Me.PsLowAlarmTextBox = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.PsHighAlarmTextBox = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(630, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Received Resp."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(630, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Send Command"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(16, 341)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 46)
        Me.Button10.TabIndex = 19
        Me.Button10.Text = "Command-9"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(296, 292)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 52)
        Me.Button11.TabIndex = 20
        Me.Button11.Text = "Command-10"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(16, 514)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(84, 31)
        Me.Button12.TabIndex = 21
        Me.Button12.Text = "Command-11"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(296, 153)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 50)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = "Command-03"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(296, 221)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 48)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Command-04"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(439, 292)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 50)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = "Command-05"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBoxSnd
        '
        Me.TextBoxSnd.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSnd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxSnd.Location = New System.Drawing.Point(632, 35)
        Me.TextBoxSnd.Multiline = True
        Me.TextBoxSnd.Name = "TextBoxSnd"
        Me.TextBoxSnd.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBoxSnd.Size = New System.Drawing.Size(147, 29)
        Me.TextBoxSnd.TabIndex = 25
        Me.TextBoxSnd.TabStop = False
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(296, 90)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 50)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Command-02"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(296, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 50)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Command-01"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button99
        '
        Me.Button99.BackColor = System.Drawing.Color.Red
        Me.Button99.Location = New System.Drawing.Point(674, 304)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(105, 34)
        Me.Button99.TabIndex = 22
        Me.Button99.Text = "EXIT"
        Me.Button99.UseCompatibleTextRendering = True
        Me.Button99.UseVisualStyleBackColor = False
        '
        'TextBoxRes
        '
        Me.TextBoxRes.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRes.Location = New System.Drawing.Point(632, 97)
        Me.TextBoxRes.Multiline = True
        Me.TextBoxRes.Name = "TextBoxRes"
        Me.TextBoxRes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxRes.Size = New System.Drawing.Size(152, 196)
        Me.TextBoxRes.TabIndex = 21
        Me.TextBoxRes.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 50)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Command-00"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'BucAdd
        '
        Me.BucAdd.DropDownHeight = 200
        Me.BucAdd.Enabled = False
        Me.BucAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BucAdd.FormattingEnabled = True
        Me.BucAdd.IntegralHeight = False
        Me.BucAdd.ItemHeight = 16
        Me.BucAdd.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.BucAdd.Location = New System.Drawing.Point(406, 102)
        Me.BucAdd.Name = "BucAdd"
        Me.BucAdd.Size = New System.Drawing.Size(61, 24)
        Me.BucAdd.TabIndex = 39
        Me.BucAdd.Visible = False
        '
        'TransmitSwitch
        '
        Me.TransmitSwitch.AutoSize = True
        Me.TransmitSwitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransmitSwitch.Location = New System.Drawing.Point(406, 22)
        Me.TransmitSwitch.Name = "TransmitSwitch"
        Me.TransmitSwitch.Size = New System.Drawing.Size(123, 20)
        Me.TransmitSwitch.TabIndex = 40
        Me.TransmitSwitch.Text = "Transmit OFF"
        Me.TransmitSwitch.UseVisualStyleBackColor = True
        '
        'dtFreq
        '
        Me.dtFreq.Enabled = False
        Me.dtFreq.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtFreq.Location = New System.Drawing.Point(512, 170)
        Me.dtFreq.Name = "dtFreq"
        Me.dtFreq.Size = New System.Drawing.Size(50, 23)
        Me.dtFreq.TabIndex = 44
        Me.dtFreq.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(582, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "MHz"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(582, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 16)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "dB"
        '
        'AttenuationTextBox
        '
        Me.AttenuationTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AttenuationTextBox.Location = New System.Drawing.Point(512, 231)
        Me.AttenuationTextBox.Name = "AttenuationTextBox"
        Me.AttenuationTextBox.Size = New System.Drawing.Size(50, 23)
        Me.AttenuationTextBox.TabIndex = 46
        '
        'Data01TextBox
        '
        Me.Data01TextBox.Enabled = False
        Me.Data01TextBox.Location = New System.Drawing.Point(127, 90)
        Me.Data01TextBox.Name = "Data01TextBox"
        Me.Data01TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data01TextBox.TabIndex = 48
        Me.Data01TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data02TextBox
        '
        Me.Data02TextBox.Location = New System.Drawing.Point(127, 121)
        Me.Data02TextBox.Name = "Data02TextBox"
        Me.Data02TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data02TextBox.TabIndex = 49
        Me.Data02TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data03TextBox
        '
        Me.Data03TextBox.Location = New System.Drawing.Point(127, 148)
        Me.Data03TextBox.Name = "Data03TextBox"
        Me.Data03TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data03TextBox.TabIndex = 50
        Me.Data03TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data04TextBox
        '
        Me.Data04TextBox.Location = New System.Drawing.Point(127, 176)
        Me.Data04TextBox.Name = "Data04TextBox"
        Me.Data04TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data04TextBox.TabIndex = 51
        Me.Data04TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data05TextBox
        '
        Me.Data05TextBox.Location = New System.Drawing.Point(127, 201)
        Me.Data05TextBox.Name = "Data05TextBox"
        Me.Data05TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data05TextBox.TabIndex = 52
        Me.Data05TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data06TextBox
        '
        Me.Data06TextBox.Location = New System.Drawing.Point(127, 226)
        Me.Data06TextBox.Name = "Data06TextBox"
        Me.Data06TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data06TextBox.TabIndex = 53
        Me.Data06TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "BUC Address"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Output Power"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Temperature"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Temp.Alarm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 203)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "LO Status"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Check Sum"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 256)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Mute Control"
        '
        'Data07TextBox
        '
        Me.Data07TextBox.Location = New System.Drawing.Point(127, 254)
        Me.Data07TextBox.Name = "Data07TextBox"
        Me.Data07TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data07TextBox.TabIndex = 61
        Me.Data07TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data08TextBox
        '
        Me.Data08TextBox.Location = New System.Drawing.Point(127, 280)
        Me.Data08TextBox.Name = "Data08TextBox"
        Me.Data08TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data08TextBox.TabIndex = 63
        Me.Data08TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 282)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Power Class"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 309)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 13)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Firmware Ver."
        '
        'Data09TextBox
        '
        Me.Data09TextBox.Location = New System.Drawing.Point(127, 309)
        Me.Data09TextBox.Name = "Data09TextBox"
        Me.Data09TextBox.Size = New System.Drawing.Size(70, 19)
        Me.Data09TextBox.TabIndex = 65
        Me.Data09TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(203, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "dBm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(203, 150)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "deg.C"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.Location = New System.Drawing.Point(203, 254)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(87, 30)
        Me.TextBox1.TabIndex = 72
        Me.TextBox1.Text = "0:Mute On" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1:Mute Off"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(203, 188)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(89, 43)
        Me.TextBox2.TabIndex = 75
        Me.TextBox2.Text = "Alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1:abnormal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0:normal"
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'RepeatSwitch
        '
        Me.RepeatSwitch.AutoSize = True
        Me.RepeatSwitch.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RepeatSwitch.Location = New System.Drawing.Point(128, 22)
        Me.RepeatSwitch.Name = "RepeatSwitch"
        Me.RepeatSwitch.Size = New System.Drawing.Size(75, 20)
        Me.RepeatSwitch.TabIndex = 76
        Me.RepeatSwitch.Text = "Repeat"
        Me.RepeatSwitch.UseVisualStyleBackColor = True
        '
        'Intvl
        '
        Me.Intvl.Location = New System.Drawing.Point(128, 44)
        Me.Intvl.Name = "Intvl"
        Me.Intvl.Size = New System.Drawing.Size(48, 19)
        Me.Intvl.TabIndex = 77
        Me.Intvl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Intvl.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(182, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "sec"
        Me.Label14.Visible = False
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(406, 153)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 50)
        Me.Button7.TabIndex = 79
        Me.Button7.Text = "Command-06"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(410, 291)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 50)
        Me.Button8.TabIndex = 80
        Me.Button8.Text = "Command-07"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'CommandSwitch
        '
        Me.CommandSwitch.AutoSize = True
        Me.CommandSwitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CommandSwitch.Location = New System.Drawing.Point(406, 44)
        Me.CommandSwitch.Name = "CommandSwitch"
        Me.CommandSwitch.Size = New System.Drawing.Size(83, 20)
        Me.CommandSwitch.TabIndex = 81
        Me.CommandSwitch.Text = "Command"
        Me.CommandSwitch.UseVisualStyleBackColor = True
        Me.CommandSwitch.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(514, 345)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(272, 49)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 82
        Me.PictureBox2.TabStop = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(106, 515)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(91, 30)
        Me.Button13.TabIndex = 83
        Me.Button13.Text = "Button12"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(406, 221)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 47)
        Me.Button9.TabIndex = 84
        Me.Button9.Text = "Command-08"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'PsMonitorTextBox
        '
        Me.PsMonitorTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PsMonitorTextBox.Location = New System.Drawing.Point(127, 390)
        Me.PsMonitorTextBox.Name = "PsMonitorTextBox"
        Me.PsMonitorTextBox.Size = New System.Drawing.Size(70, 23)
        Me.PsMonitorTextBox.TabIndex = 85
        Me.PsMonitorTextBox.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(203, 393)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 16)
        Me.Label17.TabIndex = 86
        Me.Label17.Text = "V"
        Me.Label17.Visible = False
        '
        'FanTextBox
        '
        Me.FanTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FanTextBox.Location = New System.Drawing.Point(128, 419)
        Me.FanTextBox.Name = "FanTextBox"
        Me.FanTextBox.Size = New System.Drawing.Size(69, 23)
        Me.FanTextBox.TabIndex = 87
        Me.FanTextBox.Visible = False
        '
        'dtFanTime
        '
        Me.dtFanTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtFanTime.Location = New System.Drawing.Point(127, 448)
        Me.dtFanTime.Name = "dtFanTime"
        Me.dtFanTime.Size = New System.Drawing.Size(70, 23)
        Me.dtFanTime.TabIndex = 89
        Me.dtFanTime.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(200, 455)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 16)
        Me.Label19.TabIndex = 90
        Me.Label19.Text = "Hr"
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(293, 357)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 13)
        Me.Label18.TabIndex = 92
        Me.Label18.Text = "Temperatue 1"
        Me.Label18.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(13, 396)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 13)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "P.S Monitor"
        Me.Label20.Visible = False
        '
        'dtTemp1
        '
        Me.dtTemp1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtTemp1.Location = New System.Drawing.Point(410, 351)
        Me.dtTemp1.Name = "dtTemp1"
        Me.dtTemp1.Size = New System.Drawing.Size(70, 23)
        Me.dtTemp1.TabIndex = 94
        Me.dtTemp1.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(486, 377)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 16)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "deg.C"
        Me.Label21.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(293, 380)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 13)
        Me.Label22.TabIndex = 96
        Me.Label22.Text = "Temperatue 2"
        Me.Label22.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(293, 402)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 13)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "Temperatue 3"
        Me.Label23.Visible = False
        '
        'dtTemp2
        '
        Me.dtTemp2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtTemp2.Location = New System.Drawing.Point(410, 374)
        Me.dtTemp2.Name = "dtTemp2"
        Me.dtTemp2.Size = New System.Drawing.Size(70, 23)
        Me.dtTemp2.TabIndex = 99
        Me.dtTemp2.Visible = False
        '
        'dtTemp3
        '
        Me.dtTemp3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtTemp3.Location = New System.Drawing.Point(410, 396)
        Me.dtTemp3.Name = "dtTemp3"
        Me.dtTemp3.Size = New System.Drawing.Size(70, 23)
        Me.dtTemp3.TabIndex = 100
        Me.dtTemp3.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(489, 435)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(89, 43)
        Me.TextBox8.TabIndex = 101
        Me.TextBox8.Text = "Alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1:abnormal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0:normal"
        Me.TextBox8.Visible = False
        '
        'FanAlarmTextBox
        '
        Me.FanAlarmTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FanAlarmTextBox.Location = New System.Drawing.Point(410, 425)
        Me.FanAlarmTextBox.Name = "FanAlarmTextBox"
        Me.FanAlarmTextBox.Size = New System.Drawing.Size(50, 23)
        Me.FanAlarmTextBox.TabIndex = 102
        Me.FanAlarmTextBox.Visible = False
        '
        'PsLowAlarmTextBox
        '
        Me.PsLowAlarmTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PsLowAlarmTextBox.Location = New System.Drawing.Point(410, 448)
        Me.PsLowAlarmTextBox.Name = "PsLowAlarmTextBox"
        Me.PsLowAlarmTextBox.Size = New System.Drawing.Size(50, 23)
        Me.PsLowAlarmTextBox.TabIndex = 103
        Me.PsLowAlarmTextBox.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(293, 431)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 13)
        Me.Label24.TabIndex = 104
        Me.Label24.Text = "Fan Alarm"
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(293, 454)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 13)
        Me.Label25.TabIndex = 105
        Me.Label25.Text = "PS Low Alarm"
        Me.Label25.Visible = False
        '
        'PsHighAlarmTextBox
        '
        Me.PsHighAlarmTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PsHighAlarmTextBox.Location = New System.Drawing.Point(410, 468)
        Me.PsHighAlarmTextBox.Name = "PsHighAlarmTextBox"
        Me.PsHighAlarmTextBox.Size = New System.Drawing.Size(50, 23)
        Me.PsHighAlarmTextBox.TabIndex = 106
        Me.PsHighAlarmTextBox.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(293, 474)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(111, 13)
        Me.Label26.TabIndex = 107
        Me.Label26.Text = "PS High Alarm"
        Me.Label26.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(13, 454)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(79, 13)
        Me.Label27.TabIndex = 108
        Me.Label27.Text = "Fan Timer"
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(13, 425)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 13)
        Me.Label28.TabIndex = 109
        Me.Label28.Text = "Fan State"
        Me.Label28.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(206, 418)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(89, 27)
        Me.TextBox3.TabIndex = 110
        Me.TextBox3.Text = "1:abnormal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0:normal"
        Me.TextBox3.Visible = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(801, 406)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PsHighAlarmTextBox)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.PsLowAlarmTextBox)
        Me.Controls.Add(Me.FanAlarmTextBox)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.dtTemp3)
        Me.Controls.Add(Me.dtTemp2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.dtTemp1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.dtFanTime)
        Me.Controls.Add(Me.FanTextBox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PsMonitorTextBox)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.CommandSwitch)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Intvl)
        Me.Controls.Add(Me.RepeatSwitch)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Data09TextBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Data08TextBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Data07TextBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Data06TextBox)
        Me.Controls.Add(Me.Data05TextBox)
        Me.Controls.Add(Me.Data04TextBox)
        Me.Controls.Add(Me.Data03TextBox)
        Me.Controls.Add(Me.Data02TextBox)
        Me.Controls.Add(Me.Data01TextBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.AttenuationTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtFreq)
        Me.Controls.Add(Me.TransmitSwitch)
        Me.Controls.Add(Me.BucAdd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBoxSnd)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button99)
        Me.Controls.Add(Me.TextBoxRes)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form2"
        Me.Text = "Example Devices,Co.Ltd   RF Products Division"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBoxSnd As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents TextBoxRes As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BucAdd As System.Windows.Forms.ComboBox
    Friend WithEvents TransmitSwitch As System.Windows.Forms.CheckBox
    Friend WithEvents dtFreq As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents AttenuationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data01TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data02TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data03TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data04TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data05TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data06TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Data07TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data08TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Data09TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents RepeatSwitch As System.Windows.Forms.CheckBox
    Friend WithEvents Intvl As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents CommandSwitch As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents PsMonitorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents FanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents dtFanTime As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtTemp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtTemp2 As System.Windows.Forms.TextBox
    Friend WithEvents dtTemp3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents FanAlarmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PsLowAlarmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PsHighAlarmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
End Class

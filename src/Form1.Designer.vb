<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.gbSerialSetting = New System.Windows.Forms.GroupBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.picbox_logo = New System.Windows.Forms.PictureBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboPort = New System.Windows.Forms.ComboBox()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.gbPin = New System.Windows.Forms.GroupBox()
        Me.txtGreenLED = New System.Windows.Forms.TextBox()
        Me.txtC0_trigger = New System.Windows.Forms.Button()
        Me.cmdC0 = New System.Windows.Forms.Button()
        Me.txtC0_status = New System.Windows.Forms.TextBox()
        Me.txtC0_input = New System.Windows.Forms.TextBox()
        Me.cmdC1_smaller = New System.Windows.Forms.Button()
        Me.txtC1_StatusNow = New System.Windows.Forms.TextBox()
        Me.cmdC1_larger = New System.Windows.Forms.Button()
        Me.cmdC6_smaller = New System.Windows.Forms.Button()
        Me.txtC6_StatusNow = New System.Windows.Forms.TextBox()
        Me.cmdC6_larger = New System.Windows.Forms.Button()
        Me.cmdB1_smaller = New System.Windows.Forms.Button()
        Me.txtB1_StatusNow = New System.Windows.Forms.TextBox()
        Me.cmdB1_larger = New System.Windows.Forms.Button()
        Me.cmdB0_smaller = New System.Windows.Forms.Button()
        Me.txtB0_StatusNow = New System.Windows.Forms.TextBox()
        Me.cmdB0_larger = New System.Windows.Forms.Button()
        Me.cmdC7_smaller = New System.Windows.Forms.Button()
        Me.txtC7_StatusNow = New System.Windows.Forms.TextBox()
        Me.cmdC7_larger = New System.Windows.Forms.Button()
        Me.cmdB2 = New System.Windows.Forms.Button()
        Me.txtB2_status = New System.Windows.Forms.TextBox()
        Me.cmdA5 = New System.Windows.Forms.Button()
        Me.txtA5_status = New System.Windows.Forms.TextBox()
        Me.cmdA3 = New System.Windows.Forms.Button()
        Me.txtA3_status = New System.Windows.Forms.TextBox()
        Me.cmdA2 = New System.Windows.Forms.Button()
        Me.txtA2_status = New System.Windows.Forms.TextBox()
        Me.cmdA1 = New System.Windows.Forms.Button()
        Me.txtA1_status = New System.Windows.Forms.TextBox()
        Me.cmdA0 = New System.Windows.Forms.Button()
        Me.txtA0_status = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmdC2_smaller = New System.Windows.Forms.Button()
        Me.txtC2_StatusNow = New System.Windows.Forms.TextBox()
        Me.cmdC2_larger = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtB2_trigger = New System.Windows.Forms.TextBox()
        Me.txtA5_trigger = New System.Windows.Forms.TextBox()
        Me.txtA3_trigger = New System.Windows.Forms.TextBox()
        Me.txtA2_trigger = New System.Windows.Forms.TextBox()
        Me.txtA1_trigger = New System.Windows.Forms.TextBox()
        Me.txtB2_input = New System.Windows.Forms.TextBox()
        Me.txtA5_input = New System.Windows.Forms.TextBox()
        Me.txtA3_input = New System.Windows.Forms.TextBox()
        Me.txtA2_input = New System.Windows.Forms.TextBox()
        Me.txtA1_input = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtA0_input = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtA0_trigger = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblA3 = New System.Windows.Forms.Label()
        Me.lblA2 = New System.Windows.Forms.Label()
        Me.lblA1 = New System.Windows.Forms.Label()
        Me.lblA0 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.gbPeriod = New System.Windows.Forms.GroupBox()
        Me.cmdPeriod_Run = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPeriod_mSec = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gbSerialSetting.SuspendLayout()
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPin.SuspendLayout()
        Me.gbPeriod.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 115200
        '
        'gbSerialSetting
        '
        Me.gbSerialSetting.Controls.Add(Me.lblVersion)
        Me.gbSerialSetting.Controls.Add(Me.Label28)
        Me.gbSerialSetting.Controls.Add(Me.TextBox1)
        Me.gbSerialSetting.Controls.Add(Me.picbox_logo)
        Me.gbSerialSetting.Controls.Add(Me.lblModel)
        Me.gbSerialSetting.Controls.Add(Me.Label1)
        Me.gbSerialSetting.Controls.Add(Me.cboPort)
        Me.gbSerialSetting.Controls.Add(Me.cmdConnect)
        Me.gbSerialSetting.Location = New System.Drawing.Point(607, 106)
        Me.gbSerialSetting.Name = "gbSerialSetting"
        Me.gbSerialSetting.Size = New System.Drawing.Size(164, 167)
        Me.gbSerialSetting.TabIndex = 4
        Me.gbSerialSetting.TabStop = False
        Me.gbSerialSetting.Text = "Setting"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(80, 142)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(28, 13)
        Me.lblVersion.TabIndex = 21
        Me.lblVersion.Text = "v0.0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(9, 142)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 13)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Model: "
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 117)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(79, 20)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.Visible = False
        '
        'picbox_logo
        '
        Me.picbox_logo.Image = CType(resources.GetObject("picbox_logo.Image"), System.Drawing.Image)
        Me.picbox_logo.Location = New System.Drawing.Point(112, 94)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(43, 63)
        Me.picbox_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picbox_logo.TabIndex = 18
        Me.picbox_logo.TabStop = False
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(48, 142)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(35, 13)
        Me.lblModel.TabIndex = 7
        Me.lblModel.Text = "iCP00"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Comm. Port:"
        '
        'cboPort
        '
        Me.cboPort.FormattingEnabled = True
        Me.cboPort.Location = New System.Drawing.Point(79, 22)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.Size = New System.Drawing.Size(73, 21)
        Me.cboPort.TabIndex = 5
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(83, 51)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(70, 23)
        Me.cmdConnect.TabIndex = 3
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'gbPin
        '
        Me.gbPin.Controls.Add(Me.txtGreenLED)
        Me.gbPin.Controls.Add(Me.txtC0_trigger)
        Me.gbPin.Controls.Add(Me.cmdC0)
        Me.gbPin.Controls.Add(Me.txtC0_status)
        Me.gbPin.Controls.Add(Me.txtC0_input)
        Me.gbPin.Controls.Add(Me.cmdC1_smaller)
        Me.gbPin.Controls.Add(Me.txtC1_StatusNow)
        Me.gbPin.Controls.Add(Me.cmdC1_larger)
        Me.gbPin.Controls.Add(Me.cmdC6_smaller)
        Me.gbPin.Controls.Add(Me.txtC6_StatusNow)
        Me.gbPin.Controls.Add(Me.cmdC6_larger)
        Me.gbPin.Controls.Add(Me.cmdB1_smaller)
        Me.gbPin.Controls.Add(Me.txtB1_StatusNow)
        Me.gbPin.Controls.Add(Me.cmdB1_larger)
        Me.gbPin.Controls.Add(Me.cmdB0_smaller)
        Me.gbPin.Controls.Add(Me.txtB0_StatusNow)
        Me.gbPin.Controls.Add(Me.cmdB0_larger)
        Me.gbPin.Controls.Add(Me.cmdC7_smaller)
        Me.gbPin.Controls.Add(Me.txtC7_StatusNow)
        Me.gbPin.Controls.Add(Me.cmdC7_larger)
        Me.gbPin.Controls.Add(Me.cmdB2)
        Me.gbPin.Controls.Add(Me.txtB2_status)
        Me.gbPin.Controls.Add(Me.cmdA5)
        Me.gbPin.Controls.Add(Me.txtA5_status)
        Me.gbPin.Controls.Add(Me.cmdA3)
        Me.gbPin.Controls.Add(Me.txtA3_status)
        Me.gbPin.Controls.Add(Me.cmdA2)
        Me.gbPin.Controls.Add(Me.txtA2_status)
        Me.gbPin.Controls.Add(Me.cmdA1)
        Me.gbPin.Controls.Add(Me.txtA1_status)
        Me.gbPin.Controls.Add(Me.cmdA0)
        Me.gbPin.Controls.Add(Me.txtA0_status)
        Me.gbPin.Controls.Add(Me.Label6)
        Me.gbPin.Controls.Add(Me.Label26)
        Me.gbPin.Controls.Add(Me.cmdC2_smaller)
        Me.gbPin.Controls.Add(Me.txtC2_StatusNow)
        Me.gbPin.Controls.Add(Me.cmdC2_larger)
        Me.gbPin.Controls.Add(Me.Label25)
        Me.gbPin.Controls.Add(Me.Label24)
        Me.gbPin.Controls.Add(Me.txtB2_trigger)
        Me.gbPin.Controls.Add(Me.txtA5_trigger)
        Me.gbPin.Controls.Add(Me.txtA3_trigger)
        Me.gbPin.Controls.Add(Me.txtA2_trigger)
        Me.gbPin.Controls.Add(Me.txtA1_trigger)
        Me.gbPin.Controls.Add(Me.txtB2_input)
        Me.gbPin.Controls.Add(Me.txtA5_input)
        Me.gbPin.Controls.Add(Me.txtA3_input)
        Me.gbPin.Controls.Add(Me.txtA2_input)
        Me.gbPin.Controls.Add(Me.txtA1_input)
        Me.gbPin.Controls.Add(Me.Label23)
        Me.gbPin.Controls.Add(Me.Label17)
        Me.gbPin.Controls.Add(Me.Label16)
        Me.gbPin.Controls.Add(Me.txtA0_input)
        Me.gbPin.Controls.Add(Me.Label15)
        Me.gbPin.Controls.Add(Me.txtA0_trigger)
        Me.gbPin.Controls.Add(Me.Label2)
        Me.gbPin.Controls.Add(Me.Label5)
        Me.gbPin.Controls.Add(Me.Label27)
        Me.gbPin.Controls.Add(Me.Label18)
        Me.gbPin.Controls.Add(Me.Label19)
        Me.gbPin.Controls.Add(Me.Label20)
        Me.gbPin.Controls.Add(Me.Label21)
        Me.gbPin.Controls.Add(Me.Label22)
        Me.gbPin.Controls.Add(Me.Label12)
        Me.gbPin.Controls.Add(Me.Label13)
        Me.gbPin.Controls.Add(Me.Label14)
        Me.gbPin.Controls.Add(Me.Label3)
        Me.gbPin.Controls.Add(Me.lblA3)
        Me.gbPin.Controls.Add(Me.lblA2)
        Me.gbPin.Controls.Add(Me.lblA1)
        Me.gbPin.Controls.Add(Me.lblA0)
        Me.gbPin.Controls.Add(Me.Label9)
        Me.gbPin.Controls.Add(Me.Label4)
        Me.gbPin.Controls.Add(Me.Label10)
        Me.gbPin.Controls.Add(Me.Label11)
        Me.gbPin.Controls.Add(Me.ShapeContainer1)
        Me.gbPin.Enabled = False
        Me.gbPin.Location = New System.Drawing.Point(6, 3)
        Me.gbPin.Name = "gbPin"
        Me.gbPin.Size = New System.Drawing.Size(595, 270)
        Me.gbPin.TabIndex = 11
        Me.gbPin.TabStop = False
        Me.gbPin.Text = "Pin Setting"
        '
        'txtGreenLED
        '
        Me.txtGreenLED.BackColor = System.Drawing.Color.LightGray
        Me.txtGreenLED.Location = New System.Drawing.Point(382, 231)
        Me.txtGreenLED.MaxLength = 6
        Me.txtGreenLED.Name = "txtGreenLED"
        Me.txtGreenLED.ReadOnly = True
        Me.txtGreenLED.Size = New System.Drawing.Size(59, 20)
        Me.txtGreenLED.TabIndex = 181
        Me.txtGreenLED.Text = "Off"
        Me.txtGreenLED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtC0_trigger
        '
        Me.txtC0_trigger.BackColor = System.Drawing.Color.Lime
        Me.txtC0_trigger.Enabled = False
        Me.txtC0_trigger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtC0_trigger.Location = New System.Drawing.Point(172, 230)
        Me.txtC0_trigger.Name = "txtC0_trigger"
        Me.txtC0_trigger.Size = New System.Drawing.Size(65, 23)
        Me.txtC0_trigger.TabIndex = 180
        Me.txtC0_trigger.Text = "Low"
        Me.txtC0_trigger.UseVisualStyleBackColor = False
        '
        'cmdC0
        '
        Me.cmdC0.BackColor = System.Drawing.Color.LightGray
        Me.cmdC0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC0.Location = New System.Drawing.Point(245, 230)
        Me.cmdC0.Name = "cmdC0"
        Me.cmdC0.Size = New System.Drawing.Size(49, 23)
        Me.cmdC0.TabIndex = 179
        Me.cmdC0.Text = "Off"
        Me.cmdC0.UseVisualStyleBackColor = False
        '
        'txtC0_status
        '
        Me.txtC0_status.BackColor = System.Drawing.Color.Lime
        Me.txtC0_status.Location = New System.Drawing.Point(121, 231)
        Me.txtC0_status.MaxLength = 6
        Me.txtC0_status.Name = "txtC0_status"
        Me.txtC0_status.ReadOnly = True
        Me.txtC0_status.Size = New System.Drawing.Size(43, 20)
        Me.txtC0_status.TabIndex = 177
        Me.txtC0_status.Text = "="
        Me.txtC0_status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtC0_input
        '
        Me.txtC0_input.BackColor = System.Drawing.Color.Lime
        Me.txtC0_input.Location = New System.Drawing.Point(54, 231)
        Me.txtC0_input.MaxLength = 6
        Me.txtC0_input.Name = "txtC0_input"
        Me.txtC0_input.ReadOnly = True
        Me.txtC0_input.Size = New System.Drawing.Size(59, 20)
        Me.txtC0_input.TabIndex = 176
        Me.txtC0_input.Text = "Low"
        Me.txtC0_input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdC1_smaller
        '
        Me.cmdC1_smaller.BackColor = System.Drawing.Color.LightGray
        Me.cmdC1_smaller.Enabled = False
        Me.cmdC1_smaller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC1_smaller.Location = New System.Drawing.Point(516, 201)
        Me.cmdC1_smaller.Name = "cmdC1_smaller"
        Me.cmdC1_smaller.Size = New System.Drawing.Size(59, 23)
        Me.cmdC1_smaller.TabIndex = 175
        Me.cmdC1_smaller.Text = "Off"
        Me.cmdC1_smaller.UseVisualStyleBackColor = False
        '
        'txtC1_StatusNow
        '
        Me.txtC1_StatusNow.BackColor = System.Drawing.Color.LightGray
        Me.txtC1_StatusNow.Location = New System.Drawing.Point(382, 202)
        Me.txtC1_StatusNow.MaxLength = 6
        Me.txtC1_StatusNow.Name = "txtC1_StatusNow"
        Me.txtC1_StatusNow.ReadOnly = True
        Me.txtC1_StatusNow.Size = New System.Drawing.Size(59, 20)
        Me.txtC1_StatusNow.TabIndex = 174
        Me.txtC1_StatusNow.Text = "Off"
        Me.txtC1_StatusNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdC1_larger
        '
        Me.cmdC1_larger.BackColor = System.Drawing.Color.LightGray
        Me.cmdC1_larger.Enabled = False
        Me.cmdC1_larger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC1_larger.Location = New System.Drawing.Point(449, 201)
        Me.cmdC1_larger.Name = "cmdC1_larger"
        Me.cmdC1_larger.Size = New System.Drawing.Size(59, 23)
        Me.cmdC1_larger.TabIndex = 173
        Me.cmdC1_larger.Text = "Off"
        Me.cmdC1_larger.UseVisualStyleBackColor = False
        '
        'cmdC6_smaller
        '
        Me.cmdC6_smaller.BackColor = System.Drawing.Color.LightGray
        Me.cmdC6_smaller.Enabled = False
        Me.cmdC6_smaller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC6_smaller.Location = New System.Drawing.Point(516, 172)
        Me.cmdC6_smaller.Name = "cmdC6_smaller"
        Me.cmdC6_smaller.Size = New System.Drawing.Size(59, 23)
        Me.cmdC6_smaller.TabIndex = 172
        Me.cmdC6_smaller.Text = "Off"
        Me.cmdC6_smaller.UseVisualStyleBackColor = False
        '
        'txtC6_StatusNow
        '
        Me.txtC6_StatusNow.BackColor = System.Drawing.Color.LightGray
        Me.txtC6_StatusNow.Location = New System.Drawing.Point(382, 173)
        Me.txtC6_StatusNow.MaxLength = 6
        Me.txtC6_StatusNow.Name = "txtC6_StatusNow"
        Me.txtC6_StatusNow.ReadOnly = True
        Me.txtC6_StatusNow.Size = New System.Drawing.Size(59, 20)
        Me.txtC6_StatusNow.TabIndex = 171
        Me.txtC6_StatusNow.Text = "Off"
        Me.txtC6_StatusNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdC6_larger
        '
        Me.cmdC6_larger.BackColor = System.Drawing.Color.LightGray
        Me.cmdC6_larger.Enabled = False
        Me.cmdC6_larger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC6_larger.Location = New System.Drawing.Point(449, 172)
        Me.cmdC6_larger.Name = "cmdC6_larger"
        Me.cmdC6_larger.Size = New System.Drawing.Size(59, 23)
        Me.cmdC6_larger.TabIndex = 170
        Me.cmdC6_larger.Text = "Off"
        Me.cmdC6_larger.UseVisualStyleBackColor = False
        '
        'cmdB1_smaller
        '
        Me.cmdB1_smaller.BackColor = System.Drawing.Color.LightGray
        Me.cmdB1_smaller.Enabled = False
        Me.cmdB1_smaller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdB1_smaller.Location = New System.Drawing.Point(516, 143)
        Me.cmdB1_smaller.Name = "cmdB1_smaller"
        Me.cmdB1_smaller.Size = New System.Drawing.Size(59, 23)
        Me.cmdB1_smaller.TabIndex = 169
        Me.cmdB1_smaller.Text = "Off"
        Me.cmdB1_smaller.UseVisualStyleBackColor = False
        '
        'txtB1_StatusNow
        '
        Me.txtB1_StatusNow.BackColor = System.Drawing.Color.LightGray
        Me.txtB1_StatusNow.Location = New System.Drawing.Point(382, 144)
        Me.txtB1_StatusNow.MaxLength = 6
        Me.txtB1_StatusNow.Name = "txtB1_StatusNow"
        Me.txtB1_StatusNow.ReadOnly = True
        Me.txtB1_StatusNow.Size = New System.Drawing.Size(59, 20)
        Me.txtB1_StatusNow.TabIndex = 168
        Me.txtB1_StatusNow.Text = "Off"
        Me.txtB1_StatusNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdB1_larger
        '
        Me.cmdB1_larger.BackColor = System.Drawing.Color.LightGray
        Me.cmdB1_larger.Enabled = False
        Me.cmdB1_larger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdB1_larger.Location = New System.Drawing.Point(449, 143)
        Me.cmdB1_larger.Name = "cmdB1_larger"
        Me.cmdB1_larger.Size = New System.Drawing.Size(59, 23)
        Me.cmdB1_larger.TabIndex = 167
        Me.cmdB1_larger.Text = "Off"
        Me.cmdB1_larger.UseVisualStyleBackColor = False
        '
        'cmdB0_smaller
        '
        Me.cmdB0_smaller.BackColor = System.Drawing.Color.LightGray
        Me.cmdB0_smaller.Enabled = False
        Me.cmdB0_smaller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdB0_smaller.Location = New System.Drawing.Point(516, 114)
        Me.cmdB0_smaller.Name = "cmdB0_smaller"
        Me.cmdB0_smaller.Size = New System.Drawing.Size(59, 23)
        Me.cmdB0_smaller.TabIndex = 166
        Me.cmdB0_smaller.Text = "Off"
        Me.cmdB0_smaller.UseVisualStyleBackColor = False
        '
        'txtB0_StatusNow
        '
        Me.txtB0_StatusNow.BackColor = System.Drawing.Color.LightGray
        Me.txtB0_StatusNow.Location = New System.Drawing.Point(382, 115)
        Me.txtB0_StatusNow.MaxLength = 6
        Me.txtB0_StatusNow.Name = "txtB0_StatusNow"
        Me.txtB0_StatusNow.ReadOnly = True
        Me.txtB0_StatusNow.Size = New System.Drawing.Size(59, 20)
        Me.txtB0_StatusNow.TabIndex = 165
        Me.txtB0_StatusNow.Text = "Off"
        Me.txtB0_StatusNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdB0_larger
        '
        Me.cmdB0_larger.BackColor = System.Drawing.Color.LightGray
        Me.cmdB0_larger.Enabled = False
        Me.cmdB0_larger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdB0_larger.Location = New System.Drawing.Point(449, 114)
        Me.cmdB0_larger.Name = "cmdB0_larger"
        Me.cmdB0_larger.Size = New System.Drawing.Size(59, 23)
        Me.cmdB0_larger.TabIndex = 164
        Me.cmdB0_larger.Text = "Off"
        Me.cmdB0_larger.UseVisualStyleBackColor = False
        '
        'cmdC7_smaller
        '
        Me.cmdC7_smaller.BackColor = System.Drawing.Color.LightGray
        Me.cmdC7_smaller.Enabled = False
        Me.cmdC7_smaller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC7_smaller.Location = New System.Drawing.Point(516, 85)
        Me.cmdC7_smaller.Name = "cmdC7_smaller"
        Me.cmdC7_smaller.Size = New System.Drawing.Size(59, 23)
        Me.cmdC7_smaller.TabIndex = 163
        Me.cmdC7_smaller.Text = "Off"
        Me.cmdC7_smaller.UseVisualStyleBackColor = False
        '
        'txtC7_StatusNow
        '
        Me.txtC7_StatusNow.BackColor = System.Drawing.Color.LightGray
        Me.txtC7_StatusNow.Location = New System.Drawing.Point(382, 86)
        Me.txtC7_StatusNow.MaxLength = 6
        Me.txtC7_StatusNow.Name = "txtC7_StatusNow"
        Me.txtC7_StatusNow.ReadOnly = True
        Me.txtC7_StatusNow.Size = New System.Drawing.Size(59, 20)
        Me.txtC7_StatusNow.TabIndex = 162
        Me.txtC7_StatusNow.Text = "Off"
        Me.txtC7_StatusNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdC7_larger
        '
        Me.cmdC7_larger.BackColor = System.Drawing.Color.LightGray
        Me.cmdC7_larger.Enabled = False
        Me.cmdC7_larger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC7_larger.Location = New System.Drawing.Point(449, 85)
        Me.cmdC7_larger.Name = "cmdC7_larger"
        Me.cmdC7_larger.Size = New System.Drawing.Size(59, 23)
        Me.cmdC7_larger.TabIndex = 161
        Me.cmdC7_larger.Text = "Off"
        Me.cmdC7_larger.UseVisualStyleBackColor = False
        '
        'cmdB2
        '
        Me.cmdB2.BackColor = System.Drawing.Color.LightGray
        Me.cmdB2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdB2.Location = New System.Drawing.Point(245, 201)
        Me.cmdB2.Name = "cmdB2"
        Me.cmdB2.Size = New System.Drawing.Size(49, 23)
        Me.cmdB2.TabIndex = 160
        Me.cmdB2.Text = "Off"
        Me.cmdB2.UseVisualStyleBackColor = False
        '
        'txtB2_status
        '
        Me.txtB2_status.BackColor = System.Drawing.Color.Lime
        Me.txtB2_status.Location = New System.Drawing.Point(121, 202)
        Me.txtB2_status.MaxLength = 6
        Me.txtB2_status.Name = "txtB2_status"
        Me.txtB2_status.ReadOnly = True
        Me.txtB2_status.Size = New System.Drawing.Size(43, 20)
        Me.txtB2_status.TabIndex = 159
        Me.txtB2_status.Text = ">="
        Me.txtB2_status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdA5
        '
        Me.cmdA5.BackColor = System.Drawing.Color.LightGray
        Me.cmdA5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdA5.Location = New System.Drawing.Point(245, 172)
        Me.cmdA5.Name = "cmdA5"
        Me.cmdA5.Size = New System.Drawing.Size(49, 23)
        Me.cmdA5.TabIndex = 158
        Me.cmdA5.Text = "Off"
        Me.cmdA5.UseVisualStyleBackColor = False
        '
        'txtA5_status
        '
        Me.txtA5_status.BackColor = System.Drawing.Color.Lime
        Me.txtA5_status.Location = New System.Drawing.Point(121, 173)
        Me.txtA5_status.MaxLength = 6
        Me.txtA5_status.Name = "txtA5_status"
        Me.txtA5_status.ReadOnly = True
        Me.txtA5_status.Size = New System.Drawing.Size(43, 20)
        Me.txtA5_status.TabIndex = 157
        Me.txtA5_status.Text = ">="
        Me.txtA5_status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdA3
        '
        Me.cmdA3.BackColor = System.Drawing.Color.LightGray
        Me.cmdA3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdA3.Location = New System.Drawing.Point(245, 143)
        Me.cmdA3.Name = "cmdA3"
        Me.cmdA3.Size = New System.Drawing.Size(49, 23)
        Me.cmdA3.TabIndex = 156
        Me.cmdA3.Text = "Off"
        Me.cmdA3.UseVisualStyleBackColor = False
        '
        'txtA3_status
        '
        Me.txtA3_status.BackColor = System.Drawing.Color.Lime
        Me.txtA3_status.Location = New System.Drawing.Point(121, 144)
        Me.txtA3_status.MaxLength = 6
        Me.txtA3_status.Name = "txtA3_status"
        Me.txtA3_status.ReadOnly = True
        Me.txtA3_status.Size = New System.Drawing.Size(43, 20)
        Me.txtA3_status.TabIndex = 155
        Me.txtA3_status.Text = ">="
        Me.txtA3_status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdA2
        '
        Me.cmdA2.BackColor = System.Drawing.Color.LightGray
        Me.cmdA2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdA2.Location = New System.Drawing.Point(245, 114)
        Me.cmdA2.Name = "cmdA2"
        Me.cmdA2.Size = New System.Drawing.Size(49, 23)
        Me.cmdA2.TabIndex = 154
        Me.cmdA2.Text = "Off"
        Me.cmdA2.UseVisualStyleBackColor = False
        '
        'txtA2_status
        '
        Me.txtA2_status.BackColor = System.Drawing.Color.Lime
        Me.txtA2_status.Location = New System.Drawing.Point(121, 115)
        Me.txtA2_status.MaxLength = 6
        Me.txtA2_status.Name = "txtA2_status"
        Me.txtA2_status.ReadOnly = True
        Me.txtA2_status.Size = New System.Drawing.Size(43, 20)
        Me.txtA2_status.TabIndex = 153
        Me.txtA2_status.Text = ">="
        Me.txtA2_status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdA1
        '
        Me.cmdA1.BackColor = System.Drawing.Color.LightGray
        Me.cmdA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdA1.Location = New System.Drawing.Point(245, 85)
        Me.cmdA1.Name = "cmdA1"
        Me.cmdA1.Size = New System.Drawing.Size(49, 23)
        Me.cmdA1.TabIndex = 152
        Me.cmdA1.Text = "Off"
        Me.cmdA1.UseVisualStyleBackColor = False
        '
        'txtA1_status
        '
        Me.txtA1_status.BackColor = System.Drawing.Color.Lime
        Me.txtA1_status.Location = New System.Drawing.Point(121, 86)
        Me.txtA1_status.MaxLength = 6
        Me.txtA1_status.Name = "txtA1_status"
        Me.txtA1_status.ReadOnly = True
        Me.txtA1_status.Size = New System.Drawing.Size(43, 20)
        Me.txtA1_status.TabIndex = 151
        Me.txtA1_status.Text = ">="
        Me.txtA1_status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdA0
        '
        Me.cmdA0.BackColor = System.Drawing.Color.LightGray
        Me.cmdA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdA0.Location = New System.Drawing.Point(245, 56)
        Me.cmdA0.Name = "cmdA0"
        Me.cmdA0.Size = New System.Drawing.Size(49, 23)
        Me.cmdA0.TabIndex = 150
        Me.cmdA0.Text = "Off"
        Me.cmdA0.UseVisualStyleBackColor = False
        '
        'txtA0_status
        '
        Me.txtA0_status.BackColor = System.Drawing.Color.Lime
        Me.txtA0_status.Location = New System.Drawing.Point(121, 57)
        Me.txtA0_status.MaxLength = 6
        Me.txtA0_status.Name = "txtA0_status"
        Me.txtA0_status.ReadOnly = True
        Me.txtA0_status.Size = New System.Drawing.Size(43, 20)
        Me.txtA0_status.TabIndex = 149
        Me.txtA0_status.Text = ">="
        Me.txtA0_status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(252, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 148
        Me.Label6.Text = "Mode"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(530, 33)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 13)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "   <   "
        '
        'cmdC2_smaller
        '
        Me.cmdC2_smaller.BackColor = System.Drawing.Color.LightGray
        Me.cmdC2_smaller.Enabled = False
        Me.cmdC2_smaller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC2_smaller.Location = New System.Drawing.Point(516, 56)
        Me.cmdC2_smaller.Name = "cmdC2_smaller"
        Me.cmdC2_smaller.Size = New System.Drawing.Size(59, 23)
        Me.cmdC2_smaller.TabIndex = 146
        Me.cmdC2_smaller.Text = "Off"
        Me.cmdC2_smaller.UseVisualStyleBackColor = False
        '
        'txtC2_StatusNow
        '
        Me.txtC2_StatusNow.BackColor = System.Drawing.Color.LightGray
        Me.txtC2_StatusNow.Location = New System.Drawing.Point(382, 57)
        Me.txtC2_StatusNow.MaxLength = 6
        Me.txtC2_StatusNow.Name = "txtC2_StatusNow"
        Me.txtC2_StatusNow.ReadOnly = True
        Me.txtC2_StatusNow.Size = New System.Drawing.Size(59, 20)
        Me.txtC2_StatusNow.TabIndex = 144
        Me.txtC2_StatusNow.Text = "Off"
        Me.txtC2_StatusNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdC2_larger
        '
        Me.cmdC2_larger.BackColor = System.Drawing.Color.LightGray
        Me.cmdC2_larger.Enabled = False
        Me.cmdC2_larger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdC2_larger.Location = New System.Drawing.Point(449, 56)
        Me.cmdC2_larger.Name = "cmdC2_larger"
        Me.cmdC2_larger.Size = New System.Drawing.Size(59, 23)
        Me.cmdC2_larger.TabIndex = 143
        Me.cmdC2_larger.Text = "Off"
        Me.cmdC2_larger.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(397, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 13)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "Now"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Lime
        Me.Label24.Location = New System.Drawing.Point(463, 33)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 13)
        Me.Label24.TabIndex = 141
        Me.Label24.Text = "  >=  "
        '
        'txtB2_trigger
        '
        Me.txtB2_trigger.Location = New System.Drawing.Point(172, 202)
        Me.txtB2_trigger.MaxLength = 5
        Me.txtB2_trigger.Name = "txtB2_trigger"
        Me.txtB2_trigger.Size = New System.Drawing.Size(65, 20)
        Me.txtB2_trigger.TabIndex = 140
        Me.txtB2_trigger.Text = "0.000"
        Me.txtB2_trigger.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA5_trigger
        '
        Me.txtA5_trigger.Location = New System.Drawing.Point(172, 173)
        Me.txtA5_trigger.MaxLength = 5
        Me.txtA5_trigger.Name = "txtA5_trigger"
        Me.txtA5_trigger.Size = New System.Drawing.Size(65, 20)
        Me.txtA5_trigger.TabIndex = 138
        Me.txtA5_trigger.Text = "0.000"
        Me.txtA5_trigger.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA3_trigger
        '
        Me.txtA3_trigger.Location = New System.Drawing.Point(172, 144)
        Me.txtA3_trigger.MaxLength = 5
        Me.txtA3_trigger.Name = "txtA3_trigger"
        Me.txtA3_trigger.Size = New System.Drawing.Size(65, 20)
        Me.txtA3_trigger.TabIndex = 136
        Me.txtA3_trigger.Text = "0.000"
        Me.txtA3_trigger.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA2_trigger
        '
        Me.txtA2_trigger.Location = New System.Drawing.Point(172, 115)
        Me.txtA2_trigger.MaxLength = 5
        Me.txtA2_trigger.Name = "txtA2_trigger"
        Me.txtA2_trigger.Size = New System.Drawing.Size(65, 20)
        Me.txtA2_trigger.TabIndex = 134
        Me.txtA2_trigger.Text = "0.000"
        Me.txtA2_trigger.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA1_trigger
        '
        Me.txtA1_trigger.Location = New System.Drawing.Point(172, 86)
        Me.txtA1_trigger.MaxLength = 5
        Me.txtA1_trigger.Name = "txtA1_trigger"
        Me.txtA1_trigger.Size = New System.Drawing.Size(65, 20)
        Me.txtA1_trigger.TabIndex = 132
        Me.txtA1_trigger.Text = "0.000"
        Me.txtA1_trigger.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtB2_input
        '
        Me.txtB2_input.Location = New System.Drawing.Point(54, 202)
        Me.txtB2_input.MaxLength = 5
        Me.txtB2_input.Name = "txtB2_input"
        Me.txtB2_input.ReadOnly = True
        Me.txtB2_input.Size = New System.Drawing.Size(59, 20)
        Me.txtB2_input.TabIndex = 130
        Me.txtB2_input.Text = "0.000"
        Me.txtB2_input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA5_input
        '
        Me.txtA5_input.Location = New System.Drawing.Point(54, 173)
        Me.txtA5_input.MaxLength = 5
        Me.txtA5_input.Name = "txtA5_input"
        Me.txtA5_input.ReadOnly = True
        Me.txtA5_input.Size = New System.Drawing.Size(59, 20)
        Me.txtA5_input.TabIndex = 129
        Me.txtA5_input.Text = "0.000"
        Me.txtA5_input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA3_input
        '
        Me.txtA3_input.Location = New System.Drawing.Point(54, 144)
        Me.txtA3_input.MaxLength = 5
        Me.txtA3_input.Name = "txtA3_input"
        Me.txtA3_input.ReadOnly = True
        Me.txtA3_input.Size = New System.Drawing.Size(59, 20)
        Me.txtA3_input.TabIndex = 128
        Me.txtA3_input.Text = "0.000"
        Me.txtA3_input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA2_input
        '
        Me.txtA2_input.Location = New System.Drawing.Point(54, 115)
        Me.txtA2_input.MaxLength = 5
        Me.txtA2_input.Name = "txtA2_input"
        Me.txtA2_input.ReadOnly = True
        Me.txtA2_input.Size = New System.Drawing.Size(59, 20)
        Me.txtA2_input.TabIndex = 127
        Me.txtA2_input.Text = "0.000"
        Me.txtA2_input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA1_input
        '
        Me.txtA1_input.Location = New System.Drawing.Point(54, 86)
        Me.txtA1_input.MaxLength = 5
        Me.txtA1_input.Name = "txtA1_input"
        Me.txtA1_input.ReadOnly = True
        Me.txtA1_input.Size = New System.Drawing.Size(59, 20)
        Me.txtA1_input.TabIndex = 126
        Me.txtA1_input.Text = "0.000"
        Me.txtA1_input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(103, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 13)
        Me.Label23.TabIndex = 125
        Me.Label23.Text = "Signal [Analog]"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(331, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 13)
        Me.Label17.TabIndex = 124
        Me.Label17.Text = "[THEN]"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 13)
        Me.Label16.TabIndex = 123
        Me.Label16.Text = "[IF]"
        '
        'txtA0_input
        '
        Me.txtA0_input.Location = New System.Drawing.Point(54, 57)
        Me.txtA0_input.MaxLength = 5
        Me.txtA0_input.Name = "txtA0_input"
        Me.txtA0_input.ReadOnly = True
        Me.txtA0_input.Size = New System.Drawing.Size(59, 20)
        Me.txtA0_input.TabIndex = 122
        Me.txtA0_input.Text = "0.000"
        Me.txtA0_input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(176, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "Trigger [V]"
        '
        'txtA0_trigger
        '
        Me.txtA0_trigger.Location = New System.Drawing.Point(172, 57)
        Me.txtA0_trigger.MaxLength = 5
        Me.txtA0_trigger.Name = "txtA0_trigger"
        Me.txtA0_trigger.Size = New System.Drawing.Size(65, 20)
        Me.txtA0_trigger.TabIndex = 120
        Me.txtA0_trigger.Text = "0.000"
        Me.txtA0_trigger.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(343, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Pin"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 257)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(248, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = " taldeTor Technologies © 2014 [www.belnetor.com]"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Lime
        Me.Label27.Location = New System.Drawing.Point(341, 235)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(28, 13)
        Me.Label27.TabIndex = 116
        Me.Label27.Text = "LED"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(345, 90)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 113
        Me.Label18.Text = "C7"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(345, 177)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 13)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "C6"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(345, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 106
        Me.Label20.Text = "C2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(345, 206)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 105
        Me.Label21.Text = "C1"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(19, 235)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "C0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 206)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "B2"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(345, 148)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 96
        Me.Label13.Text = "B1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(345, 119)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 13)
        Me.Label14.TabIndex = 90
        Me.Label14.Text = "B0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "A5"
        '
        'lblA3
        '
        Me.lblA3.AutoSize = True
        Me.lblA3.Location = New System.Drawing.Point(19, 148)
        Me.lblA3.Name = "lblA3"
        Me.lblA3.Size = New System.Drawing.Size(20, 13)
        Me.lblA3.TabIndex = 79
        Me.lblA3.Text = "A3"
        '
        'lblA2
        '
        Me.lblA2.AutoSize = True
        Me.lblA2.Location = New System.Drawing.Point(19, 119)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.Size = New System.Drawing.Size(20, 13)
        Me.lblA2.TabIndex = 75
        Me.lblA2.Text = "A2"
        '
        'lblA1
        '
        Me.lblA1.AutoSize = True
        Me.lblA1.Location = New System.Drawing.Point(19, 90)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(20, 13)
        Me.lblA1.TabIndex = 74
        Me.lblA1.Text = "A1"
        '
        'lblA0
        '
        Me.lblA0.AutoSize = True
        Me.lblA0.Location = New System.Drawing.Point(19, 61)
        Me.lblA0.Name = "lblA0"
        Me.lblA0.Size = New System.Drawing.Size(20, 13)
        Me.lblA0.TabIndex = 70
        Me.lblA0.Text = "A0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(425, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Output Status [Digital]"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Input [V]"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(124, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Status"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Pin"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(589, 251)
        Me.ShapeContainer1.TabIndex = 50
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 332
        Me.LineShape2.X2 = 576
        Me.LineShape2.Y1 = 35
        Me.LineShape2.Y2 = 35
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 7
        Me.LineShape1.X2 = 312
        Me.LineShape1.Y1 = 35
        Me.LineShape1.Y2 = 35
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'gbPeriod
        '
        Me.gbPeriod.Controls.Add(Me.cmdPeriod_Run)
        Me.gbPeriod.Controls.Add(Me.Label8)
        Me.gbPeriod.Controls.Add(Me.txtPeriod_mSec)
        Me.gbPeriod.Controls.Add(Me.Label7)
        Me.gbPeriod.Enabled = False
        Me.gbPeriod.Location = New System.Drawing.Point(607, 3)
        Me.gbPeriod.Name = "gbPeriod"
        Me.gbPeriod.Size = New System.Drawing.Size(164, 97)
        Me.gbPeriod.TabIndex = 29
        Me.gbPeriod.TabStop = False
        Me.gbPeriod.Text = "Period"
        '
        'cmdPeriod_Run
        '
        Me.cmdPeriod_Run.Enabled = False
        Me.cmdPeriod_Run.ForeColor = System.Drawing.Color.Black
        Me.cmdPeriod_Run.Location = New System.Drawing.Point(83, 62)
        Me.cmdPeriod_Run.Name = "cmdPeriod_Run"
        Me.cmdPeriod_Run.Size = New System.Drawing.Size(70, 23)
        Me.cmdPeriod_Run.TabIndex = 105
        Me.cmdPeriod_Run.Text = "Run"
        Me.cmdPeriod_Run.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(119, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "mSec"
        '
        'txtPeriod_mSec
        '
        Me.txtPeriod_mSec.Location = New System.Drawing.Point(80, 23)
        Me.txtPeriod_mSec.MaxLength = 3
        Me.txtPeriod_mSec.Name = "txtPeriod_mSec"
        Me.txtPeriod_mSec.Size = New System.Drawing.Size(33, 20)
        Me.txtPeriod_mSec.TabIndex = 72
        Me.txtPeriod_mSec.Text = "100"
        Me.txtPeriod_mSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Sample Rate:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(777, 280)
        Me.Controls.Add(Me.gbPeriod)
        Me.Controls.Add(Me.gbPin)
        Me.Controls.Add(Me.gbSerialSetting)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iCP12 Digital & Analog Stream v1.0"
        Me.gbSerialSetting.ResumeLayout(False)
        Me.gbSerialSetting.PerformLayout()
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPin.ResumeLayout(False)
        Me.gbPin.PerformLayout()
        Me.gbPeriod.ResumeLayout(False)
        Me.gbPeriod.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents gbSerialSetting As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboPort As System.Windows.Forms.ComboBox
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents picbox_logo As System.Windows.Forms.PictureBox
    Friend WithEvents gbPin As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblA3 As System.Windows.Forms.Label
    Friend WithEvents lblA2 As System.Windows.Forms.Label
    Friend WithEvents lblA1 As System.Windows.Forms.Label
    Friend WithEvents lblA0 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gbPeriod As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPeriod_mSec As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdPeriod_Run As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtA0_input As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtA0_trigger As System.Windows.Forms.TextBox
    Friend WithEvents txtB2_input As System.Windows.Forms.TextBox
    Friend WithEvents txtA5_input As System.Windows.Forms.TextBox
    Friend WithEvents txtA3_input As System.Windows.Forms.TextBox
    Friend WithEvents txtA2_input As System.Windows.Forms.TextBox
    Friend WithEvents txtA1_input As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtB2_trigger As System.Windows.Forms.TextBox
    Friend WithEvents txtA5_trigger As System.Windows.Forms.TextBox
    Friend WithEvents txtA3_trigger As System.Windows.Forms.TextBox
    Friend WithEvents txtA2_trigger As System.Windows.Forms.TextBox
    Friend WithEvents txtA1_trigger As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmdC2_larger As System.Windows.Forms.Button
    Friend WithEvents txtC2_StatusNow As System.Windows.Forms.TextBox
    Friend WithEvents cmdC2_smaller As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtA0_status As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdA0 As System.Windows.Forms.Button
    Friend WithEvents cmdB2 As System.Windows.Forms.Button
    Friend WithEvents txtB2_status As System.Windows.Forms.TextBox
    Friend WithEvents cmdA5 As System.Windows.Forms.Button
    Friend WithEvents txtA5_status As System.Windows.Forms.TextBox
    Friend WithEvents cmdA3 As System.Windows.Forms.Button
    Friend WithEvents txtA3_status As System.Windows.Forms.TextBox
    Friend WithEvents cmdA2 As System.Windows.Forms.Button
    Friend WithEvents txtA2_status As System.Windows.Forms.TextBox
    Friend WithEvents cmdA1 As System.Windows.Forms.Button
    Friend WithEvents txtA1_status As System.Windows.Forms.TextBox
    Friend WithEvents cmdC1_smaller As System.Windows.Forms.Button
    Friend WithEvents txtC1_StatusNow As System.Windows.Forms.TextBox
    Friend WithEvents cmdC1_larger As System.Windows.Forms.Button
    Friend WithEvents cmdC6_smaller As System.Windows.Forms.Button
    Friend WithEvents txtC6_StatusNow As System.Windows.Forms.TextBox
    Friend WithEvents cmdC6_larger As System.Windows.Forms.Button
    Friend WithEvents cmdB1_smaller As System.Windows.Forms.Button
    Friend WithEvents txtB1_StatusNow As System.Windows.Forms.TextBox
    Friend WithEvents cmdB1_larger As System.Windows.Forms.Button
    Friend WithEvents cmdB0_smaller As System.Windows.Forms.Button
    Friend WithEvents txtB0_StatusNow As System.Windows.Forms.TextBox
    Friend WithEvents cmdB0_larger As System.Windows.Forms.Button
    Friend WithEvents cmdC7_smaller As System.Windows.Forms.Button
    Friend WithEvents txtC7_StatusNow As System.Windows.Forms.TextBox
    Friend WithEvents cmdC7_larger As System.Windows.Forms.Button
    Friend WithEvents txtC0_trigger As System.Windows.Forms.Button
    Friend WithEvents cmdC0 As System.Windows.Forms.Button
    Friend WithEvents txtC0_status As System.Windows.Forms.TextBox
    Friend WithEvents txtC0_input As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtGreenLED As System.Windows.Forms.TextBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label

End Class

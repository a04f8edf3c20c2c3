Partial Class Kumite
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1 As Timer
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Timer2 As Timer
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents ColorDialog2 As ColorDialog
    Friend WithEvents Button20 As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents Button21 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents TabControl3 As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents Button26 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Button28 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents Button33 As Button
    Friend WithEvents Button34 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Timer3 As Timer
    Friend WithEvents Timer4 As Timer
    Friend WithEvents Button35 As Button
    Friend WithEvents Label30 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Button11 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Timer5 As Timer
    Friend WithEvents Timer6 As Timer
    Friend WithEvents Timer7 As Timer
    Friend WithEvents Timer8 As Timer
    Friend WithEvents Timerflash As Timer
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents Label42 As Label
    Friend WithEvents Timer9 As Timer
    Friend WithEvents Label9 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents NumericUpDown5 As NumericUpDown
    Friend WithEvents NumericUpDown6 As NumericUpDown

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PointageBleu = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.EffacerPenaliteRouge = New System.Windows.Forms.Button()
        Me.MiseaZeroPointageRouge = New System.Windows.Forms.Button()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PointageRouge = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BoutonGagnantRouge = New System.Windows.Forms.Button()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.InformationR = New System.Windows.Forms.TabPage()
        Me.EquipeRouge = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NomRouge = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.high1 = New System.Windows.Forms.Label()
        Me.high3 = New System.Windows.Forms.Label()
        Me.high4 = New System.Windows.Forms.Label()
        Me.high2 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.low1 = New System.Windows.Forms.Label()
        Me.low4 = New System.Windows.Forms.Label()
        Me.low3 = New System.Windows.Forms.Label()
        Me.low2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown38 = New System.Windows.Forms.NumericUpDown()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.NumericUpDown39 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown40 = New System.Windows.Forms.NumericUpDown()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Timer14 = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown41 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown33 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown43 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown42 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown45 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown44 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown46 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown47 = New System.Windows.Forms.NumericUpDown()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.NumericUpDown36 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown50 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown49 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown48 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown37 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown52 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown51 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown56 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown55 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown54 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown53 = New System.Windows.Forms.NumericUpDown()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.NumericUpDown58 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown57 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown62 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown61 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown60 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown59 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown63 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown64 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown66 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown65 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown67 = New System.Windows.Forms.NumericUpDown()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button116 = New System.Windows.Forms.Button()
        Me.Button117 = New System.Windows.Forms.Button()
        Me.Button118 = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button119 = New System.Windows.Forms.Button()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.NumericUpDown69 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown68 = New System.Windows.Forms.NumericUpDown()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button120 = New System.Windows.Forms.Button()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.NumericUpDown70 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown71 = New System.Windows.Forms.NumericUpDown()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.NumericUpDown72 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown73 = New System.Windows.Forms.NumericUpDown()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Button123 = New System.Windows.Forms.Button()
        Me.Button124 = New System.Windows.Forms.Button()
        Me.NudRedS = New System.Windows.Forms.NumericUpDown()
        Me.NudRedM = New System.Windows.Forms.NumericUpDown()
        Me.NudRedH = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown75 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown74 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxAlarm1 = New System.Windows.Forms.CheckBox()
        Me.Timer15 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer16 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxAlarm3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlarm2 = New System.Windows.Forms.CheckBox()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Alarm3HourUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm3MinuteUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm2HourUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm2MinuteUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm3SecondUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm2SecondUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm1SecondUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm1MinuteUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Alarm1HourUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ButtonChooseAudio3 = New System.Windows.Forms.Button()
        Me.ButtonChooseAudio2 = New System.Windows.Forms.Button()
        Me.ButtonChooseAudio1 = New System.Windows.Forms.Button()
        Me.ButtonChooseAudio4 = New System.Windows.Forms.Button()
        Me.CheckBoxAlarm4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRed = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGreen = New System.Windows.Forms.CheckBox()
        Me.NudYellowH = New System.Windows.Forms.NumericUpDown()
        Me.NudYellowM = New System.Windows.Forms.NumericUpDown()
        Me.NudBlueH = New System.Windows.Forms.NumericUpDown()
        Me.NudBlueM = New System.Windows.Forms.NumericUpDown()
        Me.NudYellowS = New System.Windows.Forms.NumericUpDown()
        Me.NudBlueS = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxYellow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBlue = New System.Windows.Forms.CheckBox()
        Me.NudGreenS = New System.Windows.Forms.NumericUpDown()
        Me.NudGreenM = New System.Windows.Forms.NumericUpDown()
        Me.NudGreenH = New System.Windows.Forms.NumericUpDown()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.ButtonChooseEndSound = New System.Windows.Forms.Button()
        Me.ButtonOpenForm8 = New System.Windows.Forms.Button()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button121 = New System.Windows.Forms.Button()
        Me.Button122 = New System.Windows.Forms.Button()
        Me.Button125 = New System.Windows.Forms.Button()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.Button126 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Button127 = New System.Windows.Forms.Button()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.TabControl8 = New System.Windows.Forms.TabControl()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.Button129 = New System.Windows.Forms.Button()
        Me.Button128 = New System.Windows.Forms.Button()
        Me.Column19 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Button130 = New System.Windows.Forms.Button()
        Me.Button131 = New System.Windows.Forms.Button()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerflash = New System.Windows.Forms.Timer(Me.components)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabControl6 = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.TextBoxSeconde = New System.Windows.Forms.TextBox()
        Me.TextBoxMinute = New System.Windows.Forms.TextBox()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.TimerFL = New System.Windows.Forms.Timer(Me.components)
        Me.timerMain = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.TabControl7 = New System.Windows.Forms.TabControl()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button95 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button132 = New System.Windows.Forms.Button()
        Me.Button133 = New System.Windows.Forms.Button()
        Me.Button134 = New System.Windows.Forms.Button()
        Me.Button135 = New System.Windows.Forms.Button()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Button137 = New System.Windows.Forms.Button()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Button136 = New System.Windows.Forms.Button()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.Button138 = New System.Windows.Forms.Button()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.alarmTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label211 = New System.Windows.Forms.Label()
        Me.NumericUpDown76 = New System.Windows.Forms.NumericUpDown()
        Me.ListBoxBluetooth = New System.Windows.Forms.ListBox()
        Me.Button139 = New System.Windows.Forms.Button()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.cursorLockTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Button140 = New System.Windows.Forms.Button()
        Me.Timer17 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerExporter = New System.Windows.Forms.Timer(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage19)
        Me.TabControl1.Controls.Add(Me.TabPage22)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabPage1.Controls.Add(Me.TabControl4)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.BoutonGagnantRouge)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Panel32)
        Me.TabPage1.Controls.Add(Me.Label181)
        Me.TabPage1.Controls.Add(Me.Label180)
        Me.TabPage1.Controls.Add(Me.Button72)
        Me.TabPage1.Controls.Add(Me.Button132)
        Me.TabPage1.Controls.Add(Me.Button119)
        Me.TabPage1.Controls.Add(Me.Button74)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.TextBox8)
        Me.TabPage1.Controls.Add(Me.TextBox9)
        Me.TabPage1.Controls.Add(Me.TextBox10)
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Kumite"
        Me.TabControl4.Controls.Add(Me.InformationR)
        Me.TabControl4.Controls.Add(Me.TabPage7)
        Me.TabControl4.Location = New System.Drawing.Point(6, 6)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.Size = New System.Drawing.Size(492, 100)
        Me.InformationR.Controls.Add(Me.Label36)
        Me.InformationR.Controls.Add(Me.NomRouge)
        Me.InformationR.Controls.Add(Me.Label37)
        Me.InformationR.Controls.Add(Me.EquipeRouge)
        Me.InformationR.Name = "InformationR"
        Me.InformationR.Text = "Rouge"
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Nom"
        Me.NomRouge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular)
        Me.NomRouge.Location = New System.Drawing.Point(70, 8)
        Me.NomRouge.Name = "NomRouge"
        Me.NomRouge.Size = New System.Drawing.Size(404, 26)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 42)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Équipe"
        Me.EquipeRouge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular)
        Me.EquipeRouge.Location = New System.Drawing.Point(70, 38)
        Me.EquipeRouge.Name = "EquipeRouge"
        Me.EquipeRouge.Size = New System.Drawing.Size(404, 26)
        Me.TabPage7.Controls.Add(Me.PictureBox1)
        Me.TabPage7.Controls.Add(Me.Button22)
        Me.TabPage7.Controls.Add(Me.Button23)
        Me.TabPage7.Controls.Add(Me.Button12)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "Photo rouge"
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Button22.Location = New System.Drawing.Point(112, 4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(120, 30)
        Me.Button22.Text = "Charger…"
        Me.Button23.Location = New System.Drawing.Point(112, 36)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(120, 30)
        Me.Button23.Text = "Enregistrer…"
        Me.Button12.Location = New System.Drawing.Point(238, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(150, 30)
        Me.Button12.Text = "Image par défaut"
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.PointageRouge)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 112)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(170, 236)
        Me.GroupBox6.Text = "Score rouge"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Points"
        Me.PointageRouge.BackColor = System.Drawing.Color.White
        Me.PointageRouge.Font = New System.Drawing.Font("Microsoft Sans Serif", 60.0!, System.Drawing.FontStyle.Bold)
        Me.PointageRouge.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.PointageRouge.Location = New System.Drawing.Point(8, 38)
        Me.PointageRouge.Name = "PointageRouge"
        Me.PointageRouge.Size = New System.Drawing.Size(154, 120)
        Me.PointageRouge.Text = "0"
        Me.PointageRouge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Ippon"
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(100, 166)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 20)
        Me.Label13.Text = "0"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Waza-ari"
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(100, 188)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 20)
        Me.Label15.Text = "0"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 212)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Yuko"
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(100, 210)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 20)
        Me.Label17.Text = "0"
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.Button30)
        Me.GroupBox2.Controls.Add(Me.Button36)
        Me.GroupBox2.Controls.Add(Me.MiseaZeroPointageRouge)
        Me.GroupBox2.Controls.Add(Me.EffacerPenaliteRouge)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Location = New System.Drawing.Point(182, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(316, 236)
        Me.GroupBox2.Text = "Actions rouge"
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button5.Location = New System.Drawing.Point(5, 22)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 42)
        Me.Button5.Text = "Ippon +3"
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button6.Location = New System.Drawing.Point(107, 22)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 42)
        Me.Button6.Text = "Waza-ari +2"
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button7.Location = New System.Drawing.Point(209, 22)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 42)
        Me.Button7.Text = "Yuko +1"
        Me.Button15.Location = New System.Drawing.Point(5, 70)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 42)
        Me.Button15.Text = "Ippon −3"
        Me.Button30.Location = New System.Drawing.Point(107, 70)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(100, 42)
        Me.Button30.Text = "Waza-ari −2"
        Me.Button36.Location = New System.Drawing.Point(209, 70)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(100, 42)
        Me.Button36.Text = "Yuko −1"
        Me.MiseaZeroPointageRouge.Location = New System.Drawing.Point(5, 124)
        Me.MiseaZeroPointageRouge.Name = "MiseaZeroPointageRouge"
        Me.MiseaZeroPointageRouge.Size = New System.Drawing.Size(150, 34)
        Me.MiseaZeroPointageRouge.Text = "Score à zéro"
        Me.EffacerPenaliteRouge.Location = New System.Drawing.Point(159, 124)
        Me.EffacerPenaliteRouge.Name = "EffacerPenaliteRouge"
        Me.EffacerPenaliteRouge.Size = New System.Drawing.Size(150, 34)
        Me.EffacerPenaliteRouge.Text = "Effacer pénalités"
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox11.Location = New System.Drawing.Point(10, 172)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Text = "Senshu"
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(110, 174)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Text = "Marque sur écran"
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 354)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(492, 56)
        Me.GroupBox3.Text = "Pénalités rouge"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "C1"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.Location = New System.Drawing.Point(82, 22)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "C2"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox3.Location = New System.Drawing.Point(152, 22)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "C3"
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox4.Location = New System.Drawing.Point(222, 22)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "HC"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox5.Location = New System.Drawing.Point(292, 22)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Text = "H"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(365, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "(niveau atteint)"
        Me.BoutonGagnantRouge.BackColor = System.Drawing.Color.Red
        Me.BoutonGagnantRouge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BoutonGagnantRouge.ForeColor = System.Drawing.Color.White
        Me.BoutonGagnantRouge.Location = New System.Drawing.Point(6, 416)
        Me.BoutonGagnantRouge.Name = "BoutonGagnantRouge"
        Me.BoutonGagnantRouge.Size = New System.Drawing.Size(492, 44)
        Me.BoutonGagnantRouge.Text = "Vainqueur rouge (écran + résultat)"
        Me.BoutonGagnantRouge.UseVisualStyleBackColor = False
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Location = New System.Drawing.Point(508, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(492, 100)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.TextBox3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Bleu"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Nom"
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox4.Location = New System.Drawing.Point(70, 8)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(404, 26)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Équipe"
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox3.Location = New System.Drawing.Point(70, 38)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(404, 26)
        Me.TabPage6.Controls.Add(Me.PictureBox3)
        Me.TabPage6.Controls.Add(Me.Button25)
        Me.TabPage6.Controls.Add(Me.Button24)
        Me.TabPage6.Controls.Add(Me.Button13)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Photo bleu"
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 62)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Button25.Location = New System.Drawing.Point(112, 4)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(120, 30)
        Me.Button25.Text = "Charger…"
        Me.Button24.Location = New System.Drawing.Point(112, 36)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(120, 30)
        Me.Button24.Text = "Enregistrer…"
        Me.Button13.Location = New System.Drawing.Point(238, 4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(150, 30)
        Me.Button13.Text = "Image par défaut"
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.PointageBleu)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Location = New System.Drawing.Point(508, 112)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(170, 236)
        Me.GroupBox7.Text = "Score bleu"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Points"
        Me.PointageBleu.BackColor = System.Drawing.Color.White
        Me.PointageBleu.Font = New System.Drawing.Font("Microsoft Sans Serif", 60.0!, System.Drawing.FontStyle.Bold)
        Me.PointageBleu.ForeColor = System.Drawing.Color.Blue
        Me.PointageBleu.Location = New System.Drawing.Point(8, 38)
        Me.PointageBleu.Name = "PointageBleu"
        Me.PointageBleu.Size = New System.Drawing.Size(154, 120)
        Me.PointageBleu.Text = "0"
        Me.PointageBleu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 168)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Ippon"
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(100, 166)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.Text = "0"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 190)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Waza-ari"
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(100, 188)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 20)
        Me.Label20.Text = "0"
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 212)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Yuko"
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(100, 210)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 20)
        Me.Label18.Text = "0"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(120, 20)
        Me.Label7.Name = "Label7"
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.Button39)
        Me.GroupBox4.Controls.Add(Me.Button38)
        Me.GroupBox4.Controls.Add(Me.Button37)
        Me.GroupBox4.Controls.Add(Me.Button31)
        Me.GroupBox4.Controls.Add(Me.Button16)
        Me.GroupBox4.Controls.Add(Me.CheckBox12)
        Me.GroupBox4.Controls.Add(Me.CheckBox14)
        Me.GroupBox4.Location = New System.Drawing.Point(684, 112)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(316, 236)
        Me.GroupBox4.Text = "Actions bleu"
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button10.Location = New System.Drawing.Point(5, 22)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 42)
        Me.Button10.Text = "Ippon +3"
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button9.Location = New System.Drawing.Point(107, 22)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 42)
        Me.Button9.Text = "Waza-ari +2"
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button8.Location = New System.Drawing.Point(209, 22)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 42)
        Me.Button8.Text = "Yuko +1"
        Me.Button39.Location = New System.Drawing.Point(5, 70)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(100, 42)
        Me.Button39.Text = "Ippon −3"
        Me.Button38.Location = New System.Drawing.Point(107, 70)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(100, 42)
        Me.Button38.Text = "Waza-ari −2"
        Me.Button37.Location = New System.Drawing.Point(209, 70)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(100, 42)
        Me.Button37.Text = "Yuko −1"
        Me.Button31.Location = New System.Drawing.Point(5, 124)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(150, 34)
        Me.Button31.Text = "Score à zéro"
        Me.Button16.Location = New System.Drawing.Point(159, 124)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(150, 34)
        Me.Button16.Text = "Effacer pénalités"
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox12.Location = New System.Drawing.Point(10, 172)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Text = "Senshu"
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(110, 174)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Text = "Marque sur écran"
        Me.GroupBox5.Controls.Add(Me.CheckBox10)
        Me.GroupBox5.Controls.Add(Me.CheckBox9)
        Me.GroupBox5.Controls.Add(Me.CheckBox8)
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Location = New System.Drawing.Point(508, 354)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(492, 56)
        Me.GroupBox5.Text = "Pénalités bleu"
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox10.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Text = "C1"
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox9.Location = New System.Drawing.Point(82, 22)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Text = "C2"
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox8.Location = New System.Drawing.Point(152, 22)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Text = "C3"
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox7.Location = New System.Drawing.Point(222, 22)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Text = "HC"
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox6.Location = New System.Drawing.Point(292, 22)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Text = "H"
        Me.Button3.BackColor = System.Drawing.Color.Blue
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(508, 416)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(492, 44)
        Me.Button3.Text = "Vainqueur bleu (écran + résultat)"
        Me.Button3.UseVisualStyleBackColor = False
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Button28)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Button29)
        Me.GroupBox1.Controls.Add(Me.Button32)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 468)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 118)
        Me.GroupBox1.Text = "Écart de points"
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 30)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Écart actuel :"
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label43.Location = New System.Drawing.Point(120, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 28)
        Me.Label43.Text = "0"
        Me.Label42.Location = New System.Drawing.Point(190, 30)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 20)
        Me.Label42.Text = "0"
        Me.Label42.Visible = False
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 76)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Écart gagnant :"
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button28.Location = New System.Drawing.Point(118, 68)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(34, 34)
        Me.Button28.Text = "−"
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label33.Location = New System.Drawing.Point(154, 70)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 30)
        Me.Label33.Text = "8"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button29.Location = New System.Drawing.Point(196, 68)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(34, 34)
        Me.Button29.Text = "+"
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button32.Location = New System.Drawing.Point(244, 20)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(138, 88)
        Me.Button32.Text = "Réinitialiser le combat"
        Me.Panel32.Controls.Add(Me.Label205)
        Me.Panel32.Controls.Add(Me.TextBox22)
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Location = New System.Drawing.Point(402, 468)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(300, 58)
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(6, 4)
        Me.Label205.Name = "Label205"
        Me.Label205.Text = "Catégorie"
        Me.TextBox22.Location = New System.Drawing.Point(6, 26)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(284, 22)
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(402, 534)
        Me.Label181.Name = "Label181"
        Me.Label181.Text = "Dernier vainqueur :"
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label180.Location = New System.Drawing.Point(402, 554)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(300, 30)
        Me.Label180.Text = ""
        Me.Button72.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button72.Location = New System.Drawing.Point(708, 468)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(145, 44)
        Me.Button72.Text = "Écrans kumite"
        Me.Button132.Location = New System.Drawing.Point(858, 468)
        Me.Button132.Name = "Button132"
        Me.Button132.Size = New System.Drawing.Size(145, 44)
        Me.Button132.Text = "Inverser rouge / bleu"
        Me.Button119.Location = New System.Drawing.Point(708, 518)
        Me.Button119.Name = "Button119"
        Me.Button119.Size = New System.Drawing.Size(145, 32)
        Me.Button119.Text = "Écrans KO"
        Me.Button74.Location = New System.Drawing.Point(858, 518)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(145, 32)
        Me.Button74.Text = "Couleurs des scores"
        Me.Button4.Location = New System.Drawing.Point(708, 554)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(145, 32)
        Me.Button4.Text = "Tester le bip"
        Me.TextBox8.Location = New System.Drawing.Point(858, 560)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(30, 22)
        Me.TextBox8.Visible = False
        Me.TextBox9.Location = New System.Drawing.Point(894, 560)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(30, 22)
        Me.TextBox9.Visible = False
        Me.TextBox10.Location = New System.Drawing.Point(930, 560)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(30, 22)
        Me.TextBox10.Visible = False
        Me.TextBox11.Location = New System.Drawing.Point(966, 560)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(30, 22)
        Me.TextBox11.Visible = False
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Button110)
        Me.TabPage2.Controls.Add(Me.Button111)
        Me.TabPage2.Controls.Add(Me.Button113)
        Me.TabPage2.Controls.Add(Me.Button114)
        Me.TabPage2.Controls.Add(Me.RadioButton1)
        Me.TabPage2.Controls.Add(Me.RadioButton2)
        Me.TabPage2.Controls.Add(Me.Label155)
        Me.TabPage2.Controls.Add(Me.NumericUpDown4)
        Me.TabPage2.Controls.Add(Me.Label156)
        Me.TabPage2.Controls.Add(Me.NumericUpDown3)
        Me.TabPage2.Controls.Add(Me.Label182)
        Me.TabPage2.Controls.Add(Me.TextBox21)
        Me.TabPage2.Controls.Add(Me.Button56)
        Me.TabPage2.Controls.Add(Me.Button63)
        Me.TabPage2.Controls.Add(Me.Button109)
        Me.TabPage2.Controls.Add(Me.Panel31)
        Me.TabPage2.Controls.Add(Me.Button134)
        Me.TabPage2.Controls.Add(Me.NumericUpDown31)
        Me.TabPage2.Controls.Add(Me.NumericUpDown32)
        Me.TabPage2.Controls.Add(Me.NumericUpDown35)
        Me.TabPage2.Controls.Add(Me.NumericUpDown36)
        Me.TabPage2.Controls.Add(Me.NumericUpDown59)
        Me.TabPage2.Controls.Add(Me.NumericUpDown60)
        Me.TabPage2.Controls.Add(Me.NumericUpDown65)
        Me.TabPage2.Controls.Add(Me.NumericUpDown66)
        Me.TabPage2.Controls.Add(Me.NumericUpDown68)
        Me.TabPage2.Controls.Add(Me.NumericUpDown69)
        Me.TabPage2.Controls.Add(Me.NumericUpDown33)
        Me.TabPage2.Controls.Add(Me.NumericUpDown41)
        Me.TabPage2.Controls.Add(Me.NumericUpDown42)
        Me.TabPage2.Controls.Add(Me.NumericUpDown43)
        Me.TabPage2.Controls.Add(Me.NumericUpDown44)
        Me.TabPage2.Controls.Add(Me.NumericUpDown45)
        Me.TabPage2.Controls.Add(Me.NumericUpDown46)
        Me.TabPage2.Controls.Add(Me.NumericUpDown47)
        Me.TabPage2.Controls.Add(Me.NumericUpDown49)
        Me.TabPage2.Controls.Add(Me.NumericUpDown50)
        Me.TabPage2.Controls.Add(Me.NumericUpDown51)
        Me.TabPage2.Controls.Add(Me.NumericUpDown52)
        Me.TabPage2.Controls.Add(Me.NumericUpDown53)
        Me.TabPage2.Controls.Add(Me.NumericUpDown54)
        Me.TabPage2.Controls.Add(Me.NumericUpDown55)
        Me.TabPage2.Controls.Add(Me.NumericUpDown56)
        Me.TabPage2.Controls.Add(Me.NumericUpDown37)
        Me.TabPage2.Controls.Add(Me.NumericUpDown48)
        Me.TabPage2.Controls.Add(Me.NumericUpDown57)
        Me.TabPage2.Controls.Add(Me.NumericUpDown58)
        Me.TabPage2.Controls.Add(Me.NumericUpDown61)
        Me.TabPage2.Controls.Add(Me.NumericUpDown62)
        Me.TabPage2.Controls.Add(Me.NumericUpDown63)
        Me.TabPage2.Controls.Add(Me.NumericUpDown64)
        Me.TabPage2.Controls.Add(Me.NumericUpDown67)
        Me.TabPage2.Controls.Add(Me.TabControl5)
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Kata – points"
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Juges :"
        Me.Button110.BackColor = System.Drawing.Color.Green
        Me.Button110.ForeColor = System.Drawing.Color.Black
        Me.Button110.Location = New System.Drawing.Point(62, 6)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(140, 40)
        Me.Button110.Text = "3 Juges activé"
        Me.Button110.UseVisualStyleBackColor = False
        Me.Button111.Location = New System.Drawing.Point(206, 6)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(140, 40)
        Me.Button111.Text = "5 Juges désactivé"
        Me.Button113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Button113.Location = New System.Drawing.Point(350, 6)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(300, 40)
        Me.Button113.Text = "1 pointage le plus élever et 1 le plus bas désactivé"
        Me.Button114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Button114.Location = New System.Drawing.Point(654, 6)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(300, 40)
        Me.Button114.Text = "2 pointages les plus élever et 2 les plus bas désactivé"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 52)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "Sans technique"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 74)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "Avec technique"
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(140, 54)
        Me.Label155.Name = "Label155"
        Me.Label155.Text = "Poids athlétique"
        Me.NumericUpDown4.DecimalPlaces = 2
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDown4.Location = New System.Drawing.Point(255, 50)
        Me.NumericUpDown4.Maximum = New Decimal(1)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(60, 22)
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(140, 78)
        Me.Label156.Name = "Label156"
        Me.Label156.Text = "Poids technique"
        Me.NumericUpDown3.DecimalPlaces = 2
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDown3.Location = New System.Drawing.Point(255, 74)
        Me.NumericUpDown3.Maximum = New Decimal(1)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(60, 22)
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(330, 66)
        Me.Label182.Name = "Label182"
        Me.Label182.Text = "Catégorie"
        Me.TextBox21.Location = New System.Drawing.Point(400, 62)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(250, 22)
        Me.Button56.BackColor = System.Drawing.Color.Red
        Me.Button56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button56.ForeColor = System.Drawing.Color.White
        Me.Button56.Location = New System.Drawing.Point(660, 54)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(145, 40)
        Me.Button56.Text = "Vainqueur rouge"
        Me.Button56.UseVisualStyleBackColor = False
        Me.Button63.BackColor = System.Drawing.Color.Blue
        Me.Button63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button63.ForeColor = System.Drawing.Color.White
        Me.Button63.Location = New System.Drawing.Point(810, 54)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(145, 40)
        Me.Button63.Text = "Vainqueur bleu"
        Me.Button63.UseVisualStyleBackColor = False
        Me.Button109.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button109.Location = New System.Drawing.Point(6, 102)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(170, 40)
        Me.Button109.Text = "Écrans kata (points)"
        Me.Panel31.Controls.Add(Me.Button2)
        Me.Panel31.Controls.Add(Me.Button121)
        Me.Panel31.Controls.Add(Me.Button122)
        Me.Panel31.Controls.Add(Me.Button125)
        Me.Panel31.Location = New System.Drawing.Point(180, 100)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(612, 44)
        Me.Button2.BackColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(2, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 40)
        Me.Button2.Text = "Afficher pointage"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button121.Location = New System.Drawing.Point(156, 2)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(150, 40)
        Me.Button121.Text = "Temps clignotant"
        Me.Button122.Location = New System.Drawing.Point(310, 2)
        Me.Button122.Name = "Button122"
        Me.Button122.Size = New System.Drawing.Size(150, 40)
        Me.Button122.Text = "Temps fixe"
        Me.Button125.Location = New System.Drawing.Point(464, 2)
        Me.Button125.Name = "Button125"
        Me.Button125.Size = New System.Drawing.Size(146, 40)
        Me.Button125.Text = "Écrans minuteur"
        Me.Button134.Location = New System.Drawing.Point(796, 102)
        Me.Button134.Name = "Button134"
        Me.Button134.Size = New System.Drawing.Size(160, 40)
        Me.Button134.Text = "Inverser rouge / bleu"
        Me.NumericUpDown31.DecimalPlaces = 2
        Me.NumericUpDown31.Maximum = New Decimal(100)
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Visible = False
        Me.NumericUpDown32.DecimalPlaces = 2
        Me.NumericUpDown32.Maximum = New Decimal(100)
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Visible = False
        Me.NumericUpDown35.DecimalPlaces = 2
        Me.NumericUpDown35.Maximum = New Decimal(100)
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Visible = False
        Me.NumericUpDown36.DecimalPlaces = 2
        Me.NumericUpDown36.Maximum = New Decimal(100)
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Visible = False
        Me.NumericUpDown59.DecimalPlaces = 2
        Me.NumericUpDown59.Maximum = New Decimal(100)
        Me.NumericUpDown59.Name = "NumericUpDown59"
        Me.NumericUpDown59.Visible = False
        Me.NumericUpDown60.DecimalPlaces = 2
        Me.NumericUpDown60.Maximum = New Decimal(100)
        Me.NumericUpDown60.Name = "NumericUpDown60"
        Me.NumericUpDown60.Visible = False
        Me.NumericUpDown65.DecimalPlaces = 2
        Me.NumericUpDown65.Maximum = New Decimal(100)
        Me.NumericUpDown65.Name = "NumericUpDown65"
        Me.NumericUpDown65.Visible = False
        Me.NumericUpDown66.DecimalPlaces = 2
        Me.NumericUpDown66.Maximum = New Decimal(100)
        Me.NumericUpDown66.Name = "NumericUpDown66"
        Me.NumericUpDown66.Visible = False
        Me.NumericUpDown68.DecimalPlaces = 2
        Me.NumericUpDown68.Maximum = New Decimal(100)
        Me.NumericUpDown68.Name = "NumericUpDown68"
        Me.NumericUpDown68.Visible = False
        Me.NumericUpDown69.DecimalPlaces = 2
        Me.NumericUpDown69.Maximum = New Decimal(100)
        Me.NumericUpDown69.Name = "NumericUpDown69"
        Me.NumericUpDown69.Visible = False
        Me.NumericUpDown33.DecimalPlaces = 2
        Me.NumericUpDown33.Maximum = New Decimal(100)
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Visible = False
        Me.NumericUpDown41.DecimalPlaces = 2
        Me.NumericUpDown41.Maximum = New Decimal(100)
        Me.NumericUpDown41.Name = "NumericUpDown41"
        Me.NumericUpDown41.Visible = False
        Me.NumericUpDown42.DecimalPlaces = 2
        Me.NumericUpDown42.Maximum = New Decimal(100)
        Me.NumericUpDown42.Name = "NumericUpDown42"
        Me.NumericUpDown42.Visible = False
        Me.NumericUpDown43.DecimalPlaces = 2
        Me.NumericUpDown43.Maximum = New Decimal(100)
        Me.NumericUpDown43.Name = "NumericUpDown43"
        Me.NumericUpDown43.Visible = False
        Me.NumericUpDown44.DecimalPlaces = 2
        Me.NumericUpDown44.Maximum = New Decimal(100)
        Me.NumericUpDown44.Name = "NumericUpDown44"
        Me.NumericUpDown44.Visible = False
        Me.NumericUpDown45.DecimalPlaces = 2
        Me.NumericUpDown45.Maximum = New Decimal(100)
        Me.NumericUpDown45.Name = "NumericUpDown45"
        Me.NumericUpDown45.Visible = False
        Me.NumericUpDown46.DecimalPlaces = 2
        Me.NumericUpDown46.Maximum = New Decimal(100)
        Me.NumericUpDown46.Name = "NumericUpDown46"
        Me.NumericUpDown46.Visible = False
        Me.NumericUpDown47.DecimalPlaces = 2
        Me.NumericUpDown47.Maximum = New Decimal(100)
        Me.NumericUpDown47.Name = "NumericUpDown47"
        Me.NumericUpDown47.Visible = False
        Me.NumericUpDown49.DecimalPlaces = 2
        Me.NumericUpDown49.Maximum = New Decimal(100)
        Me.NumericUpDown49.Name = "NumericUpDown49"
        Me.NumericUpDown49.Visible = False
        Me.NumericUpDown50.DecimalPlaces = 2
        Me.NumericUpDown50.Maximum = New Decimal(100)
        Me.NumericUpDown50.Name = "NumericUpDown50"
        Me.NumericUpDown50.Visible = False
        Me.NumericUpDown51.DecimalPlaces = 2
        Me.NumericUpDown51.Maximum = New Decimal(100)
        Me.NumericUpDown51.Name = "NumericUpDown51"
        Me.NumericUpDown51.Visible = False
        Me.NumericUpDown52.DecimalPlaces = 2
        Me.NumericUpDown52.Maximum = New Decimal(100)
        Me.NumericUpDown52.Name = "NumericUpDown52"
        Me.NumericUpDown52.Visible = False
        Me.NumericUpDown53.DecimalPlaces = 2
        Me.NumericUpDown53.Maximum = New Decimal(100)
        Me.NumericUpDown53.Name = "NumericUpDown53"
        Me.NumericUpDown53.Visible = False
        Me.NumericUpDown54.DecimalPlaces = 2
        Me.NumericUpDown54.Maximum = New Decimal(100)
        Me.NumericUpDown54.Name = "NumericUpDown54"
        Me.NumericUpDown54.Visible = False
        Me.NumericUpDown55.DecimalPlaces = 2
        Me.NumericUpDown55.Maximum = New Decimal(100)
        Me.NumericUpDown55.Name = "NumericUpDown55"
        Me.NumericUpDown55.Visible = False
        Me.NumericUpDown56.DecimalPlaces = 2
        Me.NumericUpDown56.Maximum = New Decimal(100)
        Me.NumericUpDown56.Name = "NumericUpDown56"
        Me.NumericUpDown56.Visible = False
        Me.NumericUpDown37.DecimalPlaces = 2
        Me.NumericUpDown37.Maximum = New Decimal(100)
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Visible = False
        Me.NumericUpDown48.DecimalPlaces = 2
        Me.NumericUpDown48.Maximum = New Decimal(100)
        Me.NumericUpDown48.Name = "NumericUpDown48"
        Me.NumericUpDown48.Visible = False
        Me.NumericUpDown57.DecimalPlaces = 2
        Me.NumericUpDown57.Maximum = New Decimal(100)
        Me.NumericUpDown57.Name = "NumericUpDown57"
        Me.NumericUpDown57.Visible = False
        Me.NumericUpDown58.DecimalPlaces = 2
        Me.NumericUpDown58.Maximum = New Decimal(100)
        Me.NumericUpDown58.Name = "NumericUpDown58"
        Me.NumericUpDown58.Visible = False
        Me.NumericUpDown61.DecimalPlaces = 2
        Me.NumericUpDown61.Maximum = New Decimal(100)
        Me.NumericUpDown61.Name = "NumericUpDown61"
        Me.NumericUpDown61.Visible = False
        Me.NumericUpDown62.DecimalPlaces = 2
        Me.NumericUpDown62.Maximum = New Decimal(100)
        Me.NumericUpDown62.Name = "NumericUpDown62"
        Me.NumericUpDown62.Visible = False
        Me.NumericUpDown63.DecimalPlaces = 2
        Me.NumericUpDown63.Maximum = New Decimal(100)
        Me.NumericUpDown63.Name = "NumericUpDown63"
        Me.NumericUpDown63.Visible = False
        Me.NumericUpDown64.DecimalPlaces = 2
        Me.NumericUpDown64.Maximum = New Decimal(100)
        Me.NumericUpDown64.Name = "NumericUpDown64"
        Me.NumericUpDown64.Visible = False
        Me.NumericUpDown67.DecimalPlaces = 2
        Me.NumericUpDown67.Maximum = New Decimal(100)
        Me.NumericUpDown67.Name = "NumericUpDown67"
        Me.NumericUpDown67.Visible = False
        Me.TabControl5.Controls.Add(Me.TabPage9)
        Me.TabControl5.Controls.Add(Me.TabPage10)
        Me.TabControl5.Location = New System.Drawing.Point(6, 148)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.Size = New System.Drawing.Size(980, 466)
        Me.TabPage9.Controls.Add(Me.Label81)
        Me.TabPage9.Controls.Add(Me.TextBox5)
        Me.TabPage9.Controls.Add(Me.Label80)
        Me.TabPage9.Controls.Add(Me.TextBox2)
        Me.TabPage9.Controls.Add(Me.Label79)
        Me.TabPage9.Controls.Add(Me.TextBox1)
        Me.TabPage9.Controls.Add(Me.Button40)
        Me.TabPage9.Controls.Add(Me.Button47)
        Me.TabPage9.Controls.Add(Me.PictureBox2)
        Me.TabPage9.Controls.Add(Me.Button115)
        Me.TabPage9.Controls.Add(Me.Button112)
        Me.TabPage9.Controls.Add(Me.Button75)
        Me.TabPage9.Controls.Add(Me.Panel18)
        Me.TabPage9.Controls.Add(Me.Panel11)
        Me.TabPage9.Controls.Add(Me.Panel10)
        Me.TabPage9.Controls.Add(Me.Panel9)
        Me.TabPage9.Controls.Add(Me.Panel8)
        Me.TabPage9.Controls.Add(Me.Panel5)
        Me.TabPage9.Controls.Add(Me.Panel6)
        Me.TabPage9.Controls.Add(Me.Panel7)
        Me.TabPage9.Controls.Add(Me.GroupBox8)
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "Rouge"
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(8, 12)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "Nom"
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox5.Location = New System.Drawing.Point(70, 8)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(250, 24)
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(8, 42)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "Équipe"
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox2.Location = New System.Drawing.Point(70, 38)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(250, 24)
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(8, 72)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "Kata"
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox1.Location = New System.Drawing.Point(70, 68)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(250, 24)
        Me.Button40.Location = New System.Drawing.Point(328, 8)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(120, 32)
        Me.Button40.Text = "Effacer les noms"
        Me.Button47.Location = New System.Drawing.Point(328, 44)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(120, 32)
        Me.Button47.Text = "Effacer les notes"
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(456, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(90, 88)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Button115.Location = New System.Drawing.Point(552, 6)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(120, 28)
        Me.Button115.Text = "Charger…"
        Me.Button112.Location = New System.Drawing.Point(552, 36)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(120, 28)
        Me.Button112.Text = "Enregistrer…"
        Me.Button75.Location = New System.Drawing.Point(552, 66)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(120, 28)
        Me.Button75.Text = "Image par défaut"
        Me.Panel18.Controls.Add(Me.Label55)
        Me.Panel18.Controls.Add(Me.Label153)
        Me.Panel18.Controls.Add(Me.Label54)
        Me.Panel18.Controls.Add(Me.Label150)
        Me.Panel18.Controls.Add(Me.Label53)
        Me.Panel18.Controls.Add(Me.Label152)
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Location = New System.Drawing.Point(680, 6)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(250, 90)
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label55.Location = New System.Drawing.Point(8, 10)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Total"
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label153.Location = New System.Drawing.Point(110, 4)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(130, 32)
        Me.Label153.Text = "0"
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 44)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Athlétique"
        Me.Label150.Location = New System.Drawing.Point(110, 44)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(100, 20)
        Me.Label150.Text = "0"
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 66)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Technique"
        Me.Label152.Location = New System.Drawing.Point(110, 66)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(100, 20)
        Me.Label152.Text = "0"
        Me.Panel11.Controls.Add(Me.Label77)
        Me.Panel11.Controls.Add(Me.Label78)
        Me.Panel11.Controls.Add(Me.NumericUpDown20)
        Me.Panel11.Controls.Add(Me.Button55)
        Me.Panel11.Controls.Add(Me.Label76)
        Me.Panel11.Controls.Add(Me.NumericUpDown19)
        Me.Panel11.Controls.Add(Me.Button54)
        Me.Panel11.Location = New System.Drawing.Point(6, 102)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(512, 36)
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(4, 9)
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "Juge 1"
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(60, 9)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "Athlétique"
        Me.NumericUpDown20.DecimalPlaces = 1
        Me.NumericUpDown20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown20.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown20.Maximum = New Decimal(10)
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(64, 22)
        Me.Button55.Location = New System.Drawing.Point(208, 3)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(70, 30)
        Me.Button55.Text = "Choisir"
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(290, 9)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "Technique"
        Me.NumericUpDown19.DecimalPlaces = 1
        Me.NumericUpDown19.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown19.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown19.Maximum = New Decimal(10)
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(64, 22)
        Me.Button54.Location = New System.Drawing.Point(438, 3)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(70, 30)
        Me.Button54.Text = "Choisir"
        Me.Panel10.Controls.Add(Me.Label74)
        Me.Panel10.Controls.Add(Me.Label75)
        Me.Panel10.Controls.Add(Me.NumericUpDown18)
        Me.Panel10.Controls.Add(Me.Button53)
        Me.Panel10.Controls.Add(Me.Label73)
        Me.Panel10.Controls.Add(Me.NumericUpDown17)
        Me.Panel10.Controls.Add(Me.Button52)
        Me.Panel10.Location = New System.Drawing.Point(6, 140)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(512, 36)
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(4, 9)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "Juge 2"
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(60, 9)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "Athlétique"
        Me.NumericUpDown18.DecimalPlaces = 1
        Me.NumericUpDown18.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown18.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown18.Maximum = New Decimal(10)
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(64, 22)
        Me.Button53.Location = New System.Drawing.Point(208, 3)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(70, 30)
        Me.Button53.Text = "Choisir"
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(290, 9)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "Technique"
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.NumericUpDown17.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown17.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown17.Maximum = New Decimal(10)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(64, 22)
        Me.Button52.Location = New System.Drawing.Point(438, 3)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(70, 30)
        Me.Button52.Text = "Choisir"
        Me.Panel9.Controls.Add(Me.Label71)
        Me.Panel9.Controls.Add(Me.Label72)
        Me.Panel9.Controls.Add(Me.NumericUpDown16)
        Me.Panel9.Controls.Add(Me.Button51)
        Me.Panel9.Controls.Add(Me.Label70)
        Me.Panel9.Controls.Add(Me.NumericUpDown15)
        Me.Panel9.Controls.Add(Me.Button50)
        Me.Panel9.Location = New System.Drawing.Point(6, 178)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(512, 36)
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(4, 9)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Juge 3"
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(60, 9)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Athlétique"
        Me.NumericUpDown16.DecimalPlaces = 1
        Me.NumericUpDown16.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown16.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown16.Maximum = New Decimal(10)
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(64, 22)
        Me.Button51.Location = New System.Drawing.Point(208, 3)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(70, 30)
        Me.Button51.Text = "Choisir"
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(290, 9)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "Technique"
        Me.NumericUpDown15.DecimalPlaces = 1
        Me.NumericUpDown15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown15.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown15.Maximum = New Decimal(10)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(64, 22)
        Me.Button50.Location = New System.Drawing.Point(438, 3)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(70, 30)
        Me.Button50.Text = "Choisir"
        Me.Panel8.Controls.Add(Me.Label68)
        Me.Panel8.Controls.Add(Me.Label69)
        Me.Panel8.Controls.Add(Me.NumericUpDown7)
        Me.Panel8.Controls.Add(Me.Button49)
        Me.Panel8.Controls.Add(Me.Label67)
        Me.Panel8.Controls.Add(Me.NumericUpDown8)
        Me.Panel8.Controls.Add(Me.Button48)
        Me.Panel8.Location = New System.Drawing.Point(6, 216)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(512, 36)
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(4, 9)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "Juge 4"
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(60, 9)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Athlétique"
        Me.NumericUpDown7.DecimalPlaces = 1
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown7.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown7.Maximum = New Decimal(10)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(64, 22)
        Me.Button49.Location = New System.Drawing.Point(208, 3)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(70, 30)
        Me.Button49.Text = "Choisir"
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(290, 9)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "Technique"
        Me.NumericUpDown8.DecimalPlaces = 1
        Me.NumericUpDown8.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown8.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown8.Maximum = New Decimal(10)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(64, 22)
        Me.Button48.Location = New System.Drawing.Point(438, 3)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(70, 30)
        Me.Button48.Text = "Choisir"
        Me.Panel5.Controls.Add(Me.Label65)
        Me.Panel5.Controls.Add(Me.Label66)
        Me.Panel5.Controls.Add(Me.NumericUpDown9)
        Me.Panel5.Controls.Add(Me.Button46)
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.NumericUpDown10)
        Me.Panel5.Controls.Add(Me.Button45)
        Me.Panel5.Location = New System.Drawing.Point(6, 254)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(512, 36)
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(4, 9)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Juge 5"
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(60, 9)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Athlétique"
        Me.NumericUpDown9.DecimalPlaces = 1
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown9.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown9.Maximum = New Decimal(10)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(64, 22)
        Me.Button46.Location = New System.Drawing.Point(208, 3)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(70, 30)
        Me.Button46.Text = "Choisir"
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(290, 9)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Technique"
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown10.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown10.Maximum = New Decimal(10)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(64, 22)
        Me.Button45.Location = New System.Drawing.Point(438, 3)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(70, 30)
        Me.Button45.Text = "Choisir"
        Me.Panel6.Controls.Add(Me.Label62)
        Me.Panel6.Controls.Add(Me.Label63)
        Me.Panel6.Controls.Add(Me.NumericUpDown11)
        Me.Panel6.Controls.Add(Me.Button44)
        Me.Panel6.Controls.Add(Me.Label61)
        Me.Panel6.Controls.Add(Me.NumericUpDown12)
        Me.Panel6.Controls.Add(Me.Button43)
        Me.Panel6.Location = New System.Drawing.Point(6, 292)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(512, 36)
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(4, 9)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Juge 6"
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(60, 9)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Athlétique"
        Me.NumericUpDown11.DecimalPlaces = 1
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown11.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown11.Maximum = New Decimal(10)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(64, 22)
        Me.Button44.Location = New System.Drawing.Point(208, 3)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(70, 30)
        Me.Button44.Text = "Choisir"
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(290, 9)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Technique"
        Me.NumericUpDown12.DecimalPlaces = 1
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown12.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown12.Maximum = New Decimal(10)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(64, 22)
        Me.Button43.Location = New System.Drawing.Point(438, 3)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(70, 30)
        Me.Button43.Text = "Choisir"
        Me.Panel7.Controls.Add(Me.Label59)
        Me.Panel7.Controls.Add(Me.Label60)
        Me.Panel7.Controls.Add(Me.NumericUpDown13)
        Me.Panel7.Controls.Add(Me.Button42)
        Me.Panel7.Controls.Add(Me.Label58)
        Me.Panel7.Controls.Add(Me.NumericUpDown14)
        Me.Panel7.Controls.Add(Me.Button41)
        Me.Panel7.Location = New System.Drawing.Point(6, 330)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(512, 36)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(4, 9)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "Juge 7"
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(60, 9)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Athlétique"
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown13.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown13.Maximum = New Decimal(10)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(64, 22)
        Me.Button42.Location = New System.Drawing.Point(208, 3)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(70, 30)
        Me.Button42.Text = "Choisir"
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(290, 9)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "Technique"
        Me.NumericUpDown14.DecimalPlaces = 1
        Me.NumericUpDown14.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown14.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown14.Maximum = New Decimal(10)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(64, 22)
        Me.Button41.Location = New System.Drawing.Point(438, 3)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(70, 30)
        Me.Button41.Text = "Choisir"
        Me.GroupBox8.Controls.Add(Me.Label56)
        Me.GroupBox8.Controls.Add(Me.Label57)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.GroupBox10)
        Me.GroupBox8.Location = New System.Drawing.Point(530, 104)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(400, 150)
        Me.GroupBox8.Text = "Notes retirées"
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 54)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "Athlétique"
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 84)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "Technique"
        Me.GroupBox9.Controls.Add(Me.high1)
        Me.GroupBox9.Controls.Add(Me.high2)
        Me.GroupBox9.Controls.Add(Me.high3)
        Me.GroupBox9.Controls.Add(Me.high4)
        Me.GroupBox9.Location = New System.Drawing.Point(90, 20)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(145, 120)
        Me.GroupBox9.Text = "Plus hautes"
        Me.high1.Location = New System.Drawing.Point(12, 34)
        Me.high1.Name = "high1"
        Me.high1.Size = New System.Drawing.Size(60, 20)
        Me.high1.Text = "--"
        Me.high2.Location = New System.Drawing.Point(78, 34)
        Me.high2.Name = "high2"
        Me.high2.Size = New System.Drawing.Size(60, 20)
        Me.high2.Text = "--"
        Me.high3.Location = New System.Drawing.Point(12, 64)
        Me.high3.Name = "high3"
        Me.high3.Size = New System.Drawing.Size(60, 20)
        Me.high3.Text = "--"
        Me.high4.Location = New System.Drawing.Point(78, 64)
        Me.high4.Name = "high4"
        Me.high4.Size = New System.Drawing.Size(60, 20)
        Me.high4.Text = "--"
        Me.GroupBox10.Controls.Add(Me.low1)
        Me.GroupBox10.Controls.Add(Me.low2)
        Me.GroupBox10.Controls.Add(Me.low3)
        Me.GroupBox10.Controls.Add(Me.low4)
        Me.GroupBox10.Location = New System.Drawing.Point(245, 20)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(145, 120)
        Me.GroupBox10.Text = "Plus basses"
        Me.low1.Location = New System.Drawing.Point(12, 34)
        Me.low1.Name = "low1"
        Me.low1.Size = New System.Drawing.Size(60, 20)
        Me.low1.Text = "--"
        Me.low2.Location = New System.Drawing.Point(78, 34)
        Me.low2.Name = "low2"
        Me.low2.Size = New System.Drawing.Size(60, 20)
        Me.low2.Text = "--"
        Me.low3.Location = New System.Drawing.Point(12, 64)
        Me.low3.Name = "low3"
        Me.low3.Size = New System.Drawing.Size(60, 20)
        Me.low3.Text = "--"
        Me.low4.Location = New System.Drawing.Point(78, 64)
        Me.low4.Name = "low4"
        Me.low4.Size = New System.Drawing.Size(60, 20)
        Me.low4.Text = "--"
        Me.TabPage10.Controls.Add(Me.TabControl6)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Text = "Bleu"
        Me.TabControl6.Controls.Add(Me.TabPage11)
        Me.TabControl6.Controls.Add(Me.TabPage12)
        Me.TabControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl6.Name = "TabControl6"
        Me.TabPage11.Controls.Add(Me.Label109)
        Me.TabPage11.Controls.Add(Me.TextBox13)
        Me.TabPage11.Controls.Add(Me.Label108)
        Me.TabPage11.Controls.Add(Me.TextBox12)
        Me.TabPage11.Controls.Add(Me.Label107)
        Me.TabPage11.Controls.Add(Me.TextBox7)
        Me.TabPage11.Controls.Add(Me.Button1)
        Me.TabPage11.Controls.Add(Me.Button17)
        Me.TabPage11.Controls.Add(Me.PictureBox7)
        Me.TabPage11.Controls.Add(Me.Button118)
        Me.TabPage11.Controls.Add(Me.Button117)
        Me.TabPage11.Controls.Add(Me.Button116)
        Me.TabPage11.Controls.Add(Me.Panel19)
        Me.TabPage11.Controls.Add(Me.GroupBox11)
        Me.TabPage11.Controls.Add(Me.Label179)
        Me.TabPage11.Controls.Add(Me.Label159)
        Me.TabPage11.Controls.Add(Me.Label161)
        Me.TabPage11.Controls.Add(Me.GroupBox13)
        Me.TabPage11.Controls.Add(Me.GroupBox14)
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Text = "Bleu"
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(8, 12)
        Me.Label109.Name = "Label109"
        Me.Label109.Text = "Nom"
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox13.Location = New System.Drawing.Point(70, 8)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(250, 24)
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(8, 42)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "Équipe"
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox12.Location = New System.Drawing.Point(70, 38)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(250, 24)
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(8, 72)
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "Kata"
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox7.Location = New System.Drawing.Point(70, 68)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(250, 24)
        Me.Button1.Location = New System.Drawing.Point(328, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 32)
        Me.Button1.Text = "Effacer les noms"
        Me.Button17.Location = New System.Drawing.Point(328, 44)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(120, 32)
        Me.Button17.Text = "Effacer les notes"
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(456, 6)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(90, 88)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Button118.Location = New System.Drawing.Point(552, 6)
        Me.Button118.Name = "Button118"
        Me.Button118.Size = New System.Drawing.Size(120, 28)
        Me.Button118.Text = "Charger…"
        Me.Button117.Location = New System.Drawing.Point(552, 36)
        Me.Button117.Name = "Button117"
        Me.Button117.Size = New System.Drawing.Size(120, 28)
        Me.Button117.Text = "Enregistrer…"
        Me.Button116.Location = New System.Drawing.Point(552, 66)
        Me.Button116.Name = "Button116"
        Me.Button116.Size = New System.Drawing.Size(120, 28)
        Me.Button116.Text = "Image par défaut"
        Me.Panel19.Controls.Add(Me.Label85)
        Me.Panel19.Controls.Add(Me.Label38)
        Me.Panel19.Controls.Add(Me.Label84)
        Me.Panel19.Controls.Add(Me.Label125)
        Me.Panel19.Controls.Add(Me.Label83)
        Me.Panel19.Controls.Add(Me.Label158)
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Location = New System.Drawing.Point(680, 6)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(250, 90)
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label85.Location = New System.Drawing.Point(8, 10)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "Total"
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label38.Location = New System.Drawing.Point(110, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 32)
        Me.Label38.Text = "0"
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(8, 44)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "Athlétique"
        Me.Label125.Location = New System.Drawing.Point(110, 44)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(100, 20)
        Me.Label125.Text = "0"
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(8, 66)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "Technique"
        Me.Label158.Location = New System.Drawing.Point(110, 66)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(100, 20)
        Me.Label158.Text = "0"
        Me.GroupBox11.Controls.Add(Me.Panel20)
        Me.GroupBox11.Controls.Add(Me.Panel17)
        Me.GroupBox11.Controls.Add(Me.Panel16)
        Me.GroupBox11.Controls.Add(Me.Panel15)
        Me.GroupBox11.Controls.Add(Me.Panel14)
        Me.GroupBox11.Controls.Add(Me.Panel13)
        Me.GroupBox11.Controls.Add(Me.Panel12)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 98)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(530, 290)
        Me.GroupBox11.Text = "Juges"
        Me.Panel20.Controls.Add(Me.Label105)
        Me.Panel20.Controls.Add(Me.Label106)
        Me.Panel20.Controls.Add(Me.NumericUpDown40)
        Me.Panel20.Controls.Add(Me.Button71)
        Me.Panel20.Controls.Add(Me.Label104)
        Me.Panel20.Controls.Add(Me.NumericUpDown39)
        Me.Panel20.Controls.Add(Me.Button70)
        Me.Panel20.Location = New System.Drawing.Point(8, 18)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(512, 36)
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(4, 9)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "Juge 1"
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(60, 9)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "Athlétique"
        Me.NumericUpDown40.DecimalPlaces = 1
        Me.NumericUpDown40.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown40.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown40.Maximum = New Decimal(10)
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(64, 22)
        Me.Button71.Location = New System.Drawing.Point(208, 3)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(70, 30)
        Me.Button71.Text = "Choisir"
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(290, 9)
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "Technique"
        Me.NumericUpDown39.DecimalPlaces = 1
        Me.NumericUpDown39.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown39.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown39.Maximum = New Decimal(10)
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(64, 22)
        Me.Button70.Location = New System.Drawing.Point(438, 3)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(70, 30)
        Me.Button70.Text = "Choisir"
        Me.Panel17.Controls.Add(Me.Label102)
        Me.Panel17.Controls.Add(Me.Label103)
        Me.Panel17.Controls.Add(Me.NumericUpDown38)
        Me.Panel17.Controls.Add(Me.Button69)
        Me.Panel17.Controls.Add(Me.Label101)
        Me.Panel17.Controls.Add(Me.NumericUpDown34)
        Me.Panel17.Controls.Add(Me.Button68)
        Me.Panel17.Location = New System.Drawing.Point(8, 56)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(512, 36)
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(4, 9)
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "Juge 2"
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(60, 9)
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "Athlétique"
        Me.NumericUpDown38.DecimalPlaces = 1
        Me.NumericUpDown38.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown38.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown38.Maximum = New Decimal(10)
        Me.NumericUpDown38.Name = "NumericUpDown38"
        Me.NumericUpDown38.Size = New System.Drawing.Size(64, 22)
        Me.Button69.Location = New System.Drawing.Point(208, 3)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(70, 30)
        Me.Button69.Text = "Choisir"
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(290, 9)
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "Technique"
        Me.NumericUpDown34.DecimalPlaces = 1
        Me.NumericUpDown34.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown34.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown34.Maximum = New Decimal(10)
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Size = New System.Drawing.Size(64, 22)
        Me.Button68.Location = New System.Drawing.Point(438, 3)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(70, 30)
        Me.Button68.Text = "Choisir"
        Me.Panel16.Controls.Add(Me.Label99)
        Me.Panel16.Controls.Add(Me.Label100)
        Me.Panel16.Controls.Add(Me.NumericUpDown30)
        Me.Panel16.Controls.Add(Me.Button67)
        Me.Panel16.Controls.Add(Me.Label98)
        Me.Panel16.Controls.Add(Me.NumericUpDown29)
        Me.Panel16.Controls.Add(Me.Button66)
        Me.Panel16.Location = New System.Drawing.Point(8, 94)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(512, 36)
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(4, 9)
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "Juge 3"
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(60, 9)
        Me.Label100.Name = "Label100"
        Me.Label100.Text = "Athlétique"
        Me.NumericUpDown30.DecimalPlaces = 1
        Me.NumericUpDown30.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown30.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown30.Maximum = New Decimal(10)
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Size = New System.Drawing.Size(64, 22)
        Me.Button67.Location = New System.Drawing.Point(208, 3)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(70, 30)
        Me.Button67.Text = "Choisir"
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(290, 9)
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "Technique"
        Me.NumericUpDown29.DecimalPlaces = 1
        Me.NumericUpDown29.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown29.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown29.Maximum = New Decimal(10)
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(64, 22)
        Me.Button66.Location = New System.Drawing.Point(438, 3)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(70, 30)
        Me.Button66.Text = "Choisir"
        Me.Panel15.Controls.Add(Me.Label96)
        Me.Panel15.Controls.Add(Me.Label97)
        Me.Panel15.Controls.Add(Me.NumericUpDown28)
        Me.Panel15.Controls.Add(Me.Button65)
        Me.Panel15.Controls.Add(Me.Label95)
        Me.Panel15.Controls.Add(Me.NumericUpDown27)
        Me.Panel15.Controls.Add(Me.Button64)
        Me.Panel15.Location = New System.Drawing.Point(8, 132)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(512, 36)
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(4, 9)
        Me.Label96.Name = "Label96"
        Me.Label96.Text = "Juge 4"
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(60, 9)
        Me.Label97.Name = "Label97"
        Me.Label97.Text = "Athlétique"
        Me.NumericUpDown28.DecimalPlaces = 1
        Me.NumericUpDown28.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown28.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown28.Maximum = New Decimal(10)
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Size = New System.Drawing.Size(64, 22)
        Me.Button65.Location = New System.Drawing.Point(208, 3)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(70, 30)
        Me.Button65.Text = "Choisir"
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(290, 9)
        Me.Label95.Name = "Label95"
        Me.Label95.Text = "Technique"
        Me.NumericUpDown27.DecimalPlaces = 1
        Me.NumericUpDown27.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown27.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown27.Maximum = New Decimal(10)
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Size = New System.Drawing.Size(64, 22)
        Me.Button64.Location = New System.Drawing.Point(438, 3)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(70, 30)
        Me.Button64.Text = "Choisir"
        Me.Panel14.Controls.Add(Me.Label93)
        Me.Panel14.Controls.Add(Me.Label94)
        Me.Panel14.Controls.Add(Me.NumericUpDown26)
        Me.Panel14.Controls.Add(Me.Button62)
        Me.Panel14.Controls.Add(Me.Label92)
        Me.Panel14.Controls.Add(Me.NumericUpDown25)
        Me.Panel14.Controls.Add(Me.Button61)
        Me.Panel14.Location = New System.Drawing.Point(8, 170)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(512, 36)
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(4, 9)
        Me.Label93.Name = "Label93"
        Me.Label93.Text = "Juge 5"
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(60, 9)
        Me.Label94.Name = "Label94"
        Me.Label94.Text = "Athlétique"
        Me.NumericUpDown26.DecimalPlaces = 1
        Me.NumericUpDown26.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown26.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown26.Maximum = New Decimal(10)
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Size = New System.Drawing.Size(64, 22)
        Me.Button62.Location = New System.Drawing.Point(208, 3)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(70, 30)
        Me.Button62.Text = "Choisir"
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(290, 9)
        Me.Label92.Name = "Label92"
        Me.Label92.Text = "Technique"
        Me.NumericUpDown25.DecimalPlaces = 1
        Me.NumericUpDown25.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown25.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown25.Maximum = New Decimal(10)
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(64, 22)
        Me.Button61.Location = New System.Drawing.Point(438, 3)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(70, 30)
        Me.Button61.Text = "Choisir"
        Me.Panel13.Controls.Add(Me.Label90)
        Me.Panel13.Controls.Add(Me.Label91)
        Me.Panel13.Controls.Add(Me.NumericUpDown24)
        Me.Panel13.Controls.Add(Me.Button60)
        Me.Panel13.Controls.Add(Me.Label89)
        Me.Panel13.Controls.Add(Me.NumericUpDown23)
        Me.Panel13.Controls.Add(Me.Button59)
        Me.Panel13.Location = New System.Drawing.Point(8, 208)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(512, 36)
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(4, 9)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "Juge 6"
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(60, 9)
        Me.Label91.Name = "Label91"
        Me.Label91.Text = "Athlétique"
        Me.NumericUpDown24.DecimalPlaces = 1
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown24.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown24.Maximum = New Decimal(10)
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(64, 22)
        Me.Button60.Location = New System.Drawing.Point(208, 3)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(70, 30)
        Me.Button60.Text = "Choisir"
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(290, 9)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "Technique"
        Me.NumericUpDown23.DecimalPlaces = 1
        Me.NumericUpDown23.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown23.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown23.Maximum = New Decimal(10)
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(64, 22)
        Me.Button59.Location = New System.Drawing.Point(438, 3)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(70, 30)
        Me.Button59.Text = "Choisir"
        Me.Panel12.Controls.Add(Me.Label87)
        Me.Panel12.Controls.Add(Me.Label88)
        Me.Panel12.Controls.Add(Me.NumericUpDown22)
        Me.Panel12.Controls.Add(Me.Button58)
        Me.Panel12.Controls.Add(Me.Label86)
        Me.Panel12.Controls.Add(Me.NumericUpDown21)
        Me.Panel12.Controls.Add(Me.Button57)
        Me.Panel12.Location = New System.Drawing.Point(8, 246)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(512, 36)
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(4, 9)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "Juge 7"
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(60, 9)
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "Athlétique"
        Me.NumericUpDown22.DecimalPlaces = 1
        Me.NumericUpDown22.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown22.Location = New System.Drawing.Point(140, 6)
        Me.NumericUpDown22.Maximum = New Decimal(10)
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Size = New System.Drawing.Size(64, 22)
        Me.Button58.Location = New System.Drawing.Point(208, 3)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(70, 30)
        Me.Button58.Text = "Choisir"
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(290, 9)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "Technique"
        Me.NumericUpDown21.DecimalPlaces = 1
        Me.NumericUpDown21.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown21.Location = New System.Drawing.Point(370, 6)
        Me.NumericUpDown21.Maximum = New Decimal(10)
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(64, 22)
        Me.Button57.Location = New System.Drawing.Point(438, 3)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(70, 30)
        Me.Button57.Text = "Choisir"
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(545, 104)
        Me.Label179.Name = "Label179"
        Me.Label179.Text = "Notes retirées"
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(545, 158)
        Me.Label159.Name = "Label159"
        Me.Label159.Text = "Athlétique"
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(545, 188)
        Me.Label161.Name = "Label161"
        Me.Label161.Text = "Technique"
        Me.GroupBox13.Controls.Add(Me.Label162)
        Me.GroupBox13.Controls.Add(Me.Label167)
        Me.GroupBox13.Controls.Add(Me.Label164)
        Me.GroupBox13.Controls.Add(Me.Label165)
        Me.GroupBox13.Location = New System.Drawing.Point(630, 124)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(145, 120)
        Me.GroupBox13.Text = "Plus hautes"
        Me.Label162.Location = New System.Drawing.Point(12, 34)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(60, 20)
        Me.Label162.Text = "--"
        Me.Label167.Location = New System.Drawing.Point(78, 34)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(60, 20)
        Me.Label167.Text = "--"
        Me.Label164.Location = New System.Drawing.Point(12, 64)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(60, 20)
        Me.Label164.Text = "--"
        Me.Label165.Location = New System.Drawing.Point(78, 64)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(60, 20)
        Me.Label165.Text = "--"
        Me.GroupBox14.Controls.Add(Me.Label168)
        Me.GroupBox14.Controls.Add(Me.Label178)
        Me.GroupBox14.Controls.Add(Me.Label171)
        Me.GroupBox14.Controls.Add(Me.Label170)
        Me.GroupBox14.Location = New System.Drawing.Point(785, 124)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(145, 120)
        Me.GroupBox14.Text = "Plus basses"
        Me.Label168.Location = New System.Drawing.Point(12, 34)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(60, 20)
        Me.Label168.Text = "--"
        Me.Label178.Location = New System.Drawing.Point(78, 34)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(60, 20)
        Me.Label178.Text = "--"
        Me.Label171.Location = New System.Drawing.Point(12, 64)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(60, 20)
        Me.Label171.Text = "--"
        Me.Label170.Location = New System.Drawing.Point(78, 64)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(60, 20)
        Me.Label170.Text = "--"
        Me.TabPage12.Controls.Add(Me.Label82)
        Me.TabPage12.Controls.Add(Me.Panel21)
        Me.TabPage12.Controls.Add(Me.TextBoxMinute)
        Me.TabPage12.Controls.Add(Me.TextBoxSeconde)
        Me.TabPage12.Controls.Add(Me.Button76)
        Me.TabPage12.Controls.Add(Me.Panel22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Text = "Divers"
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(8, 10)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "Chronos par écran (ancienne version)"
        Me.Panel21.Controls.Add(Me.Label110)
        Me.Panel21.Controls.Add(Me.Label111)
        Me.Panel21.Location = New System.Drawing.Point(8, 36)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(260, 30)
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(4, 6)
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "Minutes"
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(130, 6)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "Secondes"
        Me.TextBoxMinute.Location = New System.Drawing.Point(12, 70)
        Me.TextBoxMinute.Name = "TextBoxMinute"
        Me.TextBoxMinute.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxSeconde.Location = New System.Drawing.Point(138, 70)
        Me.TextBoxSeconde.Name = "TextBoxSeconde"
        Me.TextBoxSeconde.Size = New System.Drawing.Size(110, 22)
        Me.Button76.Location = New System.Drawing.Point(12, 100)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(236, 32)
        Me.Button76.Text = "Afficher"
        Me.Panel22.Controls.Add(Me.Label112)
        Me.Panel22.Controls.Add(Me.Label113)
        Me.Panel22.Controls.Add(Me.Label114)
        Me.Panel22.Controls.Add(Me.Label115)
        Me.Panel22.Controls.Add(Me.Label117)
        Me.Panel22.Controls.Add(Me.Label116)
        Me.Panel22.Controls.Add(Me.Label122)
        Me.Panel22.Controls.Add(Me.Label121)
        Me.Panel22.Controls.Add(Me.Label120)
        Me.Panel22.Controls.Add(Me.Label119)
        Me.Panel22.Controls.Add(Me.Label118)
        Me.Panel22.Controls.Add(Me.Label124)
        Me.Panel22.Controls.Add(Me.Label123)
        Me.Panel22.Location = New System.Drawing.Point(280, 36)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(300, 140)
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(4, 4)
        Me.Label112.Name = "Label112"
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(144, 4)
        Me.Label113.Name = "Label113"
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(4, 24)
        Me.Label114.Name = "Label114"
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(144, 24)
        Me.Label115.Name = "Label115"
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(4, 44)
        Me.Label117.Name = "Label117"
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(144, 44)
        Me.Label116.Name = "Label116"
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(4, 64)
        Me.Label122.Name = "Label122"
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(144, 64)
        Me.Label121.Name = "Label121"
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(4, 84)
        Me.Label120.Name = "Label120"
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(144, 84)
        Me.Label119.Name = "Label119"
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(4, 104)
        Me.Label118.Name = "Label118"
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(144, 104)
        Me.Label124.Name = "Label124"
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(4, 124)
        Me.Label123.Name = "Label123"
        Me.TabPage13.Controls.Add(Me.Label126)
        Me.TabPage13.Controls.Add(Me.Button108)
        Me.TabPage13.Controls.Add(Me.TabControl7)
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Text = "Kata – drapeaux"
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label126.Location = New System.Drawing.Point(8, 10)
        Me.Label126.Name = "Label126"
        Me.Label126.Text = "Kata – décision aux drapeaux"
        Me.Button108.BackColor = System.Drawing.Color.Gray
        Me.Button108.Location = New System.Drawing.Point(400, 6)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(170, 36)
        Me.Button108.Text = "Afficher le temps"
        Me.Button108.UseVisualStyleBackColor = False
        Me.TabControl7.Controls.Add(Me.TabPage14)
        Me.TabControl7.Controls.Add(Me.TabPage15)
        Me.TabControl7.Controls.Add(Me.TabPage16)
        Me.TabControl7.Location = New System.Drawing.Point(6, 48)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.Size = New System.Drawing.Size(1000, 470)
        Me.TabPage14.Controls.Add(Me.Label128)
        Me.TabPage14.Controls.Add(Me.Button101)
        Me.TabPage14.Controls.Add(Me.Button102)
        Me.TabPage14.Controls.Add(Me.Button103)
        Me.TabPage14.Controls.Add(Me.Button84)
        Me.TabPage14.Controls.Add(Me.GroupBox12)
        Me.TabPage14.Controls.Add(Me.Label127)
        Me.TabPage14.Controls.Add(Me.Label132)
        Me.TabPage14.Controls.Add(Me.Label129)
        Me.TabPage14.Controls.Add(Me.Label133)
        Me.TabPage14.Controls.Add(Me.Label130)
        Me.TabPage14.Controls.Add(Me.Label131)
        Me.TabPage14.AutoScroll = True
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Text = "Juges"
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(8, 20)
        Me.Label128.Name = "Label128"
        Me.Label128.Text = "Nombre de juges :"
        Me.Button101.BackColor = System.Drawing.Color.Green
        Me.Button101.ForeColor = System.Drawing.Color.Black
        Me.Button101.Location = New System.Drawing.Point(140, 10)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(160, 40)
        Me.Button101.Text = "3 Juges activé"
        Me.Button101.UseVisualStyleBackColor = False
        Me.Button102.BackColor = System.Drawing.Color.LightGray
        Me.Button102.ForeColor = System.Drawing.Color.Black
        Me.Button102.Location = New System.Drawing.Point(304, 10)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(160, 40)
        Me.Button102.Text = "5 Juges désactivé"
        Me.Button102.UseVisualStyleBackColor = False
        Me.Button103.BackColor = System.Drawing.Color.LightGray
        Me.Button103.ForeColor = System.Drawing.Color.Black
        Me.Button103.Location = New System.Drawing.Point(468, 10)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(160, 40)
        Me.Button103.Text = "7 Juges désactivé"
        Me.Button103.UseVisualStyleBackColor = False
        Me.Button84.Location = New System.Drawing.Point(650, 10)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(200, 40)
        Me.Button84.Text = "Réinitialiser les drapeaux"
        Me.GroupBox12.Controls.Add(Me.Panel30)
        Me.GroupBox12.Controls.Add(Me.Panel29)
        Me.GroupBox12.Controls.Add(Me.Panel28)
        Me.GroupBox12.Controls.Add(Me.Panel27)
        Me.GroupBox12.Controls.Add(Me.Panel26)
        Me.GroupBox12.Controls.Add(Me.Panel25)
        Me.GroupBox12.Controls.Add(Me.Panel24)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 58)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(620, 330)
        Me.GroupBox12.Text = "Drapeaux des juges"
        Me.Panel30.Controls.Add(Me.Label172)
        Me.Panel30.Controls.Add(Me.Button87)
        Me.Panel30.Controls.Add(Me.Button94)
        Me.Panel30.Controls.Add(Me.Label134)
        Me.Panel30.Controls.Add(Me.Label135)
        Me.Panel30.Location = New System.Drawing.Point(8, 22)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(600, 40)
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(4, 12)
        Me.Label172.Name = "Label172"
        Me.Label172.Text = "Juge 1"
        Me.Button87.BackColor = System.Drawing.Color.LightGray
        Me.Button87.ForeColor = System.Drawing.Color.Black
        Me.Button87.Location = New System.Drawing.Point(80, 3)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(150, 34)
        Me.Button87.Text = "Rouge"
        Me.Button87.UseVisualStyleBackColor = False
        Me.Button94.BackColor = System.Drawing.Color.LightGray
        Me.Button94.ForeColor = System.Drawing.Color.Black
        Me.Button94.Location = New System.Drawing.Point(236, 3)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(150, 34)
        Me.Button94.Text = "Bleu"
        Me.Button94.UseVisualStyleBackColor = False
        Me.Label134.ForeColor = System.Drawing.Color.Red
        Me.Label134.Location = New System.Drawing.Point(400, 12)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(40, 20)
        Me.Label134.Text = "0"
        Me.Label135.ForeColor = System.Drawing.Color.Blue
        Me.Label135.Location = New System.Drawing.Point(444, 12)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(40, 20)
        Me.Label135.Text = "0"
        Me.Panel29.Controls.Add(Me.Label169)
        Me.Panel29.Controls.Add(Me.Button88)
        Me.Panel29.Controls.Add(Me.Button95)
        Me.Panel29.Controls.Add(Me.Label136)
        Me.Panel29.Controls.Add(Me.Label137)
        Me.Panel29.Location = New System.Drawing.Point(8, 65)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(600, 40)
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(4, 12)
        Me.Label169.Name = "Label169"
        Me.Label169.Text = "Juge 2"
        Me.Button88.BackColor = System.Drawing.Color.LightGray
        Me.Button88.ForeColor = System.Drawing.Color.Black
        Me.Button88.Location = New System.Drawing.Point(80, 3)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(150, 34)
        Me.Button88.Text = "Rouge"
        Me.Button88.UseVisualStyleBackColor = False
        Me.Button95.BackColor = System.Drawing.Color.LightGray
        Me.Button95.ForeColor = System.Drawing.Color.Black
        Me.Button95.Location = New System.Drawing.Point(236, 3)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(150, 34)
        Me.Button95.Text = "Bleu"
        Me.Button95.UseVisualStyleBackColor = False
        Me.Label136.ForeColor = System.Drawing.Color.Red
        Me.Label136.Location = New System.Drawing.Point(400, 12)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(40, 20)
        Me.Label136.Text = "0"
        Me.Label137.ForeColor = System.Drawing.Color.Blue
        Me.Label137.Location = New System.Drawing.Point(444, 12)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 20)
        Me.Label137.Text = "0"
        Me.Panel28.Controls.Add(Me.Label166)
        Me.Panel28.Controls.Add(Me.Button89)
        Me.Panel28.Controls.Add(Me.Button96)
        Me.Panel28.Controls.Add(Me.Label138)
        Me.Panel28.Controls.Add(Me.Label139)
        Me.Panel28.Location = New System.Drawing.Point(8, 108)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(600, 40)
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(4, 12)
        Me.Label166.Name = "Label166"
        Me.Label166.Text = "Juge 3"
        Me.Button89.BackColor = System.Drawing.Color.LightGray
        Me.Button89.ForeColor = System.Drawing.Color.Black
        Me.Button89.Location = New System.Drawing.Point(80, 3)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(150, 34)
        Me.Button89.Text = "Rouge"
        Me.Button89.UseVisualStyleBackColor = False
        Me.Button96.BackColor = System.Drawing.Color.LightGray
        Me.Button96.ForeColor = System.Drawing.Color.Black
        Me.Button96.Location = New System.Drawing.Point(236, 3)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(150, 34)
        Me.Button96.Text = "Bleu"
        Me.Button96.UseVisualStyleBackColor = False
        Me.Label138.ForeColor = System.Drawing.Color.Red
        Me.Label138.Location = New System.Drawing.Point(400, 12)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(40, 20)
        Me.Label138.Text = "0"
        Me.Label139.ForeColor = System.Drawing.Color.Blue
        Me.Label139.Location = New System.Drawing.Point(444, 12)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(40, 20)
        Me.Label139.Text = "0"
        Me.Panel27.Controls.Add(Me.Label163)
        Me.Panel27.Controls.Add(Me.Button90)
        Me.Panel27.Controls.Add(Me.Button97)
        Me.Panel27.Controls.Add(Me.Label140)
        Me.Panel27.Controls.Add(Me.Label141)
        Me.Panel27.Location = New System.Drawing.Point(8, 151)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(600, 40)
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(4, 12)
        Me.Label163.Name = "Label163"
        Me.Label163.Text = "Juge 4"
        Me.Button90.BackColor = System.Drawing.Color.LightGray
        Me.Button90.ForeColor = System.Drawing.Color.Black
        Me.Button90.Location = New System.Drawing.Point(80, 3)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(150, 34)
        Me.Button90.Text = "Rouge"
        Me.Button90.UseVisualStyleBackColor = False
        Me.Button97.BackColor = System.Drawing.Color.LightGray
        Me.Button97.ForeColor = System.Drawing.Color.Black
        Me.Button97.Location = New System.Drawing.Point(236, 3)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(150, 34)
        Me.Button97.Text = "Bleu"
        Me.Button97.UseVisualStyleBackColor = False
        Me.Label140.ForeColor = System.Drawing.Color.Red
        Me.Label140.Location = New System.Drawing.Point(400, 12)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(40, 20)
        Me.Label140.Text = "0"
        Me.Label141.ForeColor = System.Drawing.Color.Blue
        Me.Label141.Location = New System.Drawing.Point(444, 12)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(40, 20)
        Me.Label141.Text = "0"
        Me.Panel26.Controls.Add(Me.Label160)
        Me.Panel26.Controls.Add(Me.Button91)
        Me.Panel26.Controls.Add(Me.Button98)
        Me.Panel26.Controls.Add(Me.Label142)
        Me.Panel26.Controls.Add(Me.Label143)
        Me.Panel26.Location = New System.Drawing.Point(8, 194)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(600, 40)
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(4, 12)
        Me.Label160.Name = "Label160"
        Me.Label160.Text = "Juge 5"
        Me.Button91.BackColor = System.Drawing.Color.LightGray
        Me.Button91.ForeColor = System.Drawing.Color.Black
        Me.Button91.Location = New System.Drawing.Point(80, 3)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(150, 34)
        Me.Button91.Text = "Rouge"
        Me.Button91.UseVisualStyleBackColor = False
        Me.Button98.BackColor = System.Drawing.Color.LightGray
        Me.Button98.ForeColor = System.Drawing.Color.Black
        Me.Button98.Location = New System.Drawing.Point(236, 3)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(150, 34)
        Me.Button98.Text = "Bleu"
        Me.Button98.UseVisualStyleBackColor = False
        Me.Label142.ForeColor = System.Drawing.Color.Red
        Me.Label142.Location = New System.Drawing.Point(400, 12)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(40, 20)
        Me.Label142.Text = "0"
        Me.Label143.ForeColor = System.Drawing.Color.Blue
        Me.Label143.Location = New System.Drawing.Point(444, 12)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(40, 20)
        Me.Label143.Text = "0"
        Me.Panel25.Controls.Add(Me.Label157)
        Me.Panel25.Controls.Add(Me.Button92)
        Me.Panel25.Controls.Add(Me.Button99)
        Me.Panel25.Controls.Add(Me.Label144)
        Me.Panel25.Controls.Add(Me.Label145)
        Me.Panel25.Location = New System.Drawing.Point(8, 237)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(600, 40)
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(4, 12)
        Me.Label157.Name = "Label157"
        Me.Label157.Text = "Juge 6"
        Me.Button92.BackColor = System.Drawing.Color.LightGray
        Me.Button92.ForeColor = System.Drawing.Color.Black
        Me.Button92.Location = New System.Drawing.Point(80, 3)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(150, 34)
        Me.Button92.Text = "Rouge"
        Me.Button92.UseVisualStyleBackColor = False
        Me.Button99.BackColor = System.Drawing.Color.LightGray
        Me.Button99.ForeColor = System.Drawing.Color.Black
        Me.Button99.Location = New System.Drawing.Point(236, 3)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(150, 34)
        Me.Button99.Text = "Bleu"
        Me.Button99.UseVisualStyleBackColor = False
        Me.Label144.ForeColor = System.Drawing.Color.Red
        Me.Label144.Location = New System.Drawing.Point(400, 12)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(40, 20)
        Me.Label144.Text = "0"
        Me.Label145.ForeColor = System.Drawing.Color.Blue
        Me.Label145.Location = New System.Drawing.Point(444, 12)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(40, 20)
        Me.Label145.Text = "0"
        Me.Panel24.Controls.Add(Me.Label154)
        Me.Panel24.Controls.Add(Me.Button93)
        Me.Panel24.Controls.Add(Me.Button100)
        Me.Panel24.Controls.Add(Me.Label146)
        Me.Panel24.Controls.Add(Me.Label147)
        Me.Panel24.Location = New System.Drawing.Point(8, 280)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(600, 40)
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(4, 12)
        Me.Label154.Name = "Label154"
        Me.Label154.Text = "Juge 7"
        Me.Button93.BackColor = System.Drawing.Color.LightGray
        Me.Button93.ForeColor = System.Drawing.Color.Black
        Me.Button93.Location = New System.Drawing.Point(80, 3)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(150, 34)
        Me.Button93.Text = "Rouge"
        Me.Button93.UseVisualStyleBackColor = False
        Me.Button100.BackColor = System.Drawing.Color.LightGray
        Me.Button100.ForeColor = System.Drawing.Color.Black
        Me.Button100.Location = New System.Drawing.Point(236, 3)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(150, 34)
        Me.Button100.Text = "Bleu"
        Me.Button100.UseVisualStyleBackColor = False
        Me.Label146.ForeColor = System.Drawing.Color.Red
        Me.Label146.Location = New System.Drawing.Point(400, 12)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(40, 20)
        Me.Label146.Text = "0"
        Me.Label147.ForeColor = System.Drawing.Color.Blue
        Me.Label147.Location = New System.Drawing.Point(444, 12)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(40, 20)
        Me.Label147.Text = "0"
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(650, 140)
        Me.Label127.Name = "Label127"
        Me.Label127.Text = "Rouge :"
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label132.ForeColor = System.Drawing.Color.Red
        Me.Label132.Location = New System.Drawing.Point(740, 134)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(60, 28)
        Me.Label132.Text = "0"
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(650, 176)
        Me.Label129.Name = "Label129"
        Me.Label129.Text = "Bleu :"
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label133.ForeColor = System.Drawing.Color.Blue
        Me.Label133.Location = New System.Drawing.Point(740, 170)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(60, 28)
        Me.Label133.Text = "0"
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(650, 212)
        Me.Label130.Name = "Label130"
        Me.Label130.Text = "En tête :"
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label131.Location = New System.Drawing.Point(740, 206)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(200, 28)
        Me.Label131.Text = ""
        Me.TabPage15.Controls.Add(Me.Label149)
        Me.TabPage15.Controls.Add(Me.Label175)
        Me.TabPage15.Controls.Add(Me.TextBox16)
        Me.TabPage15.Controls.Add(Me.Label174)
        Me.TabPage15.Controls.Add(Me.TextBox15)
        Me.TabPage15.Controls.Add(Me.Label173)
        Me.TabPage15.Controls.Add(Me.TextBox14)
        Me.TabPage15.Controls.Add(Me.Button79)
        Me.TabPage15.Controls.Add(Me.Label177)
        Me.TabPage15.Controls.Add(Me.TextBox19)
        Me.TabPage15.Controls.Add(Me.Label176)
        Me.TabPage15.Controls.Add(Me.TextBox18)
        Me.TabPage15.Controls.Add(Me.Label151)
        Me.TabPage15.Controls.Add(Me.TextBox17)
        Me.TabPage15.Controls.Add(Me.Label8)
        Me.TabPage15.Controls.Add(Me.Button80)
        Me.TabPage15.Controls.Add(Me.Button77)
        Me.TabPage15.Controls.Add(Me.Button78)
        Me.TabPage15.Controls.Add(Me.Label148)
        Me.TabPage15.Controls.Add(Me.TextBox20)
        Me.TabPage15.Controls.Add(Me.Button133)
        Me.TabPage15.Controls.Add(Me.Button104)
        Me.TabPage15.AutoScroll = True
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Text = "Compétiteurs et résultat"
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label149.ForeColor = System.Drawing.Color.Red
        Me.Label149.Location = New System.Drawing.Point(8, 10)
        Me.Label149.Name = "Label149"
        Me.Label149.Text = "Rouge"
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(8, 42)
        Me.Label175.Name = "Label175"
        Me.Label175.Text = "Nom"
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox16.Location = New System.Drawing.Point(80, 38)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(300, 24)
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(8, 72)
        Me.Label174.Name = "Label174"
        Me.Label174.Text = "Équipe"
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox15.Location = New System.Drawing.Point(80, 68)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(300, 24)
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(8, 102)
        Me.Label173.Name = "Label173"
        Me.Label173.Text = "Kata"
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox14.Location = New System.Drawing.Point(80, 98)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(300, 24)
        Me.Button79.BackColor = System.Drawing.Color.Red
        Me.Button79.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button79.ForeColor = System.Drawing.Color.White
        Me.Button79.Location = New System.Drawing.Point(80, 130)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(300, 40)
        Me.Button79.Text = "Vainqueur rouge (écran + résultat)"
        Me.Button79.UseVisualStyleBackColor = False
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(420, 42)
        Me.Label177.Name = "Label177"
        Me.Label177.Text = "Nom"
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox19.Location = New System.Drawing.Point(492, 38)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(300, 24)
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(420, 72)
        Me.Label176.Name = "Label176"
        Me.Label176.Text = "Équipe"
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox18.Location = New System.Drawing.Point(492, 68)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(300, 24)
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(420, 102)
        Me.Label151.Name = "Label151"
        Me.Label151.Text = "Kata"
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox17.Location = New System.Drawing.Point(492, 98)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(300, 24)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(420, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Bleu"
        Me.Button80.BackColor = System.Drawing.Color.Blue
        Me.Button80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button80.ForeColor = System.Drawing.Color.White
        Me.Button80.Location = New System.Drawing.Point(492, 130)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(300, 40)
        Me.Button80.Text = "Vainqueur bleu (écran + résultat)"
        Me.Button80.UseVisualStyleBackColor = False
        Me.Button77.Location = New System.Drawing.Point(260, 6)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(120, 28)
        Me.Button77.Text = "Effacer les noms"
        Me.Button77.Visible = False
        Me.Button78.Location = New System.Drawing.Point(672, 6)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(120, 28)
        Me.Button78.Text = "Effacer les noms"
        Me.Button78.Visible = False
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(8, 196)
        Me.Label148.Name = "Label148"
        Me.Label148.Text = "Catégorie"
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox20.Location = New System.Drawing.Point(80, 192)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(300, 24)
        Me.Button133.Location = New System.Drawing.Point(492, 188)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(160, 34)
        Me.Button133.Text = "Inverser rouge / bleu"
        Me.Button104.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.Location = New System.Drawing.Point(80, 232)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(300, 40)
        Me.Button104.Text = "Écrans kata (drapeaux)"
        Me.TabPage16.Controls.Add(Me.Label34)
        Me.TabPage16.Controls.Add(Me.PictureBox6)
        Me.TabPage16.Controls.Add(Me.Button107)
        Me.TabPage16.Controls.Add(Me.Button106)
        Me.TabPage16.Controls.Add(Me.Button105)
        Me.TabPage16.Controls.Add(Me.Label35)
        Me.TabPage16.Controls.Add(Me.PictureBox5)
        Me.TabPage16.Controls.Add(Me.Button83)
        Me.TabPage16.Controls.Add(Me.Button82)
        Me.TabPage16.Controls.Add(Me.Button81)
        Me.TabPage16.AutoScroll = True
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Text = "Photos"
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(8, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Rouge"
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(8, 30)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(200, 150)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Button107.Location = New System.Drawing.Point(214, 30)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(150, 32)
        Me.Button107.Text = "Charger…"
        Me.Button106.Location = New System.Drawing.Point(214, 68)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(150, 32)
        Me.Button106.Text = "Enregistrer…"
        Me.Button105.Location = New System.Drawing.Point(214, 106)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(150, 32)
        Me.Button105.Text = "Image par défaut"
        Me.Button105.Visible = False
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(400, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Bleu"
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(400, 30)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(200, 150)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Button83.Location = New System.Drawing.Point(606, 30)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(150, 32)
        Me.Button83.Text = "Charger…"
        Me.Button82.Location = New System.Drawing.Point(606, 68)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(150, 32)
        Me.Button82.Text = "Enregistrer…"
        Me.Button82.Visible = False
        Me.Button81.Location = New System.Drawing.Point(606, 106)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(150, 32)
        Me.Button81.Text = "Image par défaut"
        Me.Button81.Visible = False
        Me.TabPage17.Controls.Add(Me.Panel23)
        Me.TabPage17.AutoScroll = True
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Text = "Minuteur"
        Me.Panel23.Controls.Add(Me.Label184)
        Me.Panel23.Controls.Add(Me.Label183)
        Me.Panel23.Controls.Add(Me.Label185)
        Me.Panel23.Controls.Add(Me.NumericUpDown71)
        Me.Panel23.Controls.Add(Me.Label186)
        Me.Panel23.Controls.Add(Me.NumericUpDown70)
        Me.Panel23.Controls.Add(Me.Label187)
        Me.Panel23.Controls.Add(Me.NumericUpDown72)
        Me.Panel23.Controls.Add(Me.Label188)
        Me.Panel23.Controls.Add(Me.Button73)
        Me.Panel23.Controls.Add(Me.Button120)
        Me.Panel23.Controls.Add(Me.Button124)
        Me.Panel23.Controls.Add(Me.Button123)
        Me.Panel23.Controls.Add(Me.ButtonOpenForm8)
        Me.Panel23.Controls.Add(Me.Label189)
        Me.Panel23.Controls.Add(Me.Label192)
        Me.Panel23.Controls.Add(Me.Label193)
        Me.Panel23.Controls.Add(Me.Label194)
        Me.Panel23.Controls.Add(Me.CheckBoxRed)
        Me.Panel23.Controls.Add(Me.NudRedH)
        Me.Panel23.Controls.Add(Me.NudRedM)
        Me.Panel23.Controls.Add(Me.NudRedS)
        Me.Panel23.Controls.Add(Me.CheckBoxBlue)
        Me.Panel23.Controls.Add(Me.NudBlueH)
        Me.Panel23.Controls.Add(Me.NudBlueM)
        Me.Panel23.Controls.Add(Me.NudBlueS)
        Me.Panel23.Controls.Add(Me.CheckBoxYellow)
        Me.Panel23.Controls.Add(Me.NudYellowH)
        Me.Panel23.Controls.Add(Me.NudYellowM)
        Me.Panel23.Controls.Add(Me.NudYellowS)
        Me.Panel23.Controls.Add(Me.CheckBoxGreen)
        Me.Panel23.Controls.Add(Me.NudGreenH)
        Me.Panel23.Controls.Add(Me.NudGreenM)
        Me.Panel23.Controls.Add(Me.NudGreenS)
        Me.Panel23.Controls.Add(Me.Label190)
        Me.Panel23.Controls.Add(Me.Label195)
        Me.Panel23.Controls.Add(Me.Label196)
        Me.Panel23.Controls.Add(Me.Label197)
        Me.Panel23.Controls.Add(Me.CheckBoxAlarm1)
        Me.Panel23.Controls.Add(Me.Alarm1HourUpDown)
        Me.Panel23.Controls.Add(Me.Alarm1MinuteUpDown)
        Me.Panel23.Controls.Add(Me.Alarm1SecondUpDown)
        Me.Panel23.Controls.Add(Me.ButtonChooseAudio1)
        Me.Panel23.Controls.Add(Me.CheckBoxAlarm2)
        Me.Panel23.Controls.Add(Me.Alarm2HourUpDown)
        Me.Panel23.Controls.Add(Me.Alarm2MinuteUpDown)
        Me.Panel23.Controls.Add(Me.Alarm2SecondUpDown)
        Me.Panel23.Controls.Add(Me.ButtonChooseAudio2)
        Me.Panel23.Controls.Add(Me.CheckBoxAlarm3)
        Me.Panel23.Controls.Add(Me.Alarm3HourUpDown)
        Me.Panel23.Controls.Add(Me.Alarm3MinuteUpDown)
        Me.Panel23.Controls.Add(Me.Alarm3SecondUpDown)
        Me.Panel23.Controls.Add(Me.ButtonChooseAudio3)
        Me.Panel23.Controls.Add(Me.CheckBoxAlarm4)
        Me.Panel23.Controls.Add(Me.NumericUpDown73)
        Me.Panel23.Controls.Add(Me.NumericUpDown74)
        Me.Panel23.Controls.Add(Me.NumericUpDown75)
        Me.Panel23.Controls.Add(Me.ButtonChooseAudio4)
        Me.Panel23.Controls.Add(Me.Label191)
        Me.Panel23.Controls.Add(Me.CheckBox15)
        Me.Panel23.Controls.Add(Me.ButtonChooseEndSound)
        Me.Panel23.Controls.Add(Me.Label198)
        Me.Panel23.Controls.Add(Me.Label199)
        Me.Panel23.AutoScroll = True
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Name = "Panel23"
        Me.Label184.BackColor = System.Drawing.Color.Black
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 60.0!, System.Drawing.FontStyle.Bold)
        Me.Label184.ForeColor = System.Drawing.Color.White
        Me.Label184.Location = New System.Drawing.Point(10, 10)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(520, 120)
        Me.Label184.Text = "00:02:00"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label183.BackColor = System.Drawing.Color.Black
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Bold)
        Me.Label183.ForeColor = System.Drawing.Color.White
        Me.Label183.Location = New System.Drawing.Point(530, 10)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(100, 120)
        Me.Label183.Text = "0"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label185.Location = New System.Drawing.Point(10, 150)
        Me.Label185.Name = "Label185"
        Me.Label185.Text = "Durée"
        Me.NumericUpDown71.Location = New System.Drawing.Point(80, 148)
        Me.NumericUpDown71.Maximum = New Decimal(23)
        Me.NumericUpDown71.Name = "NumericUpDown71"
        Me.NumericUpDown71.Size = New System.Drawing.Size(55, 24)
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(138, 152)
        Me.Label186.Name = "Label186"
        Me.Label186.Text = "h"
        Me.NumericUpDown70.Location = New System.Drawing.Point(160, 148)
        Me.NumericUpDown70.Maximum = New Decimal(59)
        Me.NumericUpDown70.Name = "NumericUpDown70"
        Me.NumericUpDown70.Size = New System.Drawing.Size(55, 24)
        Me.NumericUpDown70.Value = New Decimal(2)
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(218, 152)
        Me.Label187.Name = "Label187"
        Me.Label187.Text = "min"
        Me.NumericUpDown72.Location = New System.Drawing.Point(255, 148)
        Me.NumericUpDown72.Maximum = New Decimal(59)
        Me.NumericUpDown72.Name = "NumericUpDown72"
        Me.NumericUpDown72.Size = New System.Drawing.Size(55, 24)
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(313, 152)
        Me.Label188.Name = "Label188"
        Me.Label188.Text = "s"
        Me.Button73.Location = New System.Drawing.Point(340, 144)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(120, 32)
        Me.Button73.Text = "Valider"
        Me.Button120.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button120.Location = New System.Drawing.Point(10, 188)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(150, 44)
        Me.Button120.Text = "Démarrer"
        Me.Button124.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button124.Location = New System.Drawing.Point(166, 188)
        Me.Button124.Name = "Button124"
        Me.Button124.Size = New System.Drawing.Size(150, 44)
        Me.Button124.Text = "Pause"
        Me.Button123.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button123.Location = New System.Drawing.Point(322, 188)
        Me.Button123.Name = "Button123"
        Me.Button123.Size = New System.Drawing.Size(150, 44)
        Me.Button123.Text = "Réinitialiser"
        Me.ButtonOpenForm8.Location = New System.Drawing.Point(478, 188)
        Me.ButtonOpenForm8.Name = "ButtonOpenForm8"
        Me.ButtonOpenForm8.Size = New System.Drawing.Size(150, 44)
        Me.ButtonOpenForm8.Text = "Écrans minuteur"
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label189.Location = New System.Drawing.Point(660, 10)
        Me.Label189.Name = "Label189"
        Me.Label189.Text = "Changement de couleur à (temps restant)"
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(770, 32)
        Me.Label192.Name = "Label192"
        Me.Label192.Text = "h"
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(830, 32)
        Me.Label193.Name = "Label193"
        Me.Label193.Text = "min"
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(890, 32)
        Me.Label194.Name = "Label194"
        Me.Label194.Text = "s"
        Me.CheckBoxRed.AutoSize = True
        Me.CheckBoxRed.Location = New System.Drawing.Point(660, 54)
        Me.CheckBoxRed.Name = "CheckBoxRed"
        Me.CheckBoxRed.Text = "Rouge"
        Me.NudRedH.Location = New System.Drawing.Point(760, 52)
        Me.NudRedH.Maximum = New Decimal(23)
        Me.NudRedH.Name = "NudRedH"
        Me.NudRedH.Size = New System.Drawing.Size(55, 22)
        Me.NudRedM.Location = New System.Drawing.Point(820, 52)
        Me.NudRedM.Maximum = New Decimal(59)
        Me.NudRedM.Name = "NudRedM"
        Me.NudRedM.Size = New System.Drawing.Size(55, 22)
        Me.NudRedS.Location = New System.Drawing.Point(880, 52)
        Me.NudRedS.Maximum = New Decimal(59)
        Me.NudRedS.Name = "NudRedS"
        Me.NudRedS.Size = New System.Drawing.Size(55, 22)
        Me.NudRedS.Value = New Decimal(15)
        Me.CheckBoxBlue.AutoSize = True
        Me.CheckBoxBlue.Location = New System.Drawing.Point(660, 84)
        Me.CheckBoxBlue.Name = "CheckBoxBlue"
        Me.CheckBoxBlue.Text = "Bleu"
        Me.NudBlueH.Location = New System.Drawing.Point(760, 82)
        Me.NudBlueH.Maximum = New Decimal(23)
        Me.NudBlueH.Name = "NudBlueH"
        Me.NudBlueH.Size = New System.Drawing.Size(55, 22)
        Me.NudBlueM.Location = New System.Drawing.Point(820, 82)
        Me.NudBlueM.Maximum = New Decimal(59)
        Me.NudBlueM.Name = "NudBlueM"
        Me.NudBlueM.Size = New System.Drawing.Size(55, 22)
        Me.NudBlueS.Location = New System.Drawing.Point(880, 82)
        Me.NudBlueS.Maximum = New Decimal(59)
        Me.NudBlueS.Name = "NudBlueS"
        Me.NudBlueS.Size = New System.Drawing.Size(55, 22)
        Me.CheckBoxYellow.AutoSize = True
        Me.CheckBoxYellow.Location = New System.Drawing.Point(660, 114)
        Me.CheckBoxYellow.Name = "CheckBoxYellow"
        Me.CheckBoxYellow.Text = "Jaune"
        Me.NudYellowH.Location = New System.Drawing.Point(760, 112)
        Me.NudYellowH.Maximum = New Decimal(23)
        Me.NudYellowH.Name = "NudYellowH"
        Me.NudYellowH.Size = New System.Drawing.Size(55, 22)
        Me.NudYellowM.Location = New System.Drawing.Point(820, 112)
        Me.NudYellowM.Maximum = New Decimal(59)
        Me.NudYellowM.Name = "NudYellowM"
        Me.NudYellowM.Size = New System.Drawing.Size(55, 22)
        Me.NudYellowS.Location = New System.Drawing.Point(880, 112)
        Me.NudYellowS.Maximum = New Decimal(59)
        Me.NudYellowS.Name = "NudYellowS"
        Me.NudYellowS.Size = New System.Drawing.Size(55, 22)
        Me.CheckBoxGreen.AutoSize = True
        Me.CheckBoxGreen.Location = New System.Drawing.Point(660, 144)
        Me.CheckBoxGreen.Name = "CheckBoxGreen"
        Me.CheckBoxGreen.Text = "Vert"
        Me.NudGreenH.Location = New System.Drawing.Point(760, 142)
        Me.NudGreenH.Maximum = New Decimal(23)
        Me.NudGreenH.Name = "NudGreenH"
        Me.NudGreenH.Size = New System.Drawing.Size(55, 22)
        Me.NudGreenM.Location = New System.Drawing.Point(820, 142)
        Me.NudGreenM.Maximum = New Decimal(59)
        Me.NudGreenM.Name = "NudGreenM"
        Me.NudGreenM.Size = New System.Drawing.Size(55, 22)
        Me.NudGreenS.Location = New System.Drawing.Point(880, 142)
        Me.NudGreenS.Maximum = New Decimal(59)
        Me.NudGreenS.Name = "NudGreenS"
        Me.NudGreenS.Size = New System.Drawing.Size(55, 22)
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label190.Location = New System.Drawing.Point(660, 184)
        Me.Label190.Name = "Label190"
        Me.Label190.Text = "Alarmes à (temps restant)"
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(770, 206)
        Me.Label195.Name = "Label195"
        Me.Label195.Text = "h"
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(830, 206)
        Me.Label196.Name = "Label196"
        Me.Label196.Text = "min"
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(890, 206)
        Me.Label197.Name = "Label197"
        Me.Label197.Text = "s"
        Me.CheckBoxAlarm1.AutoSize = True
        Me.CheckBoxAlarm1.Location = New System.Drawing.Point(660, 228)
        Me.CheckBoxAlarm1.Name = "CheckBoxAlarm1"
        Me.CheckBoxAlarm1.Text = "Alarme 1"
        Me.Alarm1HourUpDown.Location = New System.Drawing.Point(760, 226)
        Me.Alarm1HourUpDown.Maximum = New Decimal(23)
        Me.Alarm1HourUpDown.Name = "Alarm1HourUpDown"
        Me.Alarm1HourUpDown.Size = New System.Drawing.Size(55, 22)
        Me.Alarm1MinuteUpDown.Location = New System.Drawing.Point(820, 226)
        Me.Alarm1MinuteUpDown.Maximum = New Decimal(59)
        Me.Alarm1MinuteUpDown.Name = "Alarm1MinuteUpDown"
        Me.Alarm1MinuteUpDown.Size = New System.Drawing.Size(55, 22)
        Me.Alarm1SecondUpDown.Location = New System.Drawing.Point(880, 226)
        Me.Alarm1SecondUpDown.Maximum = New Decimal(59)
        Me.Alarm1SecondUpDown.Name = "Alarm1SecondUpDown"
        Me.Alarm1SecondUpDown.Size = New System.Drawing.Size(55, 22)
        Me.ButtonChooseAudio1.Location = New System.Drawing.Point(945, 223)
        Me.ButtonChooseAudio1.Name = "ButtonChooseAudio1"
        Me.ButtonChooseAudio1.Size = New System.Drawing.Size(120, 28)
        Me.ButtonChooseAudio1.Text = "Choisir le son…"
        Me.CheckBoxAlarm2.AutoSize = True
        Me.CheckBoxAlarm2.Location = New System.Drawing.Point(660, 260)
        Me.CheckBoxAlarm2.Name = "CheckBoxAlarm2"
        Me.CheckBoxAlarm2.Text = "Alarme 2"
        Me.Alarm2HourUpDown.Location = New System.Drawing.Point(760, 258)
        Me.Alarm2HourUpDown.Maximum = New Decimal(23)
        Me.Alarm2HourUpDown.Name = "Alarm2HourUpDown"
        Me.Alarm2HourUpDown.Size = New System.Drawing.Size(55, 22)
        Me.Alarm2MinuteUpDown.Location = New System.Drawing.Point(820, 258)
        Me.Alarm2MinuteUpDown.Maximum = New Decimal(59)
        Me.Alarm2MinuteUpDown.Name = "Alarm2MinuteUpDown"
        Me.Alarm2MinuteUpDown.Size = New System.Drawing.Size(55, 22)
        Me.Alarm2SecondUpDown.Location = New System.Drawing.Point(880, 258)
        Me.Alarm2SecondUpDown.Maximum = New Decimal(59)
        Me.Alarm2SecondUpDown.Name = "Alarm2SecondUpDown"
        Me.Alarm2SecondUpDown.Size = New System.Drawing.Size(55, 22)
        Me.ButtonChooseAudio2.Location = New System.Drawing.Point(945, 255)
        Me.ButtonChooseAudio2.Name = "ButtonChooseAudio2"
        Me.ButtonChooseAudio2.Size = New System.Drawing.Size(120, 28)
        Me.ButtonChooseAudio2.Text = "Choisir le son…"
        Me.CheckBoxAlarm3.AutoSize = True
        Me.CheckBoxAlarm3.Location = New System.Drawing.Point(660, 292)
        Me.CheckBoxAlarm3.Name = "CheckBoxAlarm3"
        Me.CheckBoxAlarm3.Text = "Alarme 3"
        Me.Alarm3HourUpDown.Location = New System.Drawing.Point(760, 290)
        Me.Alarm3HourUpDown.Maximum = New Decimal(23)
        Me.Alarm3HourUpDown.Name = "Alarm3HourUpDown"
        Me.Alarm3HourUpDown.Size = New System.Drawing.Size(55, 22)
        Me.Alarm3MinuteUpDown.Location = New System.Drawing.Point(820, 290)
        Me.Alarm3MinuteUpDown.Maximum = New Decimal(59)
        Me.Alarm3MinuteUpDown.Name = "Alarm3MinuteUpDown"
        Me.Alarm3MinuteUpDown.Size = New System.Drawing.Size(55, 22)
        Me.Alarm3SecondUpDown.Location = New System.Drawing.Point(880, 290)
        Me.Alarm3SecondUpDown.Maximum = New Decimal(59)
        Me.Alarm3SecondUpDown.Name = "Alarm3SecondUpDown"
        Me.Alarm3SecondUpDown.Size = New System.Drawing.Size(55, 22)
        Me.ButtonChooseAudio3.Location = New System.Drawing.Point(945, 287)
        Me.ButtonChooseAudio3.Name = "ButtonChooseAudio3"
        Me.ButtonChooseAudio3.Size = New System.Drawing.Size(120, 28)
        Me.ButtonChooseAudio3.Text = "Choisir le son…"
        Me.CheckBoxAlarm4.AutoSize = True
        Me.CheckBoxAlarm4.Location = New System.Drawing.Point(660, 324)
        Me.CheckBoxAlarm4.Name = "CheckBoxAlarm4"
        Me.CheckBoxAlarm4.Text = "Alarme 4"
        Me.NumericUpDown73.Location = New System.Drawing.Point(760, 322)
        Me.NumericUpDown73.Maximum = New Decimal(23)
        Me.NumericUpDown73.Name = "NumericUpDown73"
        Me.NumericUpDown73.Size = New System.Drawing.Size(55, 22)
        Me.NumericUpDown74.Location = New System.Drawing.Point(820, 322)
        Me.NumericUpDown74.Maximum = New Decimal(59)
        Me.NumericUpDown74.Name = "NumericUpDown74"
        Me.NumericUpDown74.Size = New System.Drawing.Size(55, 22)
        Me.NumericUpDown75.Location = New System.Drawing.Point(880, 322)
        Me.NumericUpDown75.Maximum = New Decimal(59)
        Me.NumericUpDown75.Name = "NumericUpDown75"
        Me.NumericUpDown75.Size = New System.Drawing.Size(55, 22)
        Me.ButtonChooseAudio4.Location = New System.Drawing.Point(945, 319)
        Me.ButtonChooseAudio4.Name = "ButtonChooseAudio4"
        Me.ButtonChooseAudio4.Size = New System.Drawing.Size(120, 28)
        Me.ButtonChooseAudio4.Text = "Choisir le son…"
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label191.Location = New System.Drawing.Point(10, 250)
        Me.Label191.Name = "Label191"
        Me.Label191.Text = "Fin du temps"
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(10, 274)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Text = "Clignoter à la fin"
        Me.ButtonChooseEndSound.Location = New System.Drawing.Point(170, 268)
        Me.ButtonChooseEndSound.Name = "ButtonChooseEndSound"
        Me.ButtonChooseEndSound.Size = New System.Drawing.Size(170, 30)
        Me.ButtonChooseEndSound.Text = "Son de fin…"
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(10, 320)
        Me.Label198.Name = "Label198"
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(10, 340)
        Me.Label199.Name = "Label199"
        Me.TabPage18.Controls.Add(Me.Label202)
        Me.TabPage18.Controls.Add(Me.Button126)
        Me.TabPage18.Controls.Add(Me.Button127)
        Me.TabPage18.Controls.Add(Me.Label200)
        Me.TabPage18.Controls.Add(Me.Label201)
        Me.TabPage18.Controls.Add(Me.DataGridView1)
        Me.TabPage18.AutoScroll = True
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(1392, 660)
        Me.TabPage18.Text = "Résultats kumite"
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label202.Location = New System.Drawing.Point(8, 8)
        Me.Label202.Name = "Label202"
        Me.Label202.Text = "Résultats Kumite"
        Me.Button126.Location = New System.Drawing.Point(8, 44)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(200, 34)
        Me.Button126.Text = "Exporter (Excel / CSV)…"
        Me.Button127.Location = New System.Drawing.Point(214, 44)
        Me.Button127.Name = "Button127"
        Me.Button127.Size = New System.Drawing.Size(200, 34)
        Me.Button127.Text = "Charger (Excel / CSV)…"
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(430, 54)
        Me.Label200.Name = "Label200"
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(470, 54)
        Me.Label201.Name = "Label201"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.Location = New System.Drawing.Point(8, 86)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1376, 566)
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column25, Me.Column26, Me.Column27, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column28, Me.Column29, Me.Column30, Me.Column8, Me.Column9, Me.Column10, Me.Column24})
        Me.DataGridView1.RowHeadersVisible = False
        Me.TabPage19.Controls.Add(Me.Label203)
        Me.TabPage19.Controls.Add(Me.TabControl8)
        Me.TabPage19.AutoScroll = True
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(1392, 660)
        Me.TabPage19.Text = "Résultats kata"
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label203.Location = New System.Drawing.Point(8, 8)
        Me.Label203.Name = "Label203"
        Me.Label203.Text = "Résultats Kata"
        Me.TabControl8.Controls.Add(Me.TabPage20)
        Me.TabControl8.Controls.Add(Me.TabPage21)
        Me.TabControl8.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl8.Location = New System.Drawing.Point(8, 44)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.Size = New System.Drawing.Size(1376, 608)
        Me.TabPage20.Controls.Add(Me.Button128)
        Me.TabPage20.Controls.Add(Me.Button129)
        Me.TabPage20.Controls.Add(Me.DataGridView2)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(1368, 579)
        Me.TabPage20.Text = "Drapeaux"
        Me.Button128.Location = New System.Drawing.Point(6, 6)
        Me.Button128.Name = "Button128"
        Me.Button128.Size = New System.Drawing.Size(200, 34)
        Me.Button128.Text = "Enregistrer (Excel / CSV)…"
        Me.Button129.Location = New System.Drawing.Point(212, 6)
        Me.Button129.Name = "Button129"
        Me.Button129.Size = New System.Drawing.Size(200, 34)
        Me.Button129.Text = "Charger (Excel / CSV)…"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.Location = New System.Drawing.Point(6, 46)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(1356, 527)
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column19, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18})
        Me.DataGridView2.RowHeadersVisible = False
        Me.TabPage21.Controls.Add(Me.Button130)
        Me.TabPage21.Controls.Add(Me.Button131)
        Me.TabPage21.Controls.Add(Me.Label204)
        Me.TabPage21.Controls.Add(Me.DataGridView3)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(1368, 579)
        Me.TabPage21.Text = "Points"
        Me.Button130.Location = New System.Drawing.Point(6, 6)
        Me.Button130.Name = "Button130"
        Me.Button130.Size = New System.Drawing.Size(200, 34)
        Me.Button130.Text = "Enregistrer (Excel / CSV)…"
        Me.Button131.Location = New System.Drawing.Point(212, 6)
        Me.Button131.Name = "Button131"
        Me.Button131.Size = New System.Drawing.Size(200, 34)
        Me.Button131.Text = "Charger (Excel / CSV)…"
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(430, 16)
        Me.Label204.Name = "Label204"
        Me.Label204.Text = "Kata aux points : notes pondérées et total"
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.Location = New System.Drawing.Point(6, 46)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(1356, 527)
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.DataGridViewTextBoxColumn8})
        Me.DataGridView3.RowHeadersVisible = False
        Me.TabPage22.Controls.Add(Me.Button135)
        Me.TabPage22.Controls.Add(Me.Label206)
        Me.TabPage22.Controls.Add(Me.Button136)
        Me.TabPage22.Controls.Add(Me.Label207)
        Me.TabPage22.Controls.Add(Me.Button137)
        Me.TabPage22.Controls.Add(Me.Label208)
        Me.TabPage22.Controls.Add(Me.Label209)
        Me.TabPage22.Controls.Add(Me.TextBox23)
        Me.TabPage22.Controls.Add(Me.Label210)
        Me.TabPage22.Controls.Add(Me.TextBox24)
        Me.TabPage22.Controls.Add(Me.Button138)
        Me.TabPage22.Controls.Add(Me.DataGridView4)
        Me.TabPage22.AutoScroll = True
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Text = "Listes"
        Me.Button135.Location = New System.Drawing.Point(8, 10)
        Me.Button135.Name = "Button135"
        Me.Button135.Size = New System.Drawing.Size(200, 36)
        Me.Button135.Text = "Liste kumite"
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(216, 20)
        Me.Label206.Name = "Label206"
        Me.Label206.Text = "Combattant(e)s kumite : envoyer un combat vers l’onglet Kumite"
        Me.Button136.Location = New System.Drawing.Point(8, 52)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(200, 36)
        Me.Button136.Text = "Liste kata (drapeaux)"
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(216, 62)
        Me.Label207.Name = "Label207"
        Me.Label207.Text = "Compétiteurs kata : envoyer vers l’onglet Kata – drapeaux"
        Me.Button137.Location = New System.Drawing.Point(8, 94)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(200, 36)
        Me.Button137.Text = "Liste kata (points)"
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(216, 104)
        Me.Label208.Name = "Label208"
        Me.Label208.Text = "Compétiteurs kata : envoyer vers l’onglet Kata – points"
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(8, 150)
        Me.Label209.Name = "Label209"
        Me.Label209.Text = "Console distante : adresse IP"
        Me.TextBox23.Location = New System.Drawing.Point(210, 146)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(150, 22)
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(370, 150)
        Me.Label210.Name = "Label210"
        Me.Label210.Text = "Port"
        Me.TextBox24.Location = New System.Drawing.Point(410, 146)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(70, 22)
        Me.Button138.Location = New System.Drawing.Point(490, 142)
        Me.Button138.Name = "Button138"
        Me.Button138.Size = New System.Drawing.Size(150, 30)
        Me.Button138.Text = "Se connecter"
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(8, 182)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(1000, 300)
        Me.TabPage8.Controls.Add(Me.Label46)
        Me.TabPage8.Controls.Add(Me.Label49)
        Me.TabPage8.Controls.Add(Me.Label48)
        Me.TabPage8.Controls.Add(Me.Label45)
        Me.TabPage8.Controls.Add(Me.Label50)
        Me.TabPage8.Controls.Add(Me.Label47)
        Me.TabPage8.Controls.Add(Me.Label212)
        Me.TabPage8.Controls.Add(Me.ListBoxBluetooth)
        Me.TabPage8.Controls.Add(Me.Button139)
        Me.TabPage8.Controls.Add(Me.Label51)
        Me.TabPage8.Controls.Add(Me.Label211)
        Me.TabPage8.Controls.Add(Me.NumericUpDown76)
        Me.TabPage8.Controls.Add(Me.CheckBox16)
        Me.TabPage8.Controls.Add(Me.Button140)
        Me.TabPage8.Controls.Add(Me.Label32)
        Me.TabPage8.Controls.Add(Me.Label1)
        Me.TabPage8.Controls.Add(Me.Label3)
        Me.TabPage8.Controls.Add(Me.Label4)
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "Réseau / paramètres"
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label46.Location = New System.Drawing.Point(8, 10)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Serveur de télécommande (TCP)"
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Adresse IP de cette console :"
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label48.Location = New System.Drawing.Point(230, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = ""
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Port :"
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label50.Location = New System.Drawing.Point(230, 64)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "5000"
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label47.Location = New System.Drawing.Point(8, 104)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Bluetooth"
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(8, 132)
        Me.Label212.Name = "Label212"
        Me.Label212.Text = "Ports série Bluetooth détectés :"
        Me.ListBoxBluetooth.Location = New System.Drawing.Point(8, 154)
        Me.ListBoxBluetooth.Name = "ListBoxBluetooth"
        Me.ListBoxBluetooth.Size = New System.Drawing.Size(400, 120)
        Me.Button139.Location = New System.Drawing.Point(416, 154)
        Me.Button139.Name = "Button139"
        Me.Button139.Size = New System.Drawing.Size(170, 32)
        Me.Button139.Text = "Actualiser la liste"
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label51.Location = New System.Drawing.Point(8, 294)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Minuteur"
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(8, 324)
        Me.Label211.Name = "Label211"
        Me.Label211.Text = "Durée de chaque alarme (s) :"
        Me.NumericUpDown76.Location = New System.Drawing.Point(230, 320)
        Me.NumericUpDown76.Maximum = New Decimal(60)
        Me.NumericUpDown76.Minimum = New Decimal(1)
        Me.NumericUpDown76.Name = "NumericUpDown76"
        Me.NumericUpDown76.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown76.Value = New Decimal(3)
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(8, 380)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Text = "Heure sur les écrans tatami"
        Me.Button140.Location = New System.Drawing.Point(240, 374)
        Me.Button140.Name = "Button140"
        Me.Button140.Size = New System.Drawing.Size(220, 32)
        Me.Button140.Text = "Afficher / masquer l’heure"
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 424)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Télécommande Bluetooth — chrono, rouge, bleu :"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(330, 424)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "00:00"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(400, 424)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "0"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(440, 424)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "0"
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.TabControl3)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 700)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Button20)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Button21)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(8, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(232, 92)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Numéro du tatami"
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Button20.Location = New System.Drawing.Point(6, 34)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(48, 48)
        Me.Button20.Text = "−"
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label29.Location = New System.Drawing.Point(60, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 48)
        Me.Label29.Text = "1"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Button21.Location = New System.Drawing.Point(176, 34)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(48, 48)
        Me.Button21.Text = "+"
        Me.Button11.Location = New System.Drawing.Point(8, 108)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(232, 36)
        Me.Button11.Text = "Écrans tatami"
        Me.TabControl3.Controls.Add(Me.TabPage4)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Location = New System.Drawing.Point(8, 152)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.Size = New System.Drawing.Size(232, 300)
        Me.TabPage4.Controls.Add(Me.TextBox6)
        Me.TabPage4.Controls.Add(Me.Button34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Message"
        Me.TextBox6.Location = New System.Drawing.Point(6, 6)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6.Size = New System.Drawing.Size(210, 190)
        Me.Button34.Location = New System.Drawing.Point(6, 202)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(210, 34)
        Me.Button34.Text = "Effacer le message"
        Me.TabPage5.Controls.Add(Me.PictureBox4)
        Me.TabPage5.Controls.Add(Me.Button27)
        Me.TabPage5.Controls.Add(Me.Button26)
        Me.TabPage5.Controls.Add(Me.Button14)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Logo"
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(210, 128)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Button27.Location = New System.Drawing.Point(6, 140)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(103, 32)
        Me.Button27.Text = "Charger…"
        Me.Button26.Location = New System.Drawing.Point(113, 140)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(103, 32)
        Me.Button26.Text = "Enregistrer…"
        Me.Button14.Location = New System.Drawing.Point(6, 178)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(210, 32)
        Me.Button14.Text = "Logo par défaut"
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Button18)
        Me.Panel4.Controls.Add(Me.Button19)
        Me.Panel4.Controls.Add(Me.Button33)
        Me.Panel4.Controls.Add(Me.Button35)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.NumericUpDown5)
        Me.Panel4.Controls.Add(Me.Label44)
        Me.Panel4.Controls.Add(Me.NumericUpDown6)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.NumericUpDown1)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Button86)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.NumericUpDown2)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Button85)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1280, 118)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(8, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 104)
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(0, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(250, 92)
        Me.Label27.Text = "02:00"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(248, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 72)
        Me.Label28.Text = "0"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button18.Location = New System.Drawing.Point(360, 8)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(115, 44)
        Me.Button18.Text = "Démarrer"
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button19.Location = New System.Drawing.Point(480, 8)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(115, 44)
        Me.Button19.Text = "Pause"
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button33.Location = New System.Drawing.Point(600, 8)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(125, 44)
        Me.Button33.Text = "Réinitialiser"
        Me.Button35.Location = New System.Drawing.Point(730, 8)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(150, 44)
        Me.Button35.Text = "Appliquer le temps"
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(360, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Durée :"
        Me.NumericUpDown5.Location = New System.Drawing.Point(425, 68)
        Me.NumericUpDown5.Maximum = New Decimal(59)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(55, 22)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(483, 72)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "min"
        Me.NumericUpDown6.Location = New System.Drawing.Point(520, 68)
        Me.NumericUpDown6.Maximum = New Decimal(59)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(55, 22)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(578, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "s"
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(905, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Bip à"
        Me.NumericUpDown1.Location = New System.Drawing.Point(970, 14)
        Me.NumericUpDown1.Maximum = New Decimal(300)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown1.Value = New Decimal(15)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(1033, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "s"
        Me.Button86.BackColor = System.Drawing.Color.LightGreen
        Me.Button86.Location = New System.Drawing.Point(1060, 8)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(110, 34)
        Me.Button86.Text = "Activé"
        Me.Button86.UseVisualStyleBackColor = False
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(905, 70)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Rouge à"
        Me.NumericUpDown2.Location = New System.Drawing.Point(970, 66)
        Me.NumericUpDown2.Maximum = New Decimal(300)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown2.Value = New Decimal(15)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1033, 70)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "s"
        Me.Button85.BackColor = System.Drawing.Color.LightGreen
        Me.Button85.Location = New System.Drawing.Point(1060, 60)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(110, 34)
        Me.Button85.Text = "Activé"
        Me.Button85.UseVisualStyleBackColor = False
        Me.Column1.HeaderText = "Supprimer"
        Me.Column1.Name = "Supprimer"
        Me.Column1.Text = "Supprimer"
        Me.Column2.HeaderText = "Tatami"
        Me.Column2.Name = "LabelData"
        Me.Column3.HeaderText = "Vainqueur"
        Me.Column3.Name = "TextboxData"
        Me.Column25.HeaderText = "Ippon V"
        Me.Column25.Name = "IpponRData"
        Me.Column26.HeaderText = "Waza-ari V"
        Me.Column26.Name = "WazaariRData"
        Me.Column27.HeaderText = "Yuko V"
        Me.Column27.Name = "YokoRData"
        Me.Column4.HeaderText = "Pointage V"
        Me.Column4.Name = "PointageData"
        Me.Column5.HeaderText = "Senshu V"
        Me.Column5.Name = "colText11"
        Me.Column6.HeaderText = "Pénalité V"
        Me.Column6.Name = "PenaliteData"
        Me.Column7.HeaderText = "Adversaire"
        Me.Column7.Name = "TextboxBleuData"
        Me.Column28.HeaderText = "Ippon A"
        Me.Column28.Name = "IpponBData"
        Me.Column29.HeaderText = "Waza-ari A"
        Me.Column29.Name = "WazaariBData"
        Me.Column30.HeaderText = "Yuko A"
        Me.Column30.Name = "YokoBData"
        Me.Column8.HeaderText = "Pointage A"
        Me.Column8.Name = "PointageBleuData"
        Me.Column9.HeaderText = "Senshu A"
        Me.Column9.Name = "colText12"
        Me.Column10.HeaderText = "Pénalité A"
        Me.Column10.Name = "PenaliteBleuData"
        Me.Column24.HeaderText = "Catégorie"
        Me.Column24.Name = "CategorieData"
        Me.Column19.HeaderText = "Supprimer"
        Me.Column19.Name = "Column19"
        Me.Column19.Text = "Supprimer"
        Me.Column11.HeaderText = "Tatami"
        Me.Column11.Name = "Column11"
        Me.Column12.HeaderText = "Vainqueur"
        Me.Column12.Name = "Column12"
        Me.Column13.HeaderText = "Drapeaux V"
        Me.Column13.Name = "Column13"
        Me.Column14.HeaderText = "Kata V"
        Me.Column14.Name = "Column14"
        Me.Column15.HeaderText = "Adversaire"
        Me.Column15.Name = "Column15"
        Me.Column16.HeaderText = "Drapeaux A"
        Me.Column16.Name = "Column16"
        Me.Column17.HeaderText = "Kata A"
        Me.Column17.Name = "Column17"
        Me.Column18.HeaderText = "Catégorie"
        Me.Column18.Name = "Column18"
        Me.DataGridViewButtonColumn1.HeaderText = "Supprimer"
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Supprimer"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Tatami"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Vainqueur"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Athlétique V"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Technique V"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total V"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Kata V"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Adversaire"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.Column20.HeaderText = "Athlétique A"
        Me.Column20.Name = "Column20"
        Me.Column21.HeaderText = "Technique A"
        Me.Column21.Name = "Column21"
        Me.Column22.HeaderText = "Total A"
        Me.Column22.Name = "Column22"
        Me.Column23.HeaderText = "Kata A"
        Me.Column23.Name = "Column23"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Catégorie"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.Timer10.Interval = 10
        Me.Timer15.Interval = 10
        Me.Timer16.Interval = 300
        Me.Timer3.Interval = 500
        Me.Timer4.Interval = 500
        Me.Timer5.Interval = 500
        Me.Timer7.Interval = 500
        Me.Timerflash.Interval = 500
        Me.timerMain.Interval = 16
        Me.Timer11.Interval = 500
        Me.Timer13.Interval = 250
        Me.cursorLockTimer.Interval = 100
        Me.Timer17.Interval = 100
        Me.TimerExporter.Enabled = True
        Me.TimerExporter.Interval = 1000
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1264, 761)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "Kumite"
        Me.Text = "Karaté – console de compétition"
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx53 = New Polarity.PanelEx()
        Me.LabelEx4 = New Polarity.LabelEx()
        Me.PanelEx49 = New Polarity.PanelEx()
        Me.ExButton52 = New Polarity.ExButton()
        Me.PanelEx48 = New Polarity.PanelEx()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PanelEx3 = New Polarity.PanelEx()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelEx47 = New Polarity.PanelEx()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PanelEx10 = New Polarity.PanelEx()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PanelEx9 = New Polarity.PanelEx()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PanelEx8 = New Polarity.PanelEx()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PanelEx7 = New Polarity.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelEx4 = New Polarity.PanelEx()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.pnlAdvanced = New Polarity.PanelEx()
        Me.LabelEx38 = New Polarity.LabelEx()
        Me.PanelEx57 = New Polarity.PanelEx()
        Me.lblVPNDesc = New System.Windows.Forms.Label()
        Me.lblTor = New System.Windows.Forms.Label()
        Me.toggleVPN = New PolarSwitch.ToggleSwitch()
        Me.lblProxyInfo = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ToggleSwitch12 = New PolarSwitch.ToggleSwitch()
        Me.PanelEx52 = New Polarity.PanelEx()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.txtPass = New Polarity.StyledTextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.txtUser = New Polarity.StyledTextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.txtPort = New Polarity.StyledTextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtIP = New Polarity.StyledTextBox()
        Me.ExButton45 = New Polarity.ExButton()
        Me.ExButton46 = New Polarity.ExButton()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.LabelEx22 = New Polarity.LabelEx()
        Me.PanelEx28 = New Polarity.PanelEx()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.ToggleSwitch34 = New PolarSwitch.ToggleSwitch()
        Me.ExButton1 = New Polarity.ExButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ToggleSwitch23 = New PolarSwitch.ToggleSwitch()
        Me.LabelEx21 = New Polarity.LabelEx()
        Me.LabelEx20 = New Polarity.LabelEx()
        Me.PanelEx17 = New Polarity.PanelEx()
        Me.ExButton42 = New Polarity.ExButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ToggleSwitch16 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch15 = New PolarSwitch.ToggleSwitch()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.LabelEx19 = New Polarity.LabelEx()
        Me.PanelEx16 = New Polarity.PanelEx()
        Me.PanelEx55 = New Polarity.PanelEx()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.ToggleSwitch43 = New PolarSwitch.ToggleSwitch()
        Me.StyledNumericUpDown4 = New Polarity.StyledNumericUpDown()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.ToggleSwitch41 = New PolarSwitch.ToggleSwitch()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ToggleSwitch14 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch13 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch11 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch10 = New PolarSwitch.ToggleSwitch()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LabelEx10 = New Polarity.LabelEx()
        Me.PanelEx1 = New Polarity.PanelEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToggleSwitch9 = New PolarSwitch.ToggleSwitch()
        Me.NumericUpDown1 = New Polarity.StyledNumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PanelEx24 = New Polarity.PanelEx()
        Me.pnlUncommon = New Polarity.LabelEx()
        Me.PanelEx27 = New Polarity.PanelEx()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.ToggleSwitch45 = New PolarSwitch.ToggleSwitch()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.ToggleSwitch42 = New PolarSwitch.ToggleSwitch()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.PanelEx50 = New Polarity.PanelEx()
        Me.StyledRadioButton5 = New Polarity.StyledRadioButton()
        Me.StyledRadioButton7 = New Polarity.StyledRadioButton()
        Me.StyledRadioButton6 = New Polarity.StyledRadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ToggleSwitch22 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch21 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch20 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch19 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch18 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch17 = New PolarSwitch.ToggleSwitch()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pnlGeneral = New Polarity.PanelEx()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.LabelEx8 = New Polarity.LabelEx()
        Me.LabelEx7 = New Polarity.LabelEx()
        Me.PanelEx13 = New Polarity.PanelEx()
        Me.RadioButton13 = New Polarity.StyledRadioButton()
        Me.RadioButton14 = New Polarity.StyledRadioButton()
        Me.RadioButton15 = New Polarity.StyledRadioButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LabelEx6 = New Polarity.LabelEx()
        Me.PanelEx12 = New Polarity.PanelEx()
        Me.RadioButton42 = New Polarity.StyledRadioButton()
        Me.RadioButton43 = New Polarity.StyledRadioButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.LabelEx5 = New Polarity.LabelEx()
        Me.PanelEx11 = New Polarity.PanelEx()
        Me.languageSpellNote = New System.Windows.Forms.Label()
        Me.comboLanguages = New System.Windows.Forms.ComboBox()
        Me.languageSpellLabel = New System.Windows.Forms.Label()
        Me.RadioButton41 = New Polarity.StyledRadioButton()
        Me.RadioButton44 = New Polarity.StyledRadioButton()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.LeftBorder = New System.Windows.Forms.PictureBox()
        Me.LabelEx3 = New Polarity.LabelEx()
        Me.PanelEx6 = New Polarity.PanelEx()
        Me.StyledRadioButton1 = New Polarity.StyledRadioButton()
        Me.TextBox17 = New Polarity.StyledTextBox()
        Me.RadioButton34 = New Polarity.StyledRadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.RadioButton16 = New Polarity.StyledRadioButton()
        Me.RadioButton25 = New Polarity.StyledRadioButton()
        Me.RadioButton24 = New Polarity.StyledRadioButton()
        Me.RadioButton23 = New Polarity.StyledRadioButton()
        Me.RadioButton22 = New Polarity.StyledRadioButton()
        Me.RadioButton21 = New Polarity.StyledRadioButton()
        Me.RadioButton20 = New Polarity.StyledRadioButton()
        Me.RadioButton19 = New Polarity.StyledRadioButton()
        Me.RadioButton18 = New Polarity.StyledRadioButton()
        Me.RadioButton17 = New Polarity.StyledRadioButton()
        Me.RadioButton26 = New Polarity.StyledRadioButton()
        Me.RadioButton27 = New Polarity.StyledRadioButton()
        Me.RadioButton28 = New Polarity.StyledRadioButton()
        Me.RadioButton29 = New Polarity.StyledRadioButton()
        Me.RadioButton30 = New Polarity.StyledRadioButton()
        Me.RadioButton31 = New Polarity.StyledRadioButton()
        Me.RadioButton32 = New Polarity.StyledRadioButton()
        Me.RadioButton33 = New Polarity.StyledRadioButton()
        Me.RadioButton8 = New Polarity.StyledRadioButton()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.RadioButton9 = New Polarity.StyledRadioButton()
        Me.RadioButton10 = New Polarity.StyledRadioButton()
        Me.RadioButton11 = New Polarity.StyledRadioButton()
        Me.RadioButton12 = New Polarity.StyledRadioButton()
        Me.LabelEx2 = New Polarity.LabelEx()
        Me.PanelEx5 = New Polarity.PanelEx()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.LabelEx1 = New Polarity.LabelEx()
        Me.PanelEx2 = New Polarity.PanelEx()
        Me.PanelEx14 = New Polarity.PanelEx()
        Me.ToggleSwitch49 = New PolarSwitch.ToggleSwitch()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.ToggleSwitch46 = New PolarSwitch.ToggleSwitch()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.ToggleSwitch44 = New PolarSwitch.ToggleSwitch()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.PanelEx54 = New Polarity.PanelEx()
        Me.StyledRadioButton8 = New Polarity.StyledRadioButton()
        Me.StyledRadioButton9 = New Polarity.StyledRadioButton()
        Me.StyledRadioButton10 = New Polarity.StyledRadioButton()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.ToggleSwitch39 = New PolarSwitch.ToggleSwitch()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.PanelEx46 = New Polarity.PanelEx()
        Me.radioFetchEco = New Polarity.StyledRadioButton()
        Me.radioFetchBaidu = New Polarity.StyledRadioButton()
        Me.radioFetchNone = New Polarity.StyledRadioButton()
        Me.radioFetchDuck = New Polarity.StyledRadioButton()
        Me.radioFetchGoogle = New Polarity.StyledRadioButton()
        Me.PanelEx43 = New Polarity.PanelEx()
        Me.StyledCheckBox14 = New Polarity.StyledCheckBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ToggleSwitch36 = New PolarSwitch.ToggleSwitch()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.ToggleSwitch33 = New PolarSwitch.ToggleSwitch()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToggleSwitch7 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch8 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch6 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch5 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch3 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch2 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch1 = New PolarSwitch.ToggleSwitch()
        Me.ExButton47 = New Polarity.ExButton()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.pnlEngine = New Polarity.PanelEx()
        Me.LabelEx37 = New Polarity.LabelEx()
        Me.PanelEx56 = New Polarity.PanelEx()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.ToggleSwitch50 = New PolarSwitch.ToggleSwitch()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.ToggleSwitch48 = New PolarSwitch.ToggleSwitch()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.ToggleSwitch47 = New PolarSwitch.ToggleSwitch()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.ToggleSwitch30 = New PolarSwitch.ToggleSwitch()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.LabelEx34 = New Polarity.LabelEx()
        Me.PanelEx41 = New Polarity.PanelEx()
        Me.ToggleSwitch38 = New PolarSwitch.ToggleSwitch()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.ToggleSwitch35 = New PolarSwitch.ToggleSwitch()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.StyledNumericUpDown1 = New Polarity.StyledNumericUpDown()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.LabelEx33 = New Polarity.LabelEx()
        Me.PanelEx39 = New Polarity.PanelEx()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.StyledCheckBox9 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox8 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox7 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox6 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox5 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox4 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox3 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox2 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox1 = New Polarity.StyledCheckBox()
        Me.LabelEx32 = New Polarity.LabelEx()
        Me.PanelEx38 = New Polarity.PanelEx()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.ExButton49 = New Polarity.ExButton()
        Me.ExButton48 = New Polarity.ExButton()
        Me.ExButton17 = New Polarity.ExButton()
        Me.ExButton13 = New Polarity.ExButton()
        Me.ExButton14 = New Polarity.ExButton()
        Me.ExButton15 = New Polarity.ExButton()
        Me.ExButton12 = New Polarity.ExButton()
        Me.ExButton9 = New Polarity.ExButton()
        Me.ExButton11 = New Polarity.ExButton()
        Me.ExButton10 = New Polarity.ExButton()
        Me.ExButton8 = New Polarity.ExButton()
        Me.ExButton5 = New Polarity.ExButton()
        Me.ExButton4 = New Polarity.ExButton()
        Me.ExButton7 = New Polarity.ExButton()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.ExButton2 = New Polarity.ExButton()
        Me.ExButton6 = New Polarity.ExButton()
        Me.ExButton3 = New Polarity.ExButton()
        Me.ExButton18 = New Polarity.ExButton()
        Me.LabelEx31 = New Polarity.LabelEx()
        Me.PanelEx37 = New Polarity.PanelEx()
        Me.PanelEx42 = New Polarity.PanelEx()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.StyledNumericUpDown2 = New Polarity.StyledNumericUpDown()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.StyledCheckBox13 = New Polarity.StyledCheckBox()
        Me.StyledCheckBox11 = New Polarity.StyledCheckBox()
        Me.CheckBox25 = New Polarity.StyledCheckBox()
        Me.CheckBox16 = New Polarity.StyledCheckBox()
        Me.CheckBox15 = New Polarity.StyledCheckBox()
        Me.CheckBox6 = New Polarity.StyledCheckBox()
        Me.CheckBox14 = New Polarity.StyledCheckBox()
        Me.CheckBox7 = New Polarity.StyledCheckBox()
        Me.CheckBox13 = New Polarity.StyledCheckBox()
        Me.LabelEx30 = New Polarity.LabelEx()
        Me.PanelEx36 = New Polarity.PanelEx()
        Me.RadioButton40 = New Polarity.StyledRadioButton()
        Me.RadioButton39 = New Polarity.StyledRadioButton()
        Me.RadioButton38 = New Polarity.StyledRadioButton()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.LabelEx17 = New Polarity.LabelEx()
        Me.PanelEx25 = New Polarity.PanelEx()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.ToggleSwitch37 = New PolarSwitch.ToggleSwitch()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.PanelEx40 = New Polarity.PanelEx()
        Me.StyledCheckBox10 = New Polarity.StyledCheckBox()
        Me.ExButton50 = New Polarity.ExButton()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.ToggleSwitch31 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch29 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch28 = New PolarSwitch.ToggleSwitch()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PanelEx26 = New Polarity.PanelEx()
        Me.LabelEx18 = New Polarity.LabelEx()
        Me.pnlUpdate = New Polarity.PanelEx()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.LabelEx29 = New Polarity.LabelEx()
        Me.PanelEx35 = New Polarity.PanelEx()
        Me.ExButton16 = New Polarity.ExButton()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.LabelEx15 = New Polarity.LabelEx()
        Me.PanelEx22 = New Polarity.PanelEx()
        Me.CheckBox2 = New Polarity.StyledCheckBox()
        Me.RadioButton4 = New Polarity.StyledRadioButton()
        Me.RadioButton3 = New Polarity.StyledRadioButton()
        Me.RadioButton2 = New Polarity.StyledRadioButton()
        Me.RadioButton1 = New Polarity.StyledRadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.LabelEx16 = New Polarity.LabelEx()
        Me.PanelEx23 = New Polarity.PanelEx()
        Me.pnlActions = New Polarity.PanelEx()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.LabelEx28 = New Polarity.LabelEx()
        Me.PanelEx34 = New Polarity.PanelEx()
        Me.ExButton44 = New Polarity.ExButton()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.ExButton43 = New Polarity.ExButton()
        Me.ExButton41 = New Polarity.ExButton()
        Me.ExButton40 = New Polarity.ExButton()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.LabelEx27 = New Polarity.LabelEx()
        Me.PanelEx33 = New Polarity.PanelEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox52 = New Polarity.StyledCheckBox()
        Me.CheckBox55 = New Polarity.StyledCheckBox()
        Me.CheckBox53 = New Polarity.StyledCheckBox()
        Me.CheckBox54 = New Polarity.StyledCheckBox()
        Me.CheckBox51 = New Polarity.StyledCheckBox()
        Me.ExButton39 = New Polarity.ExButton()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.LabelEx26 = New Polarity.LabelEx()
        Me.PanelEx32 = New Polarity.PanelEx()
        Me.ExButton38 = New Polarity.ExButton()
        Me.ExButton35 = New Polarity.ExButton()
        Me.ExButton37 = New Polarity.ExButton()
        Me.ExButton36 = New Polarity.ExButton()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.LabelEx25 = New Polarity.LabelEx()
        Me.PanelEx31 = New Polarity.PanelEx()
        Me.ExButton34 = New Polarity.ExButton()
        Me.ExButton31 = New Polarity.ExButton()
        Me.ExButton33 = New Polarity.ExButton()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.ExButton32 = New Polarity.ExButton()
        Me.ExButton30 = New Polarity.ExButton()
        Me.ExButton29 = New Polarity.ExButton()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.ExButton28 = New Polarity.ExButton()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.LabelEx24 = New Polarity.LabelEx()
        Me.PanelEx30 = New Polarity.PanelEx()
        Me.ExButton51 = New Polarity.ExButton()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.ExButton27 = New Polarity.ExButton()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.ExButton26 = New Polarity.ExButton()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.LabelEx13 = New Polarity.LabelEx()
        Me.PanelEx20 = New Polarity.PanelEx()
        Me.ExButton24 = New Polarity.ExButton()
        Me.ExButton19 = New Polarity.ExButton()
        Me.ExButton23 = New Polarity.ExButton()
        Me.ExButton22 = New Polarity.ExButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ExButton21 = New Polarity.ExButton()
        Me.ExButton20 = New Polarity.ExButton()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.LabelEx14 = New Polarity.LabelEx()
        Me.PanelEx21 = New Polarity.PanelEx()
        Me.pnlTheme = New Polarity.PanelEx()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.LabelEx36 = New Polarity.LabelEx()
        Me.PanelEx51 = New Polarity.PanelEx()
        Me.ToggleSwitch40 = New PolarSwitch.ToggleSwitch()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.LabelEx35 = New Polarity.LabelEx()
        Me.PanelEx45 = New Polarity.PanelEx()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.StyledNumericUpDown3 = New Polarity.StyledNumericUpDown()
        Me.LabelEx23 = New Polarity.LabelEx()
        Me.PanelEx29 = New Polarity.PanelEx()
        Me.PanelEx44 = New Polarity.PanelEx()
        Me.StyledRadioButton4 = New Polarity.StyledRadioButton()
        Me.StyledRadioButton3 = New Polarity.StyledRadioButton()
        Me.StyledRadioButton2 = New Polarity.StyledRadioButton()
        Me.ToggleSwitch27 = New PolarSwitch.ToggleSwitch()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ToggleSwitch26 = New PolarSwitch.ToggleSwitch()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ExButton25 = New Polarity.ExButton()
        Me.LabelEx11 = New Polarity.LabelEx()
        Me.PanelEx18 = New Polarity.PanelEx()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.TextBox18 = New Polarity.StyledTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.TextBox14 = New Polarity.StyledTextBox()
        Me.TextBox13 = New Polarity.StyledTextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.TextBox12 = New Polarity.StyledTextBox()
        Me.TextBox11 = New Polarity.StyledTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TextBox10 = New Polarity.StyledTextBox()
        Me.TextBox9 = New Polarity.StyledTextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New Polarity.StyledTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TextBox7 = New Polarity.StyledTextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox6 = New Polarity.StyledTextBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TextBox5 = New Polarity.StyledTextBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New Polarity.StyledTextBox()
        Me.TextBox3 = New Polarity.StyledTextBox()
        Me.TextBox2 = New Polarity.StyledTextBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New Polarity.StyledTextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PanelEx19 = New Polarity.PanelEx()
        Me.LabelEx12 = New Polarity.LabelEx()
        Me.Panel1.SuspendLayout()
        Me.PanelEx49.SuspendLayout()
        Me.PanelEx48.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx47.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx10.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx9.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx8.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx7.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAdvanced.SuspendLayout()
        Me.PanelEx57.SuspendLayout()
        Me.PanelEx52.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx28.SuspendLayout()
        Me.PanelEx17.SuspendLayout()
        Me.PanelEx16.SuspendLayout()
        Me.PanelEx55.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx27.SuspendLayout()
        Me.PanelEx50.SuspendLayout()
        Me.pnlGeneral.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx13.SuspendLayout()
        Me.PanelEx12.SuspendLayout()
        Me.PanelEx11.SuspendLayout()
        CType(Me.LeftBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx14.SuspendLayout()
        Me.PanelEx54.SuspendLayout()
        Me.PanelEx46.SuspendLayout()
        Me.PanelEx43.SuspendLayout()
        Me.pnlEngine.SuspendLayout()
        Me.PanelEx56.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx41.SuspendLayout()
        Me.PanelEx39.SuspendLayout()
        Me.PanelEx38.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelEx37.SuspendLayout()
        Me.PanelEx42.SuspendLayout()
        Me.PanelEx36.SuspendLayout()
        Me.PanelEx25.SuspendLayout()
        Me.PanelEx40.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUpdate.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx35.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx22.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActions.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx34.SuspendLayout()
        Me.PanelEx33.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelEx32.SuspendLayout()
        Me.PanelEx31.SuspendLayout()
        Me.PanelEx30.SuspendLayout()
        Me.PanelEx20.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTheme.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx51.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx45.SuspendLayout()
        Me.PanelEx29.SuspendLayout()
        Me.PanelEx44.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx18.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 32)
        Me.Panel1.TabIndex = 76
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.DetectUrls = False
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RichTextBox1.Location = New System.Drawing.Point(67, 7)
        Me.RichTextBox1.Multiline = False
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(724, 22)
        Me.RichTextBox1.TabIndex = 61
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Address:"
        '
        'PanelEx53
        '
        Me.PanelEx53.Location = New System.Drawing.Point(21, 84)
        Me.PanelEx53.Name = "PanelEx53"
        Me.PanelEx53.Size = New System.Drawing.Size(145, 1)
        Me.PanelEx53.TabIndex = 91
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx4.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx4.Location = New System.Drawing.Point(45, 46)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(94, 25)
        Me.LabelEx4.TabIndex = 68
        Me.LabelEx4.Text = "SETTINGS"
        '
        'PanelEx49
        '
        Me.PanelEx49.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelEx49.AutoScroll = True
        Me.PanelEx49.Controls.Add(Me.ExButton52)
        Me.PanelEx49.Controls.Add(Me.PanelEx48)
        Me.PanelEx49.Controls.Add(Me.PanelEx3)
        Me.PanelEx49.Controls.Add(Me.PanelEx47)
        Me.PanelEx49.Controls.Add(Me.PanelEx10)
        Me.PanelEx49.Controls.Add(Me.PanelEx9)
        Me.PanelEx49.Controls.Add(Me.PanelEx8)
        Me.PanelEx49.Controls.Add(Me.PanelEx7)
        Me.PanelEx49.Controls.Add(Me.PanelEx4)
        Me.PanelEx49.Location = New System.Drawing.Point(0, 101)
        Me.PanelEx49.Name = "PanelEx49"
        Me.PanelEx49.Size = New System.Drawing.Size(189, 471)
        Me.PanelEx49.TabIndex = 90
        '
        'ExButton52
        '
        Me.ExButton52.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ExButton52.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton52.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton52.CornerRadius = 0
        Me.ExButton52.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton52.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton52.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton52.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton52.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton52.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton52.IsChecked = False
        Me.ExButton52.IsExtension = False
        Me.ExButton52.Location = New System.Drawing.Point(21, 431)
        Me.ExButton52.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton52.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton52.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton52.Name = "ExButton52"
        Me.ExButton52.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton52.NormalColor1 = System.Drawing.Color.White
        Me.ExButton52.NormalColor2 = System.Drawing.Color.White
        Me.ExButton52.ScaleImageDown = True
        Me.ExButton52.Size = New System.Drawing.Size(145, 28)
        Me.ExButton52.TabIndex = 143
        Me.ExButton52.Text = "Reset Settings"
        Me.ExButton52.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.ExButton52.UserPainted = False
        Me.ExButton52.UseVisualStyleBackColor = True
        '
        'PanelEx48
        '
        Me.PanelEx48.Controls.Add(Me.PictureBox15)
        Me.PanelEx48.Location = New System.Drawing.Point(0, 273)
        Me.PanelEx48.Name = "PanelEx48"
        Me.PanelEx48.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx48.TabIndex = 89
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 2
        Me.PictureBox15.TabStop = False
        '
        'PanelEx3
        '
        Me.PanelEx3.Controls.Add(Me.PictureBox1)
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx3.TabIndex = 77
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'PanelEx47
        '
        Me.PanelEx47.Controls.Add(Me.PictureBox14)
        Me.PanelEx47.Location = New System.Drawing.Point(0, 234)
        Me.PanelEx47.Name = "PanelEx47"
        Me.PanelEx47.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx47.TabIndex = 88
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 2
        Me.PictureBox14.TabStop = False
        '
        'PanelEx10
        '
        Me.PanelEx10.Controls.Add(Me.PictureBox6)
        Me.PanelEx10.Location = New System.Drawing.Point(0, 195)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx10.TabIndex = 82
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 2
        Me.PictureBox6.TabStop = False
        '
        'PanelEx9
        '
        Me.PanelEx9.Controls.Add(Me.PictureBox5)
        Me.PanelEx9.Location = New System.Drawing.Point(0, 156)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx9.TabIndex = 81
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 2
        Me.PictureBox5.TabStop = False
        '
        'PanelEx8
        '
        Me.PanelEx8.Controls.Add(Me.PictureBox4)
        Me.PanelEx8.Location = New System.Drawing.Point(0, 117)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx8.TabIndex = 80
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.ErrorImage = Nothing
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'PanelEx7
        '
        Me.PanelEx7.Controls.Add(Me.PictureBox3)
        Me.PanelEx7.Location = New System.Drawing.Point(0, 78)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx7.TabIndex = 79
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PanelEx4
        '
        Me.PanelEx4.Controls.Add(Me.PictureBox2)
        Me.PanelEx4.Location = New System.Drawing.Point(0, 39)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(189, 40)
        Me.PanelEx4.TabIndex = 78
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(21, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'pnlAdvanced
        '
        Me.pnlAdvanced.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAdvanced.AutoScroll = True
        Me.pnlAdvanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnlAdvanced.Controls.Add(Me.LabelEx38)
        Me.pnlAdvanced.Controls.Add(Me.PanelEx57)
        Me.pnlAdvanced.Controls.Add(Me.PictureBox21)
        Me.pnlAdvanced.Controls.Add(Me.LabelEx22)
        Me.pnlAdvanced.Controls.Add(Me.PanelEx28)
        Me.pnlAdvanced.Controls.Add(Me.LabelEx21)
        Me.pnlAdvanced.Controls.Add(Me.LabelEx20)
        Me.pnlAdvanced.Controls.Add(Me.PanelEx17)
        Me.pnlAdvanced.Controls.Add(Me.LabelEx19)
        Me.pnlAdvanced.Controls.Add(Me.PanelEx16)
        Me.pnlAdvanced.Controls.Add(Me.LabelEx10)
        Me.pnlAdvanced.Controls.Add(Me.PanelEx1)
        Me.pnlAdvanced.Controls.Add(Me.PictureBox7)
        Me.pnlAdvanced.Controls.Add(Me.PanelEx24)
        Me.pnlAdvanced.Controls.Add(Me.pnlUncommon)
        Me.pnlAdvanced.Controls.Add(Me.PanelEx27)
        Me.pnlAdvanced.Location = New System.Drawing.Point(189, 32)
        Me.pnlAdvanced.Name = "pnlAdvanced"
        Me.pnlAdvanced.Size = New System.Drawing.Size(605, 540)
        Me.pnlAdvanced.TabIndex = 83
        Me.pnlAdvanced.Visible = False
        '
        'LabelEx38
        '
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx38.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx38.Location = New System.Drawing.Point(17, 795)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(85, 17)
        Me.LabelEx38.TabIndex = 81
        Me.LabelEx38.Text = "PROXY / TOR"
        '
        'PanelEx57
        '
        Me.PanelEx57.BackColor = System.Drawing.Color.White
        Me.PanelEx57.Controls.Add(Me.lblVPNDesc)
        Me.PanelEx57.Controls.Add(Me.lblTor)
        Me.PanelEx57.Controls.Add(Me.toggleVPN)
        Me.PanelEx57.Controls.Add(Me.lblProxyInfo)
        Me.PanelEx57.Controls.Add(Me.Label17)
        Me.PanelEx57.Controls.Add(Me.ToggleSwitch12)
        Me.PanelEx57.Controls.Add(Me.PanelEx52)
        Me.PanelEx57.Location = New System.Drawing.Point(20, 815)
        Me.PanelEx57.Name = "PanelEx57"
        Me.PanelEx57.Size = New System.Drawing.Size(546, 402)
        Me.PanelEx57.TabIndex = 80
        '
        'lblVPNDesc
        '
        Me.lblVPNDesc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVPNDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVPNDesc.ForeColor = System.Drawing.Color.DimGray
        Me.lblVPNDesc.Location = New System.Drawing.Point(38, 367)
        Me.lblVPNDesc.Name = "lblVPNDesc"
        Me.lblVPNDesc.Size = New System.Drawing.Size(481, 26)
        Me.lblVPNDesc.TabIndex = 154
        Me.lblVPNDesc.Text = "Your traffic will be anonymized through the Tor Network."
        '
        'lblTor
        '
        Me.lblTor.AutoSize = True
        Me.lblTor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lblTor.Location = New System.Drawing.Point(12, 344)
        Me.lblTor.Name = "lblTor"
        Me.lblTor.Size = New System.Drawing.Size(61, 15)
        Me.lblTor.TabIndex = 151
        Me.lblTor.Text = "Enable Tor"
        '
        'toggleVPN
        '
        Me.toggleVPN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toggleVPN.Location = New System.Drawing.Point(464, 339)
        Me.toggleVPN.Name = "toggleVPN"
        Me.toggleVPN.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toggleVPN.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.toggleVPN.OffText = "O"
        Me.toggleVPN.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toggleVPN.OnForeColor = System.Drawing.Color.White
        Me.toggleVPN.OnText = "l"
        Me.toggleVPN.Size = New System.Drawing.Size(63, 21)
        Me.toggleVPN.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.VistaMediaCenter
        Me.toggleVPN.TabIndex = 150
        '
        'lblProxyInfo
        '
        Me.lblProxyInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProxyInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lblProxyInfo.Location = New System.Drawing.Point(12, 18)
        Me.lblProxyInfo.Name = "lblProxyInfo"
        Me.lblProxyInfo.Size = New System.Drawing.Size(521, 50)
        Me.lblProxyInfo.TabIndex = 149
        Me.lblProxyInfo.Text = resources.GetString("lblProxyInfo.Text")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(12, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(222, 15)
        Me.Label17.TabIndex = 145
        Me.Label17.Text = "Enable Proxy (Disable AdBlock Total first)"
        '
        'ToggleSwitch12
        '
        Me.ToggleSwitch12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch12.Location = New System.Drawing.Point(464, 96)
        Me.ToggleSwitch12.Name = "ToggleSwitch12"
        Me.ToggleSwitch12.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch12.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch12.OffText = "O"
        Me.ToggleSwitch12.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch12.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch12.OnText = "l"
        Me.ToggleSwitch12.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch12.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.VistaMediaCenter
        Me.ToggleSwitch12.TabIndex = 140
        '
        'PanelEx52
        '
        Me.PanelEx52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx52.Controls.Add(Me.Label131)
        Me.PanelEx52.Controls.Add(Me.txtPass)
        Me.PanelEx52.Controls.Add(Me.Label130)
        Me.PanelEx52.Controls.Add(Me.txtUser)
        Me.PanelEx52.Controls.Add(Me.Label129)
        Me.PanelEx52.Controls.Add(Me.txtPort)
        Me.PanelEx52.Controls.Add(Me.Label57)
        Me.PanelEx52.Controls.Add(Me.txtIP)
        Me.PanelEx52.Controls.Add(Me.ExButton45)
        Me.PanelEx52.Controls.Add(Me.ExButton46)
        Me.PanelEx52.Controls.Add(Me.Label55)
        Me.PanelEx52.Location = New System.Drawing.Point(51, 131)
        Me.PanelEx52.Name = "PanelEx52"
        Me.PanelEx52.Size = New System.Drawing.Size(478, 191)
        Me.PanelEx52.TabIndex = 148
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(31, 141)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(60, 15)
        Me.Label131.TabIndex = 139
        Me.Label131.Text = "Password:"
        '
        'txtPass
        '
        Me.txtPass.BackColor = System.Drawing.Color.White
        Me.txtPass.Enabled = False
        Me.txtPass.EnabledCalc = True
        Me.txtPass.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.txtPass.Location = New System.Drawing.Point(110, 136)
        Me.txtPass.MaxLength = 32767
        Me.txtPass.MultiLine = False
        Me.txtPass.Name = "txtPass"
        Me.txtPass.ReadOnly = False
        Me.txtPass.Size = New System.Drawing.Size(150, 27)
        Me.txtPass.TabIndex = 138
        Me.txtPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPass.UseSystemPasswordChar = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(31, 103)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(63, 15)
        Me.Label130.TabIndex = 137
        Me.Label130.Text = "Username:"
        '
        'txtUser
        '
        Me.txtUser.BackColor = System.Drawing.Color.White
        Me.txtUser.Enabled = False
        Me.txtUser.EnabledCalc = True
        Me.txtUser.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtUser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.txtUser.Location = New System.Drawing.Point(110, 98)
        Me.txtUser.MaxLength = 32767
        Me.txtUser.MultiLine = False
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = False
        Me.txtUser.Size = New System.Drawing.Size(348, 27)
        Me.txtUser.TabIndex = 136
        Me.txtUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtUser.UseSystemPasswordChar = False
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(320, 19)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(32, 15)
        Me.Label129.TabIndex = 135
        Me.Label129.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.BackColor = System.Drawing.Color.White
        Me.txtPort.Enabled = False
        Me.txtPort.EnabledCalc = True
        Me.txtPort.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPort.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.txtPort.Location = New System.Drawing.Point(321, 39)
        Me.txtPort.MaxLength = 32767
        Me.txtPort.MultiLine = False
        Me.txtPort.Name = "txtPort"
        Me.txtPort.ReadOnly = False
        Me.txtPort.Size = New System.Drawing.Size(137, 27)
        Me.txtPort.TabIndex = 134
        Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPort.UseSystemPasswordChar = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(29, 19)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(20, 15)
        Me.Label57.TabIndex = 133
        Me.Label57.Text = "IP:"
        '
        'txtIP
        '
        Me.txtIP.BackColor = System.Drawing.Color.White
        Me.txtIP.Enabled = False
        Me.txtIP.EnabledCalc = True
        Me.txtIP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.txtIP.Location = New System.Drawing.Point(32, 39)
        Me.txtIP.MaxLength = 32767
        Me.txtIP.MultiLine = False
        Me.txtIP.Name = "txtIP"
        Me.txtIP.ReadOnly = False
        Me.txtIP.Size = New System.Drawing.Size(280, 27)
        Me.txtIP.TabIndex = 132
        Me.txtIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtIP.UseSystemPasswordChar = False
        '
        'ExButton45
        '
        Me.ExButton45.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton45.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton45.CornerRadius = 0
        Me.ExButton45.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton45.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton45.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton45.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton45.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton45.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton45.IsChecked = False
        Me.ExButton45.IsExtension = False
        Me.ExButton45.Location = New System.Drawing.Point(369, 136)
        Me.ExButton45.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton45.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton45.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton45.Name = "ExButton45"
        Me.ExButton45.NormalBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton45.NormalColor1 = System.Drawing.Color.White
        Me.ExButton45.NormalColor2 = System.Drawing.Color.White
        Me.ExButton45.ScaleImageDown = True
        Me.ExButton45.Size = New System.Drawing.Size(91, 28)
        Me.ExButton45.TabIndex = 125
        Me.ExButton45.Text = "Set Proxy"
        Me.ExButton45.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton45.UserPainted = False
        Me.ExButton45.UseVisualStyleBackColor = True
        '
        'ExButton46
        '
        Me.ExButton46.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton46.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton46.CornerRadius = 0
        Me.ExButton46.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton46.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton46.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton46.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton46.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton46.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton46.IsChecked = False
        Me.ExButton46.IsExtension = False
        Me.ExButton46.Location = New System.Drawing.Point(272, 136)
        Me.ExButton46.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton46.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton46.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton46.Name = "ExButton46"
        Me.ExButton46.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton46.NormalColor1 = System.Drawing.Color.White
        Me.ExButton46.NormalColor2 = System.Drawing.Color.White
        Me.ExButton46.ScaleImageDown = True
        Me.ExButton46.Size = New System.Drawing.Size(91, 28)
        Me.ExButton46.TabIndex = 126
        Me.ExButton46.Text = "Auto-Detect"
        Me.ExButton46.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton46.UserPainted = False
        Me.ExButton46.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI Semilight", 9.0!)
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(17, 78)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(56, 15)
        Me.Label55.TabIndex = 134
        Me.Label55.Text = "Optional:"
        '
        'PictureBox21
        '
        Me.PictureBox21.BackgroundImage = CType(resources.GetObject("PictureBox21.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox21.Location = New System.Drawing.Point(22, 27)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox21.TabIndex = 79
        Me.PictureBox21.TabStop = False
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx22.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx22.Location = New System.Drawing.Point(17, 2014)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(41, 17)
        Me.LabelEx22.TabIndex = 77
        Me.LabelEx22.Text = "FONT"
        '
        'PanelEx28
        '
        Me.PanelEx28.BackColor = System.Drawing.Color.White
        Me.PanelEx28.Controls.Add(Me.Label111)
        Me.PanelEx28.Controls.Add(Me.ToggleSwitch34)
        Me.PanelEx28.Controls.Add(Me.ExButton1)
        Me.PanelEx28.Controls.Add(Me.Label30)
        Me.PanelEx28.Controls.Add(Me.ToggleSwitch23)
        Me.PanelEx28.Location = New System.Drawing.Point(20, 2034)
        Me.PanelEx28.Name = "PanelEx28"
        Me.PanelEx28.Size = New System.Drawing.Size(546, 154)
        Me.PanelEx28.TabIndex = 76
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(13, 110)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(91, 15)
        Me.Label111.TabIndex = 159
        Me.Label111.Text = "Use DirectWrite."
        '
        'ToggleSwitch34
        '
        Me.ToggleSwitch34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub
End Class

Imports CefSharp
Imports System.ComponentModel
Imports CefSharp.WinForms
Imports CefSharp.Internals
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Settings
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The class is a UserControl split across partial files, so every field declared here is
    ''' shared by all of its parts. components holds non-visual components owned by this control and
    ''' stays Nothing until something assigns it, so code that disposes it or adds to it has to
    ''' allow for Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend, so any code in this assembly can read or replace it, not only
    ''' this control. Because the fields are WithEvents, renaming one breaks every Handles clause
    ''' that names it. Assigning a new instance to one moves those handlers from the old control to
    ''' the new one. Each field is Nothing until a control is created and assigned to it.
    ''' </summary>
    Friend WithEvents pnlGeneral As PanelEx
    ''' <summary>
    ''' LabelEx1 and every field after it are listed in no layout order. On screen, stacking and Tab
    ''' order come from the order controls are added to a Controls collection and from TabIndex, not
    ''' from where a field sits here. Reordering these declarations therefore changes nothing the
    ''' user sees.
    ''' </summary>
    Friend WithEvents LabelEx1 As LabelEx
    Friend WithEvents PanelEx2 As PanelEx
    Friend WithEvents PanelEx5 As PanelEx
    Friend WithEvents LabelEx2 As LabelEx
    ''' <summary>
    ''' Label22, Label43 and the other plain Label fields are a different type from the LabelEx
    ''' fields. Code that searches the control tree by type, for example with TypeOf, has to test
    ''' for both types to reach every caption.
    ''' </summary>
    Friend WithEvents Label22 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents PanelEx6 As PanelEx
    Friend WithEvents TextBox17 As StyledTextBox
    ''' <summary>
    ''' The numbers in these radio button names follow no order. RadioButton16 is declared after
    ''' RadioButton34, and RadioButton8 after RadioButton33. A name says nothing about position,
    ''' grouping or the order in which code should visit them.
    ''' </summary>
    Friend WithEvents RadioButton34 As StyledRadioButton
    Friend WithEvents Label53 As Label
    Friend WithEvents RadioButton16 As StyledRadioButton
    Friend WithEvents RadioButton25 As StyledRadioButton
    Friend WithEvents RadioButton24 As StyledRadioButton
    Friend WithEvents RadioButton23 As StyledRadioButton
    Friend WithEvents RadioButton22 As StyledRadioButton
    Friend WithEvents RadioButton21 As StyledRadioButton
    Friend WithEvents RadioButton20 As StyledRadioButton
    Friend WithEvents RadioButton19 As StyledRadioButton
    Friend WithEvents RadioButton18 As StyledRadioButton
    Friend WithEvents RadioButton17 As StyledRadioButton
    Friend WithEvents RadioButton26 As StyledRadioButton
    Friend WithEvents RadioButton27 As StyledRadioButton
    Friend WithEvents RadioButton28 As StyledRadioButton
    Friend WithEvents RadioButton29 As StyledRadioButton
    Friend WithEvents RadioButton30 As StyledRadioButton
    Friend WithEvents RadioButton31 As StyledRadioButton
    Friend WithEvents RadioButton32 As StyledRadioButton
    Friend WithEvents RadioButton33 As StyledRadioButton
    Friend WithEvents RadioButton8 As StyledRadioButton
    Friend WithEvents Label48 As Label
    Friend WithEvents RadioButton9 As StyledRadioButton
    Friend WithEvents RadioButton10 As StyledRadioButton
    Friend WithEvents RadioButton11 As StyledRadioButton
    Friend WithEvents RadioButton12 As StyledRadioButton
    Friend WithEvents LabelEx3 As LabelEx
    ''' <summary>
    ''' Panel1, like Panel3 and the numbered Panel fields further down, is a plain Panel rather than
    ''' a PanelEx. Anything that walks or restyles panels by type has to handle both types.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' For a RichTextBox, Text holds plain text and Rtf holds formatted markup. Assigning Text
    ''' replaces the content and drops any formatting set earlier through Rtf or the selection
    ''' properties.
    ''' </summary>
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelEx3 As PanelEx
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the Image it held before. Code that
    ''' swaps images in PictureBox1 or the other PictureBox fields is responsible for disposing the
    ''' old ones.
    ''' </summary>
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PanelEx4 As PanelEx
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PanelEx7 As PanelEx
    Friend WithEvents LabelEx15 As LabelEx
    Friend WithEvents PanelEx22 As PanelEx
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PanelEx23 As PanelEx
    Friend WithEvents LabelEx16 As LabelEx
    Friend WithEvents pnlEngine As PanelEx
    Friend WithEvents LabelEx17 As LabelEx
    Friend WithEvents PanelEx25 As PanelEx
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PanelEx26 As PanelEx
    Friend WithEvents LabelEx18 As LabelEx
    Friend WithEvents LabelEx19 As LabelEx
    Friend WithEvents PanelEx16 As PanelEx
    Friend WithEvents LabelEx20 As LabelEx
    Friend WithEvents ExButton46 As ExButton
    Friend WithEvents ExButton45 As ExButton
    Friend WithEvents Label75 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label57 As Label
    ''' <summary>
    ''' txtIP is a text control, so whatever it holds arrives as free text. Code that needs an
    ''' address from it has to parse or check the Text itself and decide what an empty string means.
    ''' </summary>
    Friend WithEvents txtIP As StyledTextBox
    Friend WithEvents Label79 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents LabelEx21 As LabelEx
    Friend WithEvents PanelEx27 As PanelEx
    Friend WithEvents Label40 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents LabelEx22 As LabelEx
    Friend WithEvents PanelEx28 As PanelEx
    ''' <summary>
    ''' The type is written with its PolarSwitch namespace qualifier. ToggleSwitch7 and every other
    ''' switch field therefore resolve to that ToggleSwitch, even if another imported namespace also
    ''' holds a type of that name.
    ''' </summary>
    Friend WithEvents ToggleSwitch7 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch8 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch6 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch5 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch3 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch2 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch1 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label14 As Label
    ''' <summary>
    ''' ToggleSwitch9 through ToggleSwitch23 and the other switch fields are separate named fields,
    ''' not an array. Code that applies one change to all of them has to name each field or walk the
    ''' Controls tree to find them.
    ''' </summary>
    Friend WithEvents ToggleSwitch9 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch23 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch22 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch21 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch20 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch19 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch18 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch17 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch16 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch15 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label15 As Label
    Friend WithEvents ToggleSwitch14 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch13 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch12 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch11 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch10 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents ExButton1 As ExButton
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Label65 As Label
    Friend WithEvents Panel20 As Panel
    Friend WithEvents TextBox18 As StyledTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents TextBox14 As StyledTextBox
    Friend WithEvents TextBox13 As StyledTextBox
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents TextBox12 As StyledTextBox
    Friend WithEvents TextBox11 As StyledTextBox
    Friend WithEvents Label36 As Label
    ''' <summary>
    ''' Button13 and Button14, like Button15, Button16 and Button43 further down, are standard
    ''' Button controls placed among many ExButton fields. Code that styles, enables or enumerates
    ''' buttons by type has to cover both kinds.
    ''' </summary>
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents TextBox10 As StyledTextBox
    Friend WithEvents TextBox9 As StyledTextBox
    Friend WithEvents Panel8 As Panel
    Friend WithEvents TextBox8 As StyledTextBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents TextBox7 As StyledTextBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents TextBox6 As StyledTextBox
    Friend WithEvents Panel15 As Panel
    Friend WithEvents TextBox5 As StyledTextBox
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents TextBox4 As StyledTextBox
    Friend WithEvents TextBox3 As StyledTextBox
    Friend WithEvents TextBox2 As StyledTextBox
    Friend WithEvents Panel19 As Panel
    Friend WithEvents TextBox1 As StyledTextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button43 As Button
    Friend WithEvents ExButton25 As ExButton
    Friend WithEvents Label62 As Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing whenever no entry is chosen, which includes
    ''' the moment before any items are loaded. Code reading a choice from ComboBox1 has to handle
    ''' that case before using the result.
    ''' </summary>
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    ''' <summary>
    ''' A TrackBar's Value always lies between Minimum and Maximum, and assigning a number outside
    ''' that range throws ArgumentOutOfRangeException. A saved value restored into TrackBar1 must
    ''' already be in range, or the assignment fails.
    ''' </summary>
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents LabelEx23 As LabelEx
    Friend WithEvents PanelEx29 As PanelEx
    Friend WithEvents ToggleSwitch26 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch27 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label66 As Label
    Friend WithEvents LabelEx24 As LabelEx
    Friend WithEvents PanelEx30 As PanelEx
    Friend WithEvents ExButton24 As ExButton
    Friend WithEvents ExButton19 As ExButton
    Friend WithEvents ExButton23 As ExButton
    Friend WithEvents ExButton22 As ExButton
    Friend WithEvents Label3 As Label
    Friend WithEvents ExButton21 As ExButton
    Friend WithEvents ExButton20 As ExButton
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents LabelEx25 As LabelEx
    Friend WithEvents PanelEx31 As PanelEx
    Friend WithEvents LabelEx26 As LabelEx
    Friend WithEvents PanelEx32 As PanelEx
    Friend WithEvents ExButton27 As ExButton
    Friend WithEvents Label67 As Label
    Friend WithEvents ExButton26 As ExButton
    Friend WithEvents Label76 As Label
    Friend WithEvents ExButton34 As ExButton
    Friend WithEvents Label102 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents ToggleSwitch31 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch30 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch29 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch28 As PolarSwitch.ToggleSwitch
    Friend WithEvents LabelEx31 As LabelEx
    Friend WithEvents PanelEx37 As PanelEx
    Friend WithEvents RadioButton40 As StyledRadioButton
    Friend WithEvents RadioButton39 As StyledRadioButton
    Friend WithEvents RadioButton38 As StyledRadioButton
    Friend WithEvents Label99 As Label
    Friend WithEvents LabelEx32 As LabelEx
    Friend WithEvents PanelEx38 As PanelEx
    ''' <summary>
    ''' The StyledCheckBox type appears under two name prefixes here: the CheckBox fields in this
    ''' panel and the StyledCheckBox fields further down. Code that gathers every check box by name
    ''' has to look for both prefixes.
    ''' </summary>
    Friend WithEvents CheckBox25 As StyledCheckBox
    Friend WithEvents CheckBox16 As StyledCheckBox
    Friend WithEvents CheckBox15 As StyledCheckBox
    Friend WithEvents CheckBox6 As StyledCheckBox
    Friend WithEvents CheckBox14 As StyledCheckBox
    Friend WithEvents CheckBox7 As StyledCheckBox
    Friend WithEvents CheckBox13 As StyledCheckBox
    Friend WithEvents LabelEx33 As LabelEx
    Friend WithEvents PanelEx39 As PanelEx
    Friend WithEvents ExButton49 As ExButton
    Friend WithEvents ExButton48 As ExButton
    Friend WithEvents ExButton17 As ExButton
    Friend WithEvents ExButton13 As ExButton
    Friend WithEvents ExButton14 As ExButton
    Friend WithEvents ExButton15 As ExButton
    Friend WithEvents ExButton12 As ExButton
    Friend WithEvents ExButton9 As ExButton
    Friend WithEvents ExButton11 As ExButton
    Friend WithEvents ExButton10 As ExButton
    Friend WithEvents ExButton8 As ExButton
    Friend WithEvents ExButton5 As ExButton
    Friend WithEvents ExButton4 As ExButton
    Friend WithEvents ExButton7 As ExButton
    Friend WithEvents Label104 As Label
    Friend WithEvents ExButton2 As ExButton
    Friend WithEvents ExButton6 As ExButton
    Friend WithEvents ExButton3 As ExButton
    Friend WithEvents ExButton18 As ExButton
    ''' <summary>
    ''' TextBox16 is the only plain TextBox among the text fields. Every other TextBox-named field,
    ''' and txtIP, txtUser, txtPass and txtPort, is a StyledTextBox. Code that casts or tests these
    ''' controls by type has to treat TextBox16 separately.
    ''' </summary>
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label108 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ToggleSwitch33 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label110 As Label
    Friend WithEvents ExButton50 As ExButton
    Friend WithEvents Label111 As Label
    Friend WithEvents ToggleSwitch34 As PolarSwitch.ToggleSwitch
    Friend WithEvents StyledCheckBox2 As StyledCheckBox
    Friend WithEvents StyledCheckBox1 As StyledCheckBox
    Friend WithEvents StyledCheckBox4 As StyledCheckBox
    Friend WithEvents StyledCheckBox3 As StyledCheckBox
    Friend WithEvents StyledCheckBox6 As StyledCheckBox
    Friend WithEvents StyledCheckBox5 As StyledCheckBox
    Friend WithEvents StyledCheckBox7 As StyledCheckBox
    Friend WithEvents StyledCheckBox8 As StyledCheckBox
    Friend WithEvents StyledCheckBox9 As StyledCheckBox
    Friend WithEvents Label112 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents PanelEx40 As PanelEx
    Friend WithEvents StyledCheckBox10 As StyledCheckBox
    Friend WithEvents LabelEx34 As LabelEx
    Friend WithEvents PanelEx41 As PanelEx
    Friend WithEvents Label114 As Label
    Friend WithEvents StyledNumericUpDown1 As StyledNumericUpDown
    Friend WithEvents Label116 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents ToggleSwitch35 As PolarSwitch.ToggleSwitch
    ''' <summary>
    ''' Timer1 is a component rather than a Control, so it never appears in any Controls collection.
    ''' Code that walks the control tree to find, enable or dispose children will not reach it and
    ''' has to handle it on its own.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents StyledCheckBox11 As StyledCheckBox
    Friend WithEvents ExButton51 As ExButton
    Friend WithEvents Label117 As Label
    Friend WithEvents StyledCheckBox13 As StyledCheckBox
    ''' <summary>
    ''' StyledRadioButton1 to StyledRadioButton10 share one type with the RadioButton fields above
    ''' under a different prefix. Code that locates radio buttons by name needs both prefixes to
    ''' find them all.
    ''' </summary>
    Friend WithEvents StyledRadioButton1 As StyledRadioButton
    Friend WithEvents ToggleSwitch36 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label118 As Label
    Friend WithEvents PanelEx42 As PanelEx
    Friend WithEvents StyledNumericUpDown2 As StyledNumericUpDown
    Friend WithEvents Label119 As Label
    Friend WithEvents PanelEx43 As PanelEx
    ''' <summary>
    ''' A DateTimePicker's Value must lie between MinDate and MaxDate, and assigning a date outside
    ''' that range throws ArgumentOutOfRangeException. This holds for DateTimePicker1 and
    ''' DateTimePicker2 whenever a stored time is restored into them.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents Label120 As Label
    Friend WithEvents StyledCheckBox14 As StyledCheckBox
    Friend WithEvents Label121 As Label
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents Label122 As Label
    Friend WithEvents ToggleSwitch37 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label123 As Label
    Friend WithEvents PanelEx44 As PanelEx
    Friend WithEvents StyledRadioButton4 As StyledRadioButton
    Friend WithEvents StyledRadioButton3 As StyledRadioButton
    Friend WithEvents StyledRadioButton2 As StyledRadioButton
    Friend WithEvents LabelEx35 As LabelEx
    Friend WithEvents PanelEx45 As PanelEx
    Friend WithEvents Label124 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents StyledNumericUpDown3 As StyledNumericUpDown
    Friend WithEvents PanelEx46 As PanelEx
    Friend WithEvents ToggleSwitch38 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label125 As Label
    Friend WithEvents ExButton42 As ExButton
    Friend WithEvents ToggleSwitch39 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label126 As Label
    Friend WithEvents PanelEx47 As PanelEx
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents PanelEx48 As PanelEx
    Friend WithEvents PictureBox15 As PictureBox
    Friend WithEvents PanelEx49 As PanelEx
    Friend WithEvents PanelEx50 As PanelEx
    Friend WithEvents Label127 As Label
    Friend WithEvents StyledRadioButton5 As StyledRadioButton
    Friend WithEvents StyledRadioButton7 As StyledRadioButton
    Friend WithEvents StyledRadioButton6 As StyledRadioButton
    Friend WithEvents LabelEx36 As LabelEx
    Friend WithEvents PanelEx51 As PanelEx
    Friend WithEvents ToggleSwitch40 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label128 As Label
    Friend WithEvents PanelEx52 As PanelEx
    Friend WithEvents Label131 As Label
    ''' <summary>
    ''' txtPass, txtUser and txtPort all hold ordinary strings in Text. Any numeric value taken from
    ''' txtPort has to be parsed, and the reading code has to deal with empty text or text that is
    ''' not a number.
    ''' </summary>
    Friend WithEvents txtPass As StyledTextBox
    Friend WithEvents Label130 As Label
    Friend WithEvents txtUser As StyledTextBox
    Friend WithEvents Label129 As Label
    Friend WithEvents txtPort As StyledTextBox
    Friend WithEvents Label132 As Label
    Friend WithEvents ToggleSwitch41 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label133 As Label
    Friend WithEvents PanelEx53 As PanelEx
    Friend WithEvents Label135 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents ToggleSwitch42 As PolarSwitch.ToggleSwitch
    Friend WithEvents PanelEx54 As PanelEx
    Friend WithEvents Label137 As Label
    Friend WithEvents StyledRadioButton8 As StyledRadioButton
    Friend WithEvents StyledRadioButton9 As StyledRadioButton
    Friend WithEvents StyledRadioButton10 As StyledRadioButton
    Friend WithEvents PanelEx55 As PanelEx
    Friend WithEvents StyledNumericUpDown4 As StyledNumericUpDown
    Friend WithEvents Label136 As Label
    Friend WithEvents PanelEx17 As PanelEx
    Friend WithEvents Label138 As Label
    Friend WithEvents ToggleSwitch43 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch44 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label139 As Label
    ''' <summary>
    ''' A ComboBox's Items holds objects, and the text shown for each comes from its ToString or
    ''' from DisplayMember. What the user sees in comboLanguages can differ from the object read
    ''' back through SelectedItem. As with ComboBox1, SelectedIndex is -1 when nothing is chosen.
    ''' </summary>
    Friend WithEvents comboLanguages As ComboBox
    Friend WithEvents languageSpellLabel As Label
    Friend WithEvents languageSpellNote As Label
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents Label140 As Label
    ''' <summary>
    ''' radioFetchDuck, radioFetchGoogle and radioFetchNone are joined by radioFetchBaidu and
    ''' radioFetchEco, which are declared further down. Code that reads or sets the whole set of
    ''' choices must name all five fields.
    ''' </summary>
    Friend WithEvents radioFetchDuck As StyledRadioButton
    Friend WithEvents radioFetchGoogle As StyledRadioButton
    Friend WithEvents radioFetchNone As StyledRadioButton
    Friend WithEvents Label141 As Label
    Friend WithEvents ToggleSwitch45 As PolarSwitch.ToggleSwitch
    Friend WithEvents ExButton52 As ExButton
    Friend WithEvents ToggleSwitch46 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label142 As Label
    Friend WithEvents LabelEx37 As LabelEx
    Friend WithEvents PanelEx56 As PanelEx
    Friend WithEvents Label143 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents ToggleSwitch47 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label145 As Label
    Friend WithEvents Label146 As Label
    Friend WithEvents ToggleSwitch48 As PolarSwitch.ToggleSwitch
    Friend WithEvents ToggleSwitch49 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label147 As Label
    Friend WithEvents LabelEx38 As LabelEx
    Friend WithEvents PanelEx57 As PanelEx
    Friend WithEvents lblTor As Label
    Friend WithEvents toggleVPN As PolarSwitch.ToggleSwitch
    Friend WithEvents lblProxyInfo As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents ToggleSwitch50 As PolarSwitch.ToggleSwitch
    Friend WithEvents radioFetchBaidu As StyledRadioButton
    Friend WithEvents radioFetchEco As StyledRadioButton
    Friend WithEvents lblVPNDesc As Label

    ''' <summary>
    ''' As a Public Const, this value is copied into each assembly that uses it at compile time.
    ''' Changing it means rebuilding those assemblies too, or they keep the old string.
    ''' </summary>
    Public Const tpName As String = "Settings"

    ''' <summary>
    ''' This public field has no initial value, so it is Nothing until outside code assigns it. Any
    ''' member access on it before then throws NullReferenceException.
    ''' </summary>
    Public associatedTab As Tab

    ''' <summary>
    ''' The array has no size, so it is Nothing rather than empty until assigned. Indexing it,
    ''' reading Length or looping over it with For Each before then throws NullReferenceException. A
    ''' class-level Dim makes this field and those below Private to this class.
    ''' </summary>
    Dim panelArray() As PanelEx


    ''' <summary>
    ''' This flag belongs to each instance, not Shared, so every new Settings control starts with
    ''' its own False value and never sees one set on an earlier instance.
    ''' </summary>
    Dim runonce As Boolean

    ''' <summary>
    ''' This flag and buttonModeDefault also start False on each new instance until code sets them.
    ''' </summary>
    Dim showCheckboxOrX As Boolean

    ''' <summary>
    ''' A Boolean holds only True or False. Code cannot tell a flag that was never assigned from one
    ''' that was explicitly set to False, so buttonModeDefault being False says nothing about
    ''' whether any code has touched it.
    ''' </summary>
    Dim buttonModeDefault As Boolean

    'Utility
    Dim hasBeenProblem1 As Boolean
    ''' <summary>
    ''' hasBeenProblem1 to hasBeenProblem15 are fifteen separate fields rather than an array, so no
    ''' loop can test or reset them together. Clearing them means assigning False to each one by
    ''' name, and adding another flag means new code at every place that handles them all.
    ''' </summary>
    Dim hasBeenProblem2 As Boolean
    Dim hasBeenProblem3 As Boolean
    Dim hasBeenProblem4 As Boolean
    Dim hasBeenProblem5 As Boolean

    ''' <summary>
    ''' Like hasBeenProblem1 to 5 above, these flags belong to each instance and start False. A new
    ''' Settings control never inherits a True value from an earlier one.
    ''' </summary>
    Dim hasBeenProblem6 As Boolean
    Dim hasBeenProblem7 As Boolean
    Dim hasBeenProblem8 As Boolean
    Dim hasBeenProblem9 As Boolean
    Dim hasBeenProblem10 As Boolean
    Dim hasBeenProblem11 As Boolean
    Dim hasBeenProblem12 As Boolean
    Dim hasBeenProblem13 As Boolean
    Dim hasBeenProblem14 As Boolean
    Dim hasBeenProblem15 As Boolean

    ''' <summary>
    ''' hasTranslated2 to hasTranslated6 likewise start False on each new instance.
    ''' </summary>
    Dim hasTranslated2 As Boolean
    ''' <summary>
    ''' hasTranslated2 to hasTranslated6 are five separate fields. Finding out whether all of them
    ''' are set means testing each one by name, and setting one never changes another.
    ''' </summary>
    Dim hasTranslated3 As Boolean

    Dim hasTranslated4 As Boolean
    Dim hasTranslated5 As Boolean

    Dim hasTranslated6 As Boolean

    ''' <summary>
    ''' canRestart, canModifyTime1 and canModifyTime2 all start False on each new instance until
    ''' code sets them True.
    ''' </summary>
    Dim canRestart As Boolean


    ''' <summary>
    ''' canModifyTime1 and canModifyTime2 are independent fields, so setting one True leaves the
    ''' other False. Code that needs both to be True has to set each of them.
    ''' </summary>
    Dim canModifyTime1 As Boolean

    Dim canModifyTime2 As Boolean


    ''' <summary>
    ''' This starts as Nothing, not an empty string. Calling a String member such as Length or Trim
    ''' on it before it is assigned throws NullReferenceException.
    ''' </summary>
    Dim themeStr As String
End Class

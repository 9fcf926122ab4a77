' Declares the fields of a Windows Forms form: the child controls it hosts, plus a little per-form
' state kept by the rest of the class. Each control is declared WithEvents, so handlers in other
' parts of this partial class can bind to it with a Handles clause. The DesignerGenerated
' attribute marks the class for the Windows Forms designer. Because every member is a field, their
' order here changes nothing at run time; only the code that assigns and lays out the controls
' decides their parents and z-order.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Document_Explorer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls directly. Under WithEvents,
    ''' assigning a new control to one of these fields moves every Handles-bound handler from the
    ''' old instance to the new one, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents tvDoc As TreeView
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    ''' <summary>
    ''' WebBrowser hosts an HTML page; the Windows Forms HtmlDocument and HtmlElement types used
    ''' below are the managed wrappers that work with such hosted content.
    ''' </summary>
    Friend WithEvents deWB As WebBrowser
    ''' <summary>
    ''' A PropertyGrid lists the public properties of whatever object is assigned to its
    ''' SelectedObject, and writes edits made in the grid back to that object.
    ''' </summary>
    Friend WithEvents pg As PropertyGrid
    Friend WithEvents Label1 As Label
    Friend WithEvents chkSupress As CheckBox
    Friend WithEvents chkEditMode As CheckBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    ''' <summary>
    ''' The editor type is FastColoredTextBox, from the FastColoredTextBoxNS library, rather than
    ''' the built-in RichTextBox; its API, events and styling follow that library.
    ''' </summary>
    Friend WithEvents rtbSource As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents linkLB As ListBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents imgLB As ListBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripButton7 As ToolStripButton
    Friend WithEvents ToolStripButton8 As ToolStripButton
    ''' <summary>
    ''' This is a second, separate FastColoredTextBox, so text and undo history in one do not affect
    ''' the other.
    ''' </summary>
    Friend WithEvents FastColoredTextBox1 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents ToolStripButton9 As ToolStripButton
    Friend WithEvents ToolStripButton10 As ToolStripButton
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ListBox3 As ListBox
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick when its main face is pressed, and opens its
    ''' DropDownItems when its arrow is pressed, so the two paths need separate handling.
    ''' </summary>
    Friend WithEvents ToolStripSplitButton1 As ToolStripSplitButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripSplitButton2 As ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Button20 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Button21 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Button23 As Button
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label26 As Label
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Button25 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Button26 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Button24 As Button
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Button30 As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Panel2 As Panel
    ''' <summary>
    ''' SplitContainer fields hold two resizable panels each; the controls placed in them resize
    ''' with the splitter.
    ''' </summary>
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button31 As Button
    Friend WithEvents TabPage9 As TabPage
    ''' <summary>
    ''' The two ColumnHeader fields below only show as columns when the ListView's View is set to
    ''' Details.
    ''' </summary>
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    ''' <summary>
    ''' A FlowLayoutPanel positions its children one after another in its flow direction, so their
    ''' order in its Controls collection sets their on-screen order.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Button32 As Button
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents ExButton1 As ExButton
    Friend WithEvents ExButton2 As ExButton
    Friend WithEvents ExButton3 As ExButton
    Friend WithEvents ExButton4 As ExButton
    Friend WithEvents ExButton5 As ExButton
    Friend WithEvents ExButton6 As ExButton
    Friend WithEvents ExButton7 As ExButton
    Friend WithEvents Panel14 As Panel
    Friend WithEvents FlowLayoutPanel3 As FlowLayoutPanel
    Friend WithEvents ExButton9 As ExButton
    Friend WithEvents ExButton11 As ExButton
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Panel15 As Panel

    ''' <summary>
    ''' Being WithEvents, any Handles sDoc.* handler fires only while this field refers to a
    ''' document; reassigning it rebinds those handlers to the new document, and Nothing leaves them
    ''' silent.
    ''' </summary>
    Friend WithEvents sDoc As HtmlDocument
    ''' <summary>
    ''' Not WithEvents, so no Handles clause can bind to this element; any events from it must be
    ''' attached with AddHandler.
    ''' </summary>
    Private oEl As HtmlElement
    ''' <summary>
    ''' An Integer field starts at 0 until code assigns it, so 0 is also what it reads before the
    ''' first assignment.
    ''' </summary>
    Private elID As Integer
    ' buttonArray is declared and created in Document_Explorer.Load.vb.
    Private _fstate As MainApplication.FormStateType
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside this class and assembly can set or
    ''' replace it; until something assigns it, it holds its type's default value.
    ''' </summary>
    Public tabToken As BrowserApplication
End Class

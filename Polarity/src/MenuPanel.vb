' Defines a menu panel user control whose buttons open a print menu, the settings page, the About
' window and a local new-tab page, all by calling into MainApplication and its tab container.
' Option Compare Text makes string comparisons in this file case-insensitive, which affects the
' tab-name check in the print handler. The handlers share no state; each one reads or drives
' MainApplication directly.
Option Compare Text

Imports CefSharp
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports Newtonsoft.Json.Linq

Partial Public Class MenuPanel
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents contextPrint As ContextMenuStrip
    Friend WithEvents Button11 As ExButton
    Friend WithEvents btnYoutube As ExButton
    Friend WithEvents btnReader As ExButton
    Friend WithEvents btnPolarshot As ExButton
    Friend WithEvents btnPolarSync As ExButton
    Friend WithEvents btnPolarPass As ExButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents btnTranslate As ExButton
    Friend WithEvents ExButton1 As ExButton
    Friend WithEvents pnlpBlock As Panel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents ToggleSwitch2 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label8 As Label
    Friend WithEvents ToggleSwitch1 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label105 As Label
    Friend WithEvents ToggleSwitch28 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label14 As Label
    Friend WithEvents ToggleSwitch7 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label13 As Label
    Friend WithEvents ToggleSwitch6 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label11 As Label
    Friend WithEvents ToggleSwitch4 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label10 As Label
    Friend WithEvents ToggleSwitch3 As PolarSwitch.ToggleSwitch
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents ExButton2 As ExButton
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblDisabled As Label
    Friend WithEvents ToggleSwitch5 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents ExButton3 As ExButton
    Friend WithEvents ExButton4 As ExButton
    Friend WithEvents pnlReader As Panel
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label16 As Label
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents ToggleSwitch8 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label18 As Label
    Friend WithEvents PanelEx42 As PanelEx
    Friend WithEvents ToggleSwitch9 As PolarSwitch.ToggleSwitch
    Friend WithEvents Label19 As Label
    Friend WithEvents ExButton5 As ExButton

    Public Sub New()
        ' Transparent back colour support is turned on before InitializeComponent so that any
        ' transparent BackColor set by the designer code is accepted. Windows Forms raises an
        ' exception when a control is given a transparent BackColor without this style.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Dim hasTranslated As Boolean = False
    Public isShown As Boolean = False
    Public appListNeedsRefreshing As Boolean = False

    Dim pBlockSettingsShown As Boolean = False
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' The print menu opens only when the selected tab's TpName equals "BrowserApplication",
        ' ignoring case because of Option Compare Text. On any other tab the click does nothing.
        ' The menu is placed at x 0 and y Button11.Height, which is just below the button's
        ' bottom-left corner.
        If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
            contextPrint.Show(Button11, 0, Button11.Height)
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The menu is closed with toggleMenu(False) before the internal settings page is added as
        ' a new tab. The current TabCount is passed as the position argument.
        MainApplication.toggleMenu(False)
        MainApplication.TabContainer.AddTab("polarity://settings", True, MainApplication.TabContainer.TabCount)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        About.Show()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The page path is the global configuration folder joined to "\new_tab.html" by string
        ' concatenation. It is added as a tab with the same arguments as the settings page.
        MainApplication.TabContainer.AddTab(Constants.GLOBAL_CONF_FOLDER + "\new_tab.html", True, MainApplication.TabContainer.TabCount)
    End Sub


End Class

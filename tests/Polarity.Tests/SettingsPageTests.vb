Imports System.IO
Imports System.Reflection

' The settings page (Settings.9.vb) through the Settings control and UserSettings.
<TestFixture>
Public Class SettingsPageTests
    Private folder As String, oldFolder As String, page As Settings

    <SetUp>
    Public Sub NewPage()
        oldFolder = Constants.GLOBAL_CONF_FOLDER
        folder = Path.Combine(Path.GetTempPath(), "pl_set_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Constants.GLOBAL_CONF_FOLDER = folder
        UserSettings.closeMode = "askMe" : UserSettings.maxTabsNum = 10
        page = New Settings()
    End Sub

    <TearDown>
    Public Sub Cleanup()
        page.Dispose()
        Constants.GLOBAL_CONF_FOLDER = oldFolder
        Directory.Delete(folder, True)
        UserSettings.closeMode = "askMe" : UserSettings.maxTabsNum = 10
        UserSettings.srchEngine = "eco" : UserSettings.homePage = "https://www.ecosia.org/" : UserSettings.maxTabs = False
    End Sub

    <Test>
    Public Sub GoToIndexShowsOnlyThatPanel()
        page.goToIndex(2)
        Assert.IsTrue(page.pnlAdvanced.Visible, "index 2 holds the tab limit")
        Assert.IsFalse(page.pnlGeneral.Visible Or page.pnlTheme.Visible Or page.pnlUpdate.Visible)
        page.goToIndex(99)
        Assert.IsTrue(page.pnlAdvanced.Visible, "an index past the pages changes nothing")
    End Sub

    <Test>
    Public Sub CloseModeIsShownAndSaved()
        UserSettings.closeMode = "alwaysDiscard"
        page.loadValues()
        Assert.IsTrue(page.RadioButton14.Checked)
        page.RadioButton15.Checked = True
        Assert.AreEqual("alwaysSave", UserSettings.closeMode)
        UserSettings.closeMode = "askMe"
        UserSettings.Load()
        Assert.AreEqual("alwaysSave", UserSettings.closeMode, "written to preferences.ini")
    End Sub

    <Test>
    Public Sub TabLimitIsKeptInRangeAndSaved()
        UserSettings.maxTabsNum = 500
        page.loadValues()
        Assert.AreEqual(page.NumericUpDown1.Maximum, page.NumericUpDown1.Value)
        page.NumericUpDown1.Value = 7
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page.NumericUpDown1, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.AreEqual(7, UserSettings.maxTabsNum)
    End Sub

    <Test>
    Public Sub ClearAllTicksEveryKindOfData()
        page.CheckBox51.Checked = True
        Assert.IsTrue(page.CheckBox52.Checked And page.CheckBox53.Checked And page.CheckBox54.Checked And page.CheckBox55.Checked)
        page.CheckBox51.Checked = False
        Assert.IsFalse(page.CheckBox52.Checked Or page.CheckBox55.Checked)
    End Sub

    <Test>
    Public Sub SearchEngineTogglesAndHomePageAreSavedAndUsed()
        page.CreateControl()
        page.RadioButton8.Checked = True
        Assert.AreEqual("ddg", UserSettings.srchEngine)
        StringAssert.StartsWith("https://duckduckgo.com/", Functions.returnSearchStr("polar bears"), "the omnibar searches with the new engine")
        page.ToggleSwitch9.Checked = Not UserSettings.maxTabs
        Assert.AreEqual(page.ToggleSwitch9.Checked, UserSettings.maxTabs)
        page.setHomePage(" https://example.org/ ")
        Assert.AreEqual("https://example.org/", page.Label46.Text)
        UserSettings.srchEngine = "eco" : UserSettings.homePage = ""
        UserSettings.Load()
        Assert.AreEqual("ddg", UserSettings.srchEngine)
        Assert.AreEqual("https://example.org/", UserSettings.homePage)
    End Sub
End Class

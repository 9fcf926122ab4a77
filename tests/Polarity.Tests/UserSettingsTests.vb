Imports System.IO

''' <summary>
''' Each test changes the shared UserSettings values and the preferences.ini file in the temporary
''' config folder that ConfigFolderFixture makes for it.
''' </summary>
<TestFixture>
Public Class UserSettingsTests
    Inherits ConfigFolderFixture

    ''' <summary>
    ''' Puts the shared settings back after every test, so a value set here cannot leak into later
    ''' tests that read UserSettings.
    ''' </summary>
    <TearDown>
    Public Sub RestoreSettings()
        UserSettings.homePage = "https://www.ecosia.org/" : UserSettings.maxTabsNum = 10 : UserSettings.srchEngine = "eco"
        UserSettings.blockPopups = True : UserSettings.closeMode = "askMe" : UserSettings.websec = False
        UserSettings.proxyPass = ""
    End Sub

    <Test>
    Public Sub SaveThenLoadGivesBackTheValues()
        UserSettings.homePage = "https://example.org/"
        UserSettings.maxTabsNum = 7
        UserSettings.srchEngine = "ddg"
        UserSettings.blockPopups = False
        UserSettings.closeMode = "alwaysSave"
        UserSettings.websec = True
        ' Leading and trailing spaces and a pipe check that Save and Load keep the password
        ' exactly as given.
        UserSettings.proxyPass = " pass|word "
        UserSettings.Save()
        Assert.IsTrue(File.Exists(Path.Combine(dir, "preferences.ini")))

        ' Every value is overwritten before Load, so the asserts below can only pass if Load
        ' really read them back from the file.
        UserSettings.homePage = "x" : UserSettings.maxTabsNum = 1 : UserSettings.srchEngine = "eco" : UserSettings.proxyPass = "x"
        UserSettings.blockPopups = True : UserSettings.closeMode = "askMe" : UserSettings.websec = False
        Assert.IsTrue(UserSettings.Load())
        Assert.AreEqual("https://example.org/", UserSettings.homePage)
        Assert.AreEqual(7, UserSettings.maxTabsNum)
        Assert.AreEqual("ddg", UserSettings.srchEngine)
        Assert.IsFalse(UserSettings.blockPopups)
        Assert.AreEqual("alwaysSave", UserSettings.closeMode)
        Assert.IsTrue(UserSettings.websec)
        Assert.AreEqual(" pass|word ", UserSettings.proxyPass)
    End Sub

    <Test>
    Public Sub BadLinesKeepTheCurrentValues()
        ' Each line is bad in a different way: a non-boolean, a non-number, an unknown close mode,
        ' an empty value and an unknown key; only the last line is valid.
        File.WriteAllText(Path.Combine(dir, "preferences.ini"),
            "blockPopups=banana" & vbCrLf & "maxTabsNum=abc" & vbCrLf & "closeMode=sometimes" & vbCrLf & "homePage=" & vbCrLf & "noSuchKey=1" & vbCrLf & "websecurity=True" & vbCrLf)
        UserSettings.blockPopups = True : UserSettings.maxTabsNum = 10 : UserSettings.closeMode = "askMe" : UserSettings.homePage = "https://www.ecosia.org/"
        Assert.IsTrue(UserSettings.Load())
        Assert.IsTrue(UserSettings.blockPopups)
        Assert.AreEqual(10, UserSettings.maxTabsNum)
        Assert.AreEqual("askMe", UserSettings.closeMode)
        Assert.AreEqual("https://www.ecosia.org/", UserSettings.homePage)
        Assert.IsTrue(UserSettings.websec, "a good line after bad ones is still read")
    End Sub

    <Test>
    Public Sub MissingFileLoadsNothing()
        ' The config folder starts empty, so with no preferences.ini to read, Load returns False.
        Assert.IsFalse(UserSettings.Load())
    End Sub
End Class

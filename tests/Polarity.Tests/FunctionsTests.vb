''' <summary>
''' Checks how Functions.returnSearchStr turns omnibar text into a URL. A search term goes into the
''' query of the engine that UserSettings.srchEngine names, with its space encoded as %20. An
''' address comes back as an address. The teardown puts the shared srchEngine back to "eco", so no
''' later test inherits the engine a case set.
''' </summary>
<TestFixture>
Public Class FunctionsTests

    <TearDown>
    Public Sub RestoreEngine()
        UserSettings.srchEngine = "eco"
    End Sub

    ' Each engine the settings page offers, and an unknown code, which searches with Ecosia.
    <TestCase("eco", "https://www.ecosia.org/search?q=polar%20bears")>
    <TestCase("ggl", "https://www.google.com/search?q=polar%20bears")>
    <TestCase("bng", "https://www.bing.com/search?q=polar%20bears")>
    <TestCase("ddg", "https://duckduckgo.com/?q=polar%20bears")>
    <TestCase("yah", "https://search.yahoo.com/search?p=polar%20bears")>
    <TestCase("ydx", "https://yandex.com/search/?text=polar%20bears")>
    <TestCase("stp", "https://www.startpage.com/do/search?query=polar%20bears")>
    <TestCase("nope", "https://www.ecosia.org/search?q=polar%20bears")>
    Public Sub SearchTermGoesToTheChosenEngine(engine As String, expected As String)
        UserSettings.srchEngine = engine
        Assert.AreEqual(expected, Functions.returnSearchStr("polar bears"))
    End Sub

    <TestCase("example.com", "http://example.com")>
    <TestCase("https://example.com/a b", "https://example.com/a b")>
    <TestCase("C:\temp", "C:\temp")>
    Public Sub AddressIsOpenedAsAnAddress(text As String, expected As String)
        UserSettings.srchEngine = "ggl"
        Assert.AreEqual(expected, Functions.returnSearchStr(text))
    End Sub
End Class

<TestFixture>
Public Class ExButtonTests

    ' ExButton raises Load when the button is first created, which runs MostRecentItem's handler:
    ' the first letter of its name (or "-"), white text on a dark colour and gray on a light one.
    <TestCase("polarity", "Navy", "P", "White")>
    <TestCase("", "LightYellow", "-", "DimGray")>
    Public Sub LoadRunsMostRecentItemHandler(name As String, colour As String, text As String, fore As String)
        Using item As New MostRecentItem With {.Name = name, .args = Color.FromName(colour)}
            item.CreateControl()
            Assert.AreEqual(text, item.Text)
            Assert.AreEqual(Color.FromName(colour).ToArgb, item.BackColor.ToArgb)
            Assert.AreEqual(Color.FromName(fore).ToArgb, item.ForeColor.ToArgb)
        End Using
    End Sub
End Class

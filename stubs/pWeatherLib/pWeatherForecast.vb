' Stand-in for the weather service's client library (pWeatherLib) that TrayApp calls: it reads an
' RSS weather feed (rss/channel/item/title and the item's condition element with temp and code
' attributes) from the address named by the app setting "pWeatherFeed" (TrayApp.exe.config) or else
' the environment variable PWEATHER_FEED: a file path or URL where {0} stands for the ZIP code and
' {1} for the unit letter (f or c). There is no built-in address.
Imports System.Globalization
Imports System.Xml

Namespace pWeatherLib
    Public Class pWeatherForecast
        Public Enum temperatureUnit
            Fahrenheit
            Celsius
        End Enum

        Public rss As New RssFeed

        Public Sub New(ByVal zip As String, ByVal unit As temperatureUnit)
            Dim address As String = Configuration.ConfigurationManager.AppSettings("pWeatherFeed")
            If String.IsNullOrEmpty(address) Then address = Environment.GetEnvironmentVariable("PWEATHER_FEED")
            If String.IsNullOrEmpty(address) Then Throw New InvalidOperationException("No weather feed address: set pWeatherFeed or PWEATHER_FEED.")
            Dim doc As New XmlDocument
            doc.Load(String.Format(address, Uri.EscapeDataString(If(zip, "")), If(unit = temperatureUnit.Celsius, "c", "f")))
            Dim item As XmlNode = doc.SelectSingleNode("/rss/channel/item")
            Dim cond As XmlNode = item.SelectSingleNode("*[local-name()='condition']")
            rss.channel.item.title = item.SelectSingleNode("title").InnerText
            rss.channel.item.condition.temp = Double.Parse(cond.Attributes("temp").Value, CultureInfo.InvariantCulture)
            rss.channel.item.condition.codeEnum = Integer.Parse(cond.Attributes("code").Value, CultureInfo.InvariantCulture)
        End Sub

        Public Class RssFeed
            Public channel As New RssChannel
        End Class

        Public Class RssChannel
            Public item As New RssItem
        End Class

        Public Class RssItem
            Public title As String
            Public condition As New RssCondition
        End Class

        Public Class RssCondition
            Public temp As Double
            Public codeEnum As Integer
        End Class
    End Class
End Namespace

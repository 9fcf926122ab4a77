' Styles the menu panel when it loads. Eleven buttons get the AppletPrimary button scheme. Four
' labels and twelve other buttons get their text color from TextForeColor, so no control is in
' both groups. TextForeColor is parsed by ColorTranslator.FromHtml once per control. It must
' therefore be a string that FromHtml accepts, such as a "#RRGGBB" value or a known color name, or
' the load handler throws.
Partial Public Class MenuPanel
    Inherits System.Windows.Forms.UserControl

    Private Async Sub MainMenu_Load() Handles MyBase.Load
        Button8.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button9.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button26.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button10.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button14.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button16.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button17.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button18.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button21.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button20.ButtonScheme = ExButton.ButtonType.AppletPrimary
        Button19.ButtonScheme = ExButton.ButtonType.AppletPrimary


        Label1.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Label2.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Label3.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Label4.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button13.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button7.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button4.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button1.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button11.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button12.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button2.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button15.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button3.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button6.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button22.ForeColor = ColorTranslator.FromHtml(TextForeColor)
        Button5.ForeColor = ColorTranslator.FromHtml(TextForeColor)

    End Sub



End Class

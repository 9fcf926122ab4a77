''' <summary>
''' The browser's own message dialog (it stands in for System.Windows.Forms.MessageBox in this
''' project): a title, the message, an icon for its state and the buttons the caller asks for.
''' </summary>
Public Class MessageBox
    Inherits Form

    Public Enum MessageBoxState
        Fatal
        Info
        Warning
    End Enum

    ''' <summary>
    ''' Shows the dialog modally and returns OK for the button named buttonText, Cancel for the
    ''' Cancel button (shown when showCancel is set) or for closing the window. flag2 is False at
    ''' every caller and changes nothing.
    ''' </summary>
    Public Shared Function showMessage(title As String, message As String, state As MessageBoxState, buttonText As String, Optional showCancel As Boolean = False, Optional flag2 As Boolean = False, Optional owner As Object = Nothing) As DialogResult
        Using box As New MessageBox(title, message, state, buttonText, showCancel)
            Dim o As IWin32Window = TryCast(owner, IWin32Window)
            Return If(o Is Nothing, box.ShowDialog(), box.ShowDialog(o))
        End Using
    End Function

    Private Sub New(title As String, message As String, state As MessageBoxState, buttonText As String, showCancel As Boolean)
        Text = title
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False : ShowInTaskbar = False
        BackColor = Color.White
        ForeColor = ColorTranslator.FromHtml(UserSettings.textForeColor)
        Font = New Font("Segoe UI", 9.0!)
        ClientSize = New Size(420, 100)

        Dim icon As Icon = If(state = MessageBoxState.Fatal, SystemIcons.Error, If(state = MessageBoxState.Warning, SystemIcons.Warning, SystemIcons.Information))
        Controls.Add(New PictureBox With {.Image = icon.ToBitmap(), .Location = New Point(16, 16), .Size = New Size(32, 32), .SizeMode = PictureBoxSizeMode.Zoom})
        Dim lblTitle As New Label With {.Text = title, .Font = New Font("Segoe UI", 12.0!), .AutoSize = True, .Location = New Point(60, 14)}
        Dim lblMessage As New Label With {.Text = message, .Location = New Point(62, 44)}
        lblMessage.Size = TextRenderer.MeasureText(message, Font, New Size(340, 0), TextFormatFlags.WordBreak)
        lblMessage.Width = 340
        Controls.Add(lblTitle)
        Controls.Add(lblMessage)

        Dim top As Integer = Math.Max(64, lblMessage.Bottom + 16)
        Dim btnOK As New Button With {.Text = buttonText, .DialogResult = DialogResult.OK, .FlatStyle = FlatStyle.System, .Size = New Size(88, 28)}
        Dim btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .FlatStyle = FlatStyle.System, .Size = New Size(88, 28), .Visible = showCancel}
        btnCancel.Location = New Point(ClientSize.Width - 16 - btnCancel.Width, top)
        btnOK.Location = New Point(If(showCancel, btnCancel.Left - 8, ClientSize.Width - 16) - btnOK.Width, top)
        Controls.Add(btnOK)
        Controls.Add(btnCancel)
        AcceptButton = btnOK
        CancelButton = If(showCancel, btnCancel, btnOK)
        ClientSize = New Size(ClientSize.Width, top + btnOK.Height + 14)
    End Sub
End Class

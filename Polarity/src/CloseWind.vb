''' <summary>
''' Asks how to close when closeMode is "askMe": Button1 saves the tabs for the next start,
''' Button2 discards them (pinned tabs stay), Button3 cancels. MainApplication's FormClosing does
''' the saving: the choice stands in for closeMode for this one close, and closeMode is put back
''' right after. Button2_Click is also called directly to close the program (forced
''' close, PolarSync); outside "askMe" it then closes as closeMode says.
''' </summary>
Public Class CloseWind
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        closeWith("alwaysSave")
    End Sub

    Public Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        closeWith("alwaysDiscard")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub closeWith(mode As String)
        Dim main As MainApplication = My.Forms.MainApplication
        Dim chosen As String = UserSettings.closeMode
        If chosen = "askMe" Then
            UserSettings.closeMode = mode
            ' Runs after MainApplication's own FormClosing handler has saved or discarded the tabs
            ' (FormClosed is never reached: that handler ends the process).
            Dim restore As FormClosingEventHandler = Nothing
            restore = Sub()
                          RemoveHandler main.FormClosing, restore
                          UserSettings.closeMode = chosen
                          UserSettings.Save()
                      End Sub
            AddHandler main.FormClosing, restore
        End If
        MainApplication.canclose = True
        If Modal Then
            ' Called from inside FormClosing: the window closes once that handler has returned (a close
            ' run while this dialog's own loop still turns would skip FormClosing and save nothing).
            Close()
            Dim later As New Timer With {.Interval = 10}
            AddHandler later.Tick, Sub()
                                       If Modal Then Return
                                       later.Dispose()
                                       main.Close()
                                   End Sub
            later.Start()
        Else
            main.Close()
        End If
    End Sub
End Class

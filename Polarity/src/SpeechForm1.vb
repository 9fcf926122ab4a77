' Gives the browser speech through SAPI: text-to-speech and shared dictation whose recognised
' phrases become browser commands. The first start builds a shared recognition context and
' dictation grammar and keeps them in module fields. Stop and later starts reuse those same
' fields. Each recognised phrase raises OnReco. A fixed phrase list maps to tab or window actions;
' any other phrase is searched for in the selected browser tab.
Option Compare Text

Imports SpeechLib

Imports System.Runtime.InteropServices.Marshal

Module SpeechForm1

    ''' <summary>
    ''' Declared WithEvents so OnReco's Handles clause takes effect once a context is assigned.
    ''' </summary>
    Private WithEvents RecoContext As SpSharedRecoContext 'recognition context
    Private Grammar As ISpeechRecoGrammar                 'grammar
    ''' <summary>
    ''' Grows by the phrase length plus one after each recognition and is never reset. For example,
    ''' "go back" adds 8.
    ''' </summary>
    Private CharCount As Integer                          'character count

    Public Sub SpeechLibrary_TextToSpeech(ByVal TextToSpeak As Object)
        ' Late binding creates a new SAPI voice for each call.
        Dim SpeechSynthesizer = CreateObject("sapi.spvoice")
        SpeechSynthesizer.Speak(TextToSpeak)
    End Sub

    Public Sub SpeechLibrary_StopSpeechRecognition()
        Try
            ' Before the first start, Grammar is Nothing; the resulting exception is swallowed, so
            ' stopping does nothing.
            Grammar.DictationSetState(SpeechRuleState.SGDSInactive)
        Catch : End Try
    End Sub

    Public Sub SpeechLibrary_StartSpeechRecognition()
        Try
            ' The context and grammar are stored only after DictationLoad succeeds, so a failed
            ' setup leaves RecoContext Nothing and the next start tries again.
            If RecoContext Is Nothing Then
                Dim context As New SpSharedRecoContext
                Dim dictation As ISpeechRecoGrammar = context.CreateGrammar(1)
                dictation.DictationLoad()
                Grammar = dictation
                RecoContext = context
            End If
            ' The beep signals that dictation is about to become active.
            Beep()
            Grammar.DictationSetState(SpeechRuleState.SGDSActive)
        Catch : End Try
    End Sub

    Private Sub OnReco(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal RecognitionType As SpeechRecognitionType, ByVal Result As ISpeechRecoResult) Handles RecoContext.Recognition
        Dim txt As String
        ' A fresh empty TextBox is used for each phrase, so after the insertion its Text is just
        ' the lowercased phrase.
        Dim textbox As New TextBox
        txt = Result.PhraseInfo.GetText
        textbox.SelectionStart = CharCount
        textbox.SelectedText = txt.ToLower
        CharCount = CharCount + 1 + Len(txt)
        txt = textbox.Text
        ' Phrases are already lowercased, and Option Compare Text also makes these = tests ignore
        ' case.
        If txt = "go back" Then
            If TypeOf MainApplication.TabContainer.getSelectedTab.AssociatedInstance Is BrowserApplication Then DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GoBack()
            Beep()
        ElseIf txt = "go forward" Then
            If TypeOf MainApplication.TabContainer.getSelectedTab.AssociatedInstance Is BrowserApplication Then DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GoForward()
            Beep()
        ElseIf txt = "new instance" Then
            MainApplication.TabContainer.AddTab(Constants.GLOBAL_CONF_FOLDER & "\new_tab.html", True, MainApplication.TabContainer.TabCount)
            Beep()
        ElseIf txt = "remove instance" Then
            ' Only a BrowserApplication tab is removed, and never the last tab. Its browser hook
            ' is disposed before the tab is removed.
            If MainApplication.TabContainer.TabCount <> 1 Then
                If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                    DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Dispose()
                    MainApplication.TabContainer.RemoveTab(MainApplication.TabContainer.getSelectedIndex)
                End If
            End If
            Beep()
        ElseIf txt = "refresh instance" Then
            If TypeOf MainApplication.TabContainer.getSelectedTab.AssociatedInstance Is BrowserApplication Then DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.Reload()
            Beep()
        ElseIf txt = "home page" Then
            Beep()
        ElseIf txt = "close polarity" Then
            MainApplication.Close()
            Beep()
        ElseIf txt = "show console" Then
            CLI.Show()
            Beep()
        ElseIf txt = "close console" Then
            Try
                CLI.Close()
            Catch ex As Exception : End Try
            Beep()
        Else
            ' Any unmatched phrase goes into the address box and is passed to returnSearchStr to
            ' build the address to open. On a tab that is not a browser, the phrase only produces
            ' a beep.
            If TypeOf MainApplication.TabContainer.getSelectedTab.AssociatedInstance Is BrowserApplication Then
                DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).WaterMarkTextBox1.Text = textbox.Text
                Dim url As String = returnSearchStr(textbox.Text)
                DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate(url)
            End If
            Beep()
        End If
        textbox.Dispose()
    End Sub

End Module

' Stands in for the SAPI speech COM library (SpeechLib). Speech is a device, so this is a plain stand-in:
' SpVoice.Speak records what it is given (and says it through espeak-ng where that is installed) and also
' answers CreateObject("SAPI.SpVoice"); recognition keeps its grammars' dictation state, and with no
' microphone a phrase is handed in through SpSharedRecoContext.EmulateRecognition, which raises Recognition
' as a heard phrase would while dictation is active.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices

Namespace SpeechLib
    Public Enum SpeechRuleState
        SGDSInactive = 0
        SGDSActive = 1
    End Enum

    Public Enum SpeechRecognitionType
        SRTStandard = 0
        SRTEmulated = 2
    End Enum

    <ComVisible(True), ProgId("SAPI.SpVoice")>
    Public Class SpVoice
        ''' <summary>Every text any voice was asked to say, in order.</summary>
        Public Shared ReadOnly Spoken As New List(Of String)

        ''' <summary>Says the text; flag 1 (SVSFlagsAsync) returns at once, otherwise it waits until speaking ends.</summary>
        Public Function Speak(text As String, Optional flags As Integer = 0) As Integer
            SyncLock Spoken
                Spoken.Add(text)
            End SyncLock
            Dim exe = (If(Environment.GetEnvironmentVariable("PATH"), "")).Split(Path.PathSeparator).Select(Function(d) Path.Combine(d, "espeak-ng")).FirstOrDefault(AddressOf File.Exists)
            If exe IsNot Nothing AndAlso Not String.IsNullOrEmpty(text) Then
                Dim p = Process.Start(New ProcessStartInfo(exe) With {.UseShellExecute = False, .RedirectStandardInput = True})
                p.StandardInput.Write(text) : p.StandardInput.Close()
                If (flags And 1) = 0 Then p.WaitForExit()
            End If
            Return 1
        End Function
    End Class

    Public Interface ISpeechPhraseInfo
        Function GetText(Optional startElement As Integer = 0, Optional elements As Integer = -1, Optional useReplacements As Boolean = True) As String
    End Interface

    Public Interface ISpeechRecoResult
        ReadOnly Property PhraseInfo As ISpeechPhraseInfo
    End Interface

    Public Interface ISpeechRecoGrammar
        Sub DictationLoad(Optional topicName As String = "", Optional loadOption As Integer = 0)
        Sub DictationSetState(state As SpeechRuleState)
    End Interface

    Public Class SpSharedRecoContext
        Public Event Recognition(StreamNumber As Integer, StreamPosition As Object, RecognitionType As SpeechRecognitionType, Result As ISpeechRecoResult)
        Private ReadOnly grammars As New List(Of Grammar)
        Private stream As Integer

        Public Function CreateGrammar(Optional grammarId As Object = 0) As ISpeechRecoGrammar
            Dim g As New Grammar
            grammars.Add(g)
            Return g
        End Function

        ''' <summary>Hands in a phrase as if it had been heard: raised only while a grammar has dictation loaded and active.</summary>
        Public Sub EmulateRecognition(text As String)
            If Not grammars.Any(Function(g) g.Loaded AndAlso g.State = SpeechRuleState.SGDSActive) Then Return
            stream += 1
            RaiseEvent Recognition(stream, 0, SpeechRecognitionType.SRTEmulated, New Phrase(text))
        End Sub

        Private Class Grammar
            Implements ISpeechRecoGrammar
            Public Loaded As Boolean, State As SpeechRuleState

            Public Sub DictationLoad(Optional topicName As String = "", Optional loadOption As Integer = 0) Implements ISpeechRecoGrammar.DictationLoad
                Loaded = True
            End Sub

            Public Sub DictationSetState(state As SpeechRuleState) Implements ISpeechRecoGrammar.DictationSetState
                Me.State = state
            End Sub
        End Class

        Private Class Phrase
            Implements ISpeechRecoResult, ISpeechPhraseInfo
            Private ReadOnly words As String()

            Public Sub New(text As String)
                words = text.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            End Sub

            Public ReadOnly Property PhraseInfo As ISpeechPhraseInfo Implements ISpeechRecoResult.PhraseInfo
                Get
                    Return Me
                End Get
            End Property

            ''' <summary>The words from startElement on, elements of them (-1: all the rest).</summary>
            Public Function GetText(Optional startElement As Integer = 0, Optional elements As Integer = -1, Optional useReplacements As Boolean = True) As String Implements ISpeechPhraseInfo.GetText
                Return String.Join(" ", words.Skip(startElement).Take(If(elements < 0, words.Length, elements)))
            End Function
        End Class
    End Class
End Namespace

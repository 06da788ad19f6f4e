' Stand-in for System.Speech, Windows' speech engine, which Mono does not have: the members the
' program calls, saying the text through espeak-ng.
Namespace Global.System.Speech.Synthesis

    Public Class SpeechSynthesizer
        Implements IDisposable

        ''' <summary>
        ''' -10 (slowest) to 10 (fastest) around the normal speed 0.
        ''' </summary>
        Public Property Rate As Integer

        ''' <summary>
        ''' Says the text and returns when it has been said. Rate maps onto espeak-ng's words a
        ''' minute: 0 is its default of 175, 10 three times as fast and -10 a third.
        ''' </summary>
        Public Sub Speak(ByVal textToSpeak As String)
            Dim startInfo As New ProcessStartInfo("espeak-ng", "-s " & CInt(175 * Math.Pow(3, Rate / 10)))
            startInfo.UseShellExecute = False
            startInfo.RedirectStandardInput = True
            Using espeak As Process = Process.Start(startInfo)
                espeak.StandardInput.Write(textToSpeak)
                espeak.StandardInput.Close()
                espeak.WaitForExit()
            End Using
        End Sub

        ''' <summary>
        ''' Holds nothing between calls: each Speak's espeak-ng has ended when it returns.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

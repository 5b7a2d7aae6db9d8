' Stand-in for SmartSense's speech program: reads the file "Text" in the working folder and speaks
' it with espeak-ng. There is no sound device here, so the speech goes into Text.wav beside it.
Module SpeechSynthesis
    Sub Main()
        Dim p As Process = Process.Start(New ProcessStartInfo("espeak-ng", "-f Text -w Text.wav") With {.UseShellExecute = False})
        p.WaitForExit()
    End Sub
End Module

Public Class AvvioTest

    ' Avvia il programma come il README (mono …exe): un avvio fallito termina il processo.
    <Fact>
    Public Sub IlProgrammaApreLaFinestraESiMantieneAperto()
        ' CodeBase e non Location: xunit esegue da una copia shadow senza le dipendenze del programma.
        Dim exe As String = New Uri(GetType(frmConverter).Assembly.CodeBase).LocalPath
        Dim avvio As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        Using programma As Process = Process.Start(avvio)
            Dim terminato As Boolean = programma.WaitForExit(5000)
            If Not terminato Then programma.Kill()
            Assert.False(terminato, programma.StandardError.ReadToEnd())
        End Using
    End Sub

End Class

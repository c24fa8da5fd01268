Imports RegistrazioneIntrastat2022

''' <summary>
''' Checks the licence against the local activation server, against no server at all, and through
''' the whole program.
''' </summary>
Public Class LicenzaTest
    Implements IDisposable

    ''' <summary>
    ''' Read as xUnit builds the instance for each test; if no value was stored, Dispose writes back
    ''' an empty one.
    ''' </summary>
    Private ReadOnly ConnessionePrima As String = GetSetting("Intrastat2022", "Costanti", "Connessione")

    ' Leaves the settings as the test found them.
    Public Sub Dispose() Implements IDisposable.Dispose
        DeleteSetting("Intrastat2022", "Costanti", "ServizioAttivazioni")
        SaveSetting("Intrastat2022", "Costanti", "Connessione", ConnessionePrima)
    End Sub

    ''' <summary>
    ''' Stores the local server's address on Porta, starts the check and waits at most 30 seconds,
    ''' so a missing answer fails the assertion instead of hanging the test.
    ''' </summary>
    Private Shared Function Verifica(Porta As Integer) As clsRegistrazioneInra2022
        SaveSetting("Intrastat2022", "Costanti", "ServizioAttivazioni", "http://localhost:" & Porta & "/ServizioAttivazioniIntra2022.asmx")
        Dim Registrazione As New clsRegistrazioneInra2022
        Registrazione.ControlloAttivazione()
        Dim Limite As Date = Now.AddSeconds(30)
        Do While Not Registrazione.FinitoAttivazione AndAlso Now < Limite
            ' Pumps messages so a completion event posted back to this thread can run.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Registrazione.FinitoAttivazione)
        Return Registrazione
    End Function

    <Fact>
    Public Sub ControlloAttivazione_IlServizioRifiuta_NessunaLicenza()
        Dim Porta As Integer = PortaLibera()
        Using Servizio As Process = AvviaServizio(Porta)
            Try
                Assert.False(Verifica(Porta).PresenzaLicenza)
            Finally
                Servizio.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ControlloAttivazione_NessunServizioInAscolto_NessunaLicenza()
        ' Nothing listens on a port PortaLibera has just released, so the call fails and the
        ' handler counts that error as no licence.
        Assert.False(Verifica(PortaLibera()).PresenzaLicenza)
    End Sub

    <Fact>
    Public Sub Programma_SenzaLicenza_TerminaDopoIlControllo()
        Dim Porta As Integer = PortaLibera()
        Dim Database As String = IO.Path.GetTempFileName()
        SaveSetting("Intrastat2022", "Costanti", "ServizioAttivazioni", "http://localhost:" & Porta & "/ServizioAttivazioniIntra2022.asmx")
        ' GetTempFileName creates the file, so this database path exists.
        SaveSetting("Intrastat2022", "Costanti", "Connessione", Database)
        Dim Prima As Integer = RigheLog()
        Using Servizio As Process = AvviaServizio(Porta)
            Try
                Dim Info As New ProcessStartInfo("mono", "Intrastat2022.exe") With {
                    .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False}
                ' Mono maps the backslashes in the program's paths, so the log lands where FileLog
                ' looks.
                Info.EnvironmentVariables("MONO_IOMAP") = "all"
                Using Programma As Process = Process.Start(Info)
                    Dim Finito As Boolean = Programma.WaitForExit(60000)
                    If Not Finito Then Programma.Kill()
                    Assert.True(Finito, "the program did not end after the refusal")
                End Using
            Finally
                Servizio.Kill()
            End Try
        End Using
        ' One access was logged, and the stored database path is unchanged.
        Assert.Equal(Prima + 1, RigheLog())
        Assert.Equal(Database, GetSetting("Intrastat2022", "Costanti", "Connessione"))
    End Sub
End Class

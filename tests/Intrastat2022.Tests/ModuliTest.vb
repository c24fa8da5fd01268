Imports Intrastat2022

Public Class ModuliTest
    <Fact>
    Public Sub LanciaLogDiAccesso_AggiungeUnaRigaConUtenteEComputer()
        ' Counted first, since the log keeps lines from earlier runs.
        Dim Prima As Integer = RigheLog()
        LanciaLogDiAccesso()
        Dim Righe As String() = IO.File.ReadAllLines(FileLog())
        Assert.Equal(Prima + 1, Righe.Length)
        Assert.EndsWith(Environment.UserName & vbTab & Environment.MachineName, Righe.Last())
    End Sub

    <Fact>
    Public Sub Conversioni_RegistraLaReleaseInUso()
        ' An older stored release must be replaced by the running one, whose first three version
        ' parts are expected to read 1.0.0.
        SaveSetting("Intrastat2022", "Costanti", "Rel", "0.9.0")
        Assert.True(Conversioni())
        Assert.Equal("1.0.0", GetSetting("Intrastat2022", "Costanti", "Rel"))
    End Sub

    <Fact>
    Public Sub GestioneERRORE_ServerGiu_MostraIlMessaggioEDaN()
        Dim Risultato As String = ""
        ' Uses the code ADODB.Connection.Open throws for a missing database file: OK closes the
        ' single box, captioned as a network or disk error, and N is expected.
        Dim Chiusi = RispondiAiModali(Sub() Risultato = GestioneERRORE(-2147467259, "Connessione persa", "Prova"), DialogResult.OK)
        Assert.Equal("N", Risultato)
        Assert.Single(Chiusi)
        Assert.EndsWith("|Errore di rete o disco", Chiusi(0))
    End Sub

    <Fact>
    Public Sub GestioneERRORE_AltroErrore_RispostaSiDaY()
        Dim Risultato As String = ""
        ' Any other code is expected to reach the error-report box, where Yes gives Y.
        Dim Chiusi = RispondiAiModali(Sub() Risultato = GestioneERRORE(5, "Argomento non valido", "Prova"), DialogResult.Yes)
        Assert.Equal("Y", Risultato)
        Assert.Single(Chiusi)
        Assert.EndsWith("|Segnalazione errore", Chiusi(0))
    End Sub
End Class

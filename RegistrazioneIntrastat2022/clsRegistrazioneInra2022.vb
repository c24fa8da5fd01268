Namespace Global.RegistrazioneIntrastat2022
    ''' <summary>
    ''' Asks the activation service whether this installation holds a licence. FinitoAttivazione
    ''' turns True once the answer, or its failure, has come back.
    ''' </summary>
    Public Class clsRegistrazioneInra2022
        Public FinitoAttivazione As Boolean
        Public PresenzaLicenza As Boolean
        Private WithEvents Servizio As ServizioAttivazioniIntra2022.ServizioAttivazioniIntra2022

        Public Sub ControlloAttivazione()
            FinitoAttivazione = False
            PresenzaLicenza = False
            Servizio = New ServizioAttivazioniIntra2022.ServizioAttivazioniIntra2022
            Servizio.VerificaLicenzaAsync(GetSetting("Intrastat2022", "Costanti", "CodiceLicenza", ""), Environment.MachineName)
        End Sub

        Private Sub Servizio_VerificaLicenzaCompleted(sender As Object, e As ServizioAttivazioniIntra2022.VerificaLicenzaCompletedEventArgs) Handles Servizio.VerificaLicenzaCompleted
            ' An error or a cancel counts as no licence.
            PresenzaLicenza = e.Error Is Nothing AndAlso Not e.Cancelled AndAlso e.Result
            FinitoAttivazione = True
        End Sub
    End Class
End Namespace

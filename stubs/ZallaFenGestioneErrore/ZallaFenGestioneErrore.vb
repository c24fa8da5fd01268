' Stand-in for the maker's error-reporting component, which is not to be had: it shows the
' report and asks whether to go on (Yes "Y", No "N"). It sends nothing anywhere.
Namespace ZallaFenGestioneErrore
    Public Class clsZallaFenGestioneErrore
        Public Function GestioneErroreRest_Y_N(Testo As String) As String
            If MsgBox(Testo & vbCr & vbCr & "Continuare?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Segnalazione errore") = MsgBoxResult.Yes Then
                Return "Y"
            End If
            Return "N"
        End Function
    End Class
End Namespace

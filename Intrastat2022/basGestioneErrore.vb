' Records an error either by warning and returning "N" for one numeric code, or by sending a text
' report to clsZallaFenGestioneErrore.GestioneErroreRest_Y_N. An "N" reply from that call ends the
' application; any other reply returns "Y".
Imports ZallaFenGestioneErrore

Module basGestioneErrore
    Public Function GestioneERRORE(Numero As Integer, Descrizione As String, Dadove As String, Optional ByVal SenzaMessaggio As Boolean = False) As String
        ' Set first, so an early exit or a caught exception returns "N".
        GestioneERRORE = "N"
        Dim clsGestioneErr As clsZallaFenGestioneErrore
        Dim strChiave As String
        '******************************************************************************************
        'Numero		-	Numero dell'errore
        'Descrizione	-	Descrive l'errore
        'Dadove		-	Indica dove si è verificato in forma estesa
        '******************************************************************************************
        Try
            ' This code returns before the report class is created, so nothing is sent on.
            If Numero = -2147467259 Then
                'Errore del server in poi (server down)
                MsgBox("Attenzione il server dati non è più in linea. Il programma verrà chiuso. (" & Dadove & " " & Descrizione & ").", MsgBoxStyle.Exclamation, "Errore di rete o disco")
                GestioneERRORE = "N"
                Exit Function
            End If
            clsGestioneErr = New clsZallaFenGestioneErrore
            ' The release comes from the stored setting, or "1.0.0" when none is saved; report
            ' lines are joined with vbCr.
            strChiave = clsGestioneErr.GestioneErroreRest_Y_N("Programma: Intrastat 2022 " & vbCr & _
            "Rel.: " & GetSetting("Intrastat2022", "Costanti", "Rel", "1.0.0") & vbCr & _
            "GestioneErrore: " & Dadove & vbCr & _
            "Errore: " & Numero & ", " & Descrizione & "")
            ' Only an exact "N" reply ends the program through End.
            If strChiave <> "N" Then
            Else
                GestioneERRORE = "N"
                End
                Exit Function
            End If
            GestioneERRORE = "Y"
            Exit Function
        Catch ex As Exception
            ' Shows a message only; the result stays "N".
            MsgBox("Errore imprevisto.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Controllo:")
        End Try
    End Function
End Module

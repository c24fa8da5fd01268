Module basPrincipale
    'Percorso del database, stringa di connessione e connessione aperta da frmStart
    Public CartellaDtb As String
    Public StringaConnessioneDB As String
    Public Base As New ADODB.Connection

    ''' <summary>
    ''' Appends date and time, user and computer to the access log in the program's data folder.
    ''' </summary>
    Public Sub LanciaLogDiAccesso()
        Dim PathAppoggio As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\ZallaFen\Intrastat2022\"
        Try
            IO.Directory.CreateDirectory(PathAppoggio)
            IO.File.AppendAllText(PathAppoggio & "LogAccessi.txt", Now.ToString("dd/MM/yyyy HH:mm:ss") & vbTab & Environment.UserName & vbTab & Environment.MachineName & vbCrLf)
        Catch ex As Exception
            GestioneERRORE(Err.Number, ex.Message, "LanciaLogDiAccesso")
        End Try
    End Sub

    ''' <summary>
    ''' Records under Costanti/Rel the release of the program now running, when the stored one
    ''' differs. False only when that fails.
    ''' </summary>
    Public Function Conversioni() As Boolean
        Try
            Dim Rel As String = My.Application.Info.Version.ToString(3)
            If GetSetting("Intrastat2022", "Costanti", "Rel", "") <> Rel Then
                SaveSetting("Intrastat2022", "Costanti", "Rel", Rel)
            End If
            Return True
        Catch ex As Exception
            GestioneERRORE(Err.Number, ex.Message, "Conversioni")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens a web or e-mail link with the system's handler: xdg-open outside Windows, where
    ''' Mono's Process.Start does not hand a link on.
    ''' </summary>
    Public Sub ApriLink(Link As String)
        Try
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start("xdg-open", Link)
            Else
                Process.Start(Link)
            End If
        Catch ex As Exception
            GestioneERRORE(Err.Number, ex.Message, "ApriLink")
        End Try
    End Sub
End Module

Imports Intrastat2022

Public Class SchermateTest
    ''' <summary>
    ''' Calls the protected OnKeyUp through reflection, raising KeyUp for F10 on the form without
    ''' real keyboard input.
    ''' </summary>
    Private Shared Sub PremiF10(f As Form)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(Keys.F10)})
    End Sub

    <Fact>
    Public Sub Splash_MostraTitoloVersioneECopyright()
        Using f As New frmStart
            f.Show()
            Assert.Equal("Intrastat 2022", f.ApplicationTitle.Text)
            Assert.Equal("Versione 1.0", f.Version.Text)
            Assert.Equal("Copyright Programmi Nord Srl", f.Copyright.Text)
            ' Without solvedex.cfg beside the program, the two default logos show and the
            ' alternative one stays hidden.
            Assert.True(f.PictureBoxOnda.Visible AndAlso f.PictureBoxJalvevio.Visible)
            Assert.False(f.PictureBoxSolvedex.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Splash_ConSolvedexCfg_MostraSoloIlLogoAlternativo()
        ' An empty file is enough; only its presence is tested.
        Dim Cfg As String = IO.Path.Combine(Application.StartupPath, "solvedex.cfg")
        IO.File.WriteAllText(Cfg, "")
        Try
            Using f As New frmStart
                f.Show()
                Assert.True(f.PictureBoxSolvedex.Visible)
                Assert.False(f.PictureBoxOnda.Visible OrElse f.PictureBoxJalvevio.Visible)
            End Using
        Finally
            ' Removed even on failure, so later tests see the default splash.
            IO.File.Delete(Cfg)
        End Try
    End Sub

    <Fact>
    Public Sub About_MostraVersioneELivelloSalvato_10SeManca()
        ' The level is kept under ZallaFenLiveUpdate, not under the program's own settings key.
        SaveSetting("ZallaFenLiveUpdate", "Intrastat2022", "Priorità", "7")
        Using f As New frmAbout
            f.Show()
            Assert.Equal("Versione 1.00 - Livello: 7", f.Version.Text)
            Assert.Equal(7, f.sldPriorita.Value)
            Assert.Equal("Intrastat 2022", f.ApplicationTitle.Text)
            Assert.Equal("Copyright Programmi Nord Srl", f.Copyright.Text)
        End Using
        ' With the key removed, the form falls back to level 10.
        DeleteSetting("ZallaFenLiveUpdate", "Intrastat2022", "Priorità")
        Using f As New frmAbout
            f.Show()
            Assert.Equal("Versione 1.00 - Livello: 10", f.Version.Text)
        End Using
    End Sub

    <Fact>
    Public Sub About_F10_MostraENascondeIlCursoreDellaPriorita()
        Using f As New frmAbout
            f.Show()
            ' The priority slider starts hidden, and each F10 toggles it.
            Assert.False(f.sldPriorita.Visible)
            PremiF10(f)
            Assert.True(f.sldPriorita.Visible)
            PremiF10(f)
            Assert.False(f.sldPriorita.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub About_OkSalvaIlLivelloSoloConLaChiaveDiPriorita()
        SaveSetting("ZallaFenLiveUpdate", "Intrastat2022", "Priorità", "9")
        ' Each pair is the key typed into the modal's text box and the level then expected: a
        ' wrong key leaves 9, while LIVEUPDATE stores the slider's 4.
        For Each Prova In {("SBAGLIATA", "9"), ("LIVEUPDATE", "4")}
            Using f As New frmAbout
                f.Show()
                PremiF10(f)
                f.sldPriorita.Value = 4
                ' The helper answers each modal with OK after typing the key into its text box.
                Dim Chiusi = RispondiAiModali(Sub() f.cmdOK.PerformClick(), DialogResult.OK, Prova.Item1)
                Assert.Equal(Prova.Item2, GetSetting("ZallaFenLiveUpdate", "Intrastat2022", "Priorità"))
                ' Two modal forms open either way, and the second is captioned Priorità.
                Assert.Equal(2, Chiusi.Count)
                Assert.EndsWith("|Priorità", Chiusi(1))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub About_Informazioni_ApreIlSitoColGestoreDiSistema()
        Dim Cartella As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "GestoreLink")).FullName
        Dim Registro As String = IO.Path.Combine(Cartella, "aperti.txt")
        IO.File.Delete(Registro)
        ' A shell script named xdg-open that appends its first argument to aperti.txt; on Unix,
        ' ApriLink hands links to xdg-open.
        IO.File.WriteAllText(IO.Path.Combine(Cartella, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> " & Registro & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(Cartella, "xdg-open")).WaitForExit()
        Dim Path As String = Environment.GetEnvironmentVariable("PATH")
        ' Put first on PATH, so this script is found before the system's one.
        Environment.SetEnvironmentVariable("PATH", Cartella & ":" & Path)
        Try
            Using f As New frmAbout
                f.Show()
                ' No modal form may open while the link is handed on.
                Assert.Empty(RispondiAiModali(Sub() f.cmdInformazioni.PerformClick(), DialogResult.Yes))
            End Using
            ' The script runs in its own process, so its file may appear only later.
            Dim Limite As Date = Now.AddSeconds(10)
            Do Until IO.File.Exists(Registro) OrElse Now > Limite
                Threading.Thread.Sleep(50)
            Loop
            Assert.Equal({"https://www.programminord.example"}, IO.File.ReadAllLines(Registro))
        Finally
            ' Restores PATH even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", Path)
        End Try
    End Sub

    <Fact>
    Public Sub InputAzienda_InformazioniApreAbout()
        Using f As New frmInputAzienda
            f.Show()
            Dim Chiusi = RispondiAiModali(Sub() f.cmdInformazioni.PerformClick(), DialogResult.OK)
            ' The only modal form opened is frmAbout, with the program title as its caption.
            Assert.Equal({"frmAbout|Intrastat 2022"}, Chiusi)
        End Using
    End Sub
End Class

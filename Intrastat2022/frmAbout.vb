Public Class frmAbout

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        If IO.File.Exists(Application.StartupPath & "\solvedex.cfg") Then
            ' With the configuration file present, only the alternate picture stays visible and
            ' every contact control is hidden.
            Me.PictureBoxOnda.Visible = False
            Me.PictureBoxAbaco.Visible = False
            Me.PictureBoxSolvedex.Visible = True
            Me.lblWWW.Visible = False
            Me.LinkLabelWWW.Visible = False
            Me.lblEmail.Visible = False
            Me.LinkLabelEmail.Visible = False
            Me.cmdInformazioni.Visible = False
        Else
            Me.PictureBoxSolvedex.Visible = False
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The slider becomes visible only through F10, so a plain OK closes the window without
        ' prompting.
        If Me.sldPriorita.Visible Then
            If InputBox("Chiave attivazione priorità", "Priorità aggiornamenti") = "LIVEUPDATE" Then
                ' Load reads the value back from the same application, section and key.
                SaveSetting("ZallaFenLiveUpdate", "Intrastat2022", "Priorità", Me.sldPriorita.Value)
                MsgBox("Variazione priorità accettata", MsgBoxStyle.Information, "Priorità")
            Else
                MsgBox("Variazione priorità NON accettata", MsgBoxStyle.Exclamation, "Priorità")
            End If
        End If
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmAbout_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F10 Then
            If Not Me.sldPriorita.Visible Then
                Me.sldPriorita.Visible = True
            Else
                Me.sldPriorita.Visible = False
            End If
        End If
    End Sub

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim priorita As String
        priorita = GetSetting("ZallaFenLiveUpdate", "Intrastat2022", "Priorità", "")
        ' An unset priority falls back to 10, for both the slider and the version label.
        If priorita = "" Then
            priorita = "10"
        End If
        Me.sldPriorita.Value = CInt(priorita)
        'Carico versione Testo
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The designer text acts as a format pattern: version 2.5 fills its placeholders with 2
        ' and 5.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        ' The level shown is the one loaded here, not later slider changes.
        Version.Text = Version.Text & " - Livello: " & priorita
        Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub LinkLabelWWW_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelWWW.LinkClicked
        ApriLink("https://www.programminord.example")
    End Sub

    Private Sub LinkLabelEmail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelEmail.LinkClicked
        ApriLink("mailto:info@programminord.example")
    End Sub

    Private Sub cmdInformazioni_Click(sender As Object, e As EventArgs) Handles cmdInformazioni.Click
        ' This opens the same address as the web link.
        ApriLink("https://www.programminord.example")
    End Sub
End Class

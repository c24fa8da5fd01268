' Startup splash form that fades out and then opens the program. Timer2 lowers the opacity while
' Timer1, or a click on the form, runs EseguiProgramma. That method finds the database path in the
' saved settings, asking the user for a file if needed, and builds the connection string. It then
' checks the licence, opens the shared connection, runs Conversioni and only then hands over to
' frmInputAzienda.
Option Strict Off
Option Explicit On

Imports System.IO

Public Class frmStart

    ''' <summary>
    ''' Form opacity, set to 1 on load and lowered by 0.05 on each Timer2 tick, so it reaches about
    ''' 0 after 20 ticks.
    ''' </summary>
    Private ValoreOP As Double

    Public Sub New()

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        If File.Exists(Application.StartupPath & "\solvedex.cfg") Then
            ' A solvedex.cfg file in the startup folder replaces the two standard images with the
            ' alternate logo.
            PictureBoxOnda.Visible = False
            PictureBoxJalvevio.Visible = False
            PictureBoxSolvedex.Visible = True
        Else
            PictureBoxSolvedex.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Replaces the thread culture with a new Italian one and then adjusts its separators, so later
    ''' number and date formatting uses comma decimals and slash dates.
    ''' </summary>
    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Imposto l'area culture su Italia
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        'imposto la precisione del ".Value" e ".EditValue"
        Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = ","
        Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyGroupSeparator = "."
        Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = ","
        Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator = "."
        Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.DateSeparator = "/"

        ' An empty assembly title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        'Inserisco numero di versione
        Version.Text = Version.Text & CStr(My.Application.Info.Version.Major) & "." & CStr(My.Application.Info.Version.Minor)

        'Inseisco il copyright
        Copyright.Text = My.Application.Info.Copyright

        ' Both timers start here, so the fade and the automatic start run together unless a click
        ' comes first.
        Timer1.Enabled = True
        Timer2.Enabled = True
        ValoreOP = 1
        ' Clears the ChiudiXErrore run flag at every start.
        SaveSetting("Intrastat2022", "Run", "ChiudiXErrore", "")
    End Sub

    Private Sub Form_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Copyright.MouseClick, Version.MouseClick, _
    ApplicationTitle.MouseClick, PictureBoxJalvevio.MouseClick, MyBase.MouseClick
        EseguiProgramma()
    End Sub

    ''' <summary>
    ''' Stops both timers and disables the form so that neither a tick nor a click can run this
    ''' method again while loading is in progress.
    ''' </summary>
    Private Sub EseguiProgramma()

        LanciaLogDiAccesso()

        Timer1.Enabled = False
        Timer2.Enabled = False
        Me.Enabled = False
        Cursor.Current = Cursors.WaitCursor

        'carico la costante che contiene la connessione al database del percorso del database
        CartellaDtb = GetSetting("Intrastat2022", "Costanti", "Connessione")

        ' With no saved path, the default database location under the common application data
        ' folder is built and saved for later starts.
        If Microsoft.VisualBasic.Trim$(CartellaDtb) = "" Then
            CartellaDtb = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            CartellaDtb = CartellaDtb & "\MondoJalvevio\Intrastat2022\DatiIntrastat2022.mdb"
            SaveSetting("Intrastat2022", "Costanti", "Connessione", CartellaDtb)
        End If

        If File.Exists(CartellaDtb) Then
            StringaConnessioneDB = "Provider=Microsoft.Jet.OLEDB.4.0;" _
                & "Data Source=" & CartellaDtb & ";Mode=ReadWrite|Share Deny None;" _
                & "Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

            Base.ConnectionString = StringaConnessioneDB
        Else

            ' Re-enables the form before the file dialog is shown.
            Me.Enabled = True
            openfiledialogDatabase.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            openfiledialogDatabase.ShowDialog()
            ' A file name equal to the bare default name ends the process; any other choice is
            ' saved as the new database path.
            If openfiledialogDatabase.FileName <> "DatiIntrastat2022.mdb" Then

                SaveSetting("Intrastat2022", "Costanti", "Connessione", openfiledialogDatabase.FileName)
                CartellaDtb = openfiledialogDatabase.FileName


                StringaConnessioneDB = "Provider=Microsoft.Jet.OLEDB.4.0;" _
                   & "Data Source=" & CartellaDtb & ";Mode=ReadWrite|Share Deny None;" _
                   & "Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

                Base.ConnectionString = StringaConnessioneDB

            Else
                'All'uscita NON devo chiudere il database
                End
            End If

        End If

        ' The licence check runs before the connection is opened, so an unlicensed copy exits
        ' without touching the database.
        PrimoControlloLicenza()

        'DoEvents si occupa di dire al sistema operativo: "mentre esegui il visual basic fai tutti
        'gli altri messaggi in coda, e in particolare i disegni sulle finestre (tra cui questa)."
        Base.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Base.Open()
        lblConversioni.Visible = True
        ' Lets the conversion label paint before the possibly long Conversioni call.
        Application.DoEvents()
        ' Only a True result from Conversioni opens the next form and closes the splash; on False
        ' the form stays open and disabled.
        If Conversioni() = True Then
            lblConversioni.Visible = False
            Cursor.Current = Cursors.Default
            Me.Enabled = True
            frmInputAzienda.Show()
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Starts the activation check and then loops on DoEvents until FinitoAttivazione is set,
    ''' keeping the UI responsive. Without a licence the process ends.
    ''' </summary>
    Private Sub PrimoControlloLicenza()
        Dim KeyChiudiProgramma As RegistrazioneIntrastat2022.clsRegistrazioneInra2022

        KeyChiudiProgramma = New RegistrazioneIntrastat2022.clsRegistrazioneInra2022
        KeyChiudiProgramma.ControlloAttivazione()
        Cursor.Current = Cursors.Default

        Do While Not KeyChiudiProgramma.FinitoAttivazione
            Application.DoEvents()

        Loop

        If Not KeyChiudiProgramma.PresenzaLicenza Then
            End
        End If
        KeyChiudiProgramma = Nothing

    End Sub


    ''' <summary>
    ''' Starts the program automatically when the first tick comes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        EseguiProgramma()
    End Sub


    Private Sub MainLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Fades the splash by lowering ValoreOP and applying it as the form opacity.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ValoreOP -= 0.05
        Me.Opacity = ValoreOP
    End Sub
End Class

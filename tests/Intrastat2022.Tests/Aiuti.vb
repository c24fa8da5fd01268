Imports System.Net
Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: answering modal boxes, the stand-in server, a free local port.
''' </summary>
Module Aiuti
    ''' <summary>
    ''' Runs Azione while a WinForms Timer closes each modal form that opens with Risposta, after
    ''' typing Testo into its text box, if it has one; gives back "type name|caption" of every form closed.
    ''' </summary>
    Public Function RispondiAiModali(Azione As Action, Risposta As DialogResult, Optional Testo As String = Nothing) As List(Of String)
        Dim Chiusi As New List(Of String)
        Using Orologio As New Timer With {.Interval = 200}
            AddHandler Orologio.Tick, Sub()
                                          For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              If f.Modal Then
                                                  Chiusi.Add(f.GetType().Name & "|" & f.Text)
                                                  For Each Casella As TextBox In f.Controls.OfType(Of TextBox)
                                                      Casella.Text = Testo
                                                  Next
                                                  f.DialogResult = Risposta
                                              End If
                                          Next
                                      End Sub
            Orologio.Start()
            Azione()
        End Using
        Return Chiusi
    End Function

    Public Function PortaLibera() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        PortaLibera = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Starts the activation server's stand-in on Porta and waits until it listens.</summary>
    Public Function AvviaServizio(Porta As Integer) As Process
        AvviaServizio = Process.Start(New ProcessStartInfo("mono", "ServizioAttivazioni.exe " & Porta) With {
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False, .RedirectStandardOutput = True})
        AvviaServizio.StandardOutput.ReadLine()
    End Function

    Public Function FileLog() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "ZallaFen", "Intrastat2022", "LogAccessi.txt")
    End Function

    Public Function RigheLog() As Integer
        Return If(IO.File.Exists(FileLog()), IO.File.ReadAllLines(FileLog()).Length, 0)
    End Function
End Module

' Stand-in for the activation server, which can't be had: serves the SOAP operation
' VerificaLicenza over HTTP on localhost and answers False to every request, whatever it is sent.
' Use: mono ServizioAttivazioni.exe [port], default 8722 (the client's default address).
Imports System.Net
Imports System.Text

Module ServizioAttivazioni
    Sub Main(args As String())
        Dim Porta As String = If(args.Length > 0, args(0), "8722")
        Dim Ascoltatore As New HttpListener()
        Ascoltatore.Prefixes.Add("http://localhost:" & Porta & "/")
        Ascoltatore.Start()
        Console.WriteLine("Servizio attivazioni (stand-in) su http://localhost:" & Porta & "/")
        Dim Risposta As Byte() = Encoding.UTF8.GetBytes(
            "<?xml version=""1.0"" encoding=""utf-8""?>" &
            "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
            "<VerificaLicenzaResponse xmlns=""http://tempuri.org/""><VerificaLicenzaResult>false</VerificaLicenzaResult></VerificaLicenzaResponse>" &
            "</soap:Body></soap:Envelope>")
        Do
            Dim Contesto As HttpListenerContext = Ascoltatore.GetContext()
            Contesto.Request.InputStream.CopyTo(IO.Stream.Null)
            Contesto.Response.ContentType = "text/xml; charset=utf-8"
            Contesto.Response.ContentLength64 = Risposta.Length
            Contesto.Response.OutputStream.Write(Risposta, 0, Risposta.Length)
            Contesto.Response.Close()
        Loop
    End Sub
End Module

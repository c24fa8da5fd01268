' Stand-in for ADO (ADODB), a COM library with no COM nor Jet engine here: only what frmStart
' calls. Open finds the Data Source of the connection string and fails when that file is missing.
Imports System.Data.Common

Namespace ADODB
    Public Enum CursorLocationEnum
        adUseServer = 2
        adUseClient = 3
    End Enum

    Public Class Connection
        Public Property ConnectionString As String = ""
        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer

        Public Sub Open()
            Dim Parti As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim Origine As Object = Nothing
            If Not Parti.TryGetValue("Data Source", Origine) OrElse Not IO.File.Exists(CStr(Origine)) Then
                Throw New Runtime.InteropServices.COMException("File di database non trovato: " & CStr(Origine), -2147467259)
            End If
        End Sub
    End Class
End Namespace

''' <summary>
''' Shows frmAbout as a modal dialog when cmdInformazioni is clicked.
''' </summary>
Public Class frmInputAzienda

    Private Sub cmdInformazioni_Click(sender As Object, e As EventArgs) Handles cmdInformazioni.Click
        frmAbout.ShowDialog()
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputAzienda
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdInformazioni = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdInformazioni
        '
        Me.cmdInformazioni.Location = New System.Drawing.Point(12, 12)
        Me.cmdInformazioni.Name = "cmdInformazioni"
        Me.cmdInformazioni.Size = New System.Drawing.Size(200, 23)
        Me.cmdInformazioni.TabIndex = 0
        Me.cmdInformazioni.Text = "Informazioni su Intrastat 2022"
        '
        'frmInputAzienda
        '
        Me.ClientSize = New System.Drawing.Size(480, 300)
        Me.Controls.Add(Me.cmdInformazioni)
        Me.Name = "frmInputAzienda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intrastat 2022"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdInformazioni As Button
End Class

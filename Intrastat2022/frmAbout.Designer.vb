<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.lblTitle2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabelEmail = New System.Windows.Forms.LinkLabel()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.LinkLabelWWW = New System.Windows.Forms.LinkLabel()
        Me.lblWWW = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdOK = New Janus.Windows.EditControls.UIButton()
        Me.cmdInformazioni = New Janus.Windows.EditControls.UIButton()
        Me.PictureBoxAbaco = New System.Windows.Forms.PictureBox()
        Me.Version = New System.Windows.Forms.Label()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.PictureBoxOnda = New System.Windows.Forms.PictureBox()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.sldPriorita = New Janus.Windows.EditControls.UITrackBar()
        Me.PictureBoxSolvedex = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxAbaco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOnda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSolvedex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle2
        '
        Me.lblTitle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle2.Location = New System.Drawing.Point(9, 108)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(304, 13)
        Me.lblTitle2.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 220)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Via Esempio n. 1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 207)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "00100 Località (XX)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Programmi Nord S.r.l."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Analisi e Programmazione:"
        '
        'LinkLabelEmail
        '
        Me.LinkLabelEmail.AutoSize = True
        Me.LinkLabelEmail.Location = New System.Drawing.Point(65, 256)
        Me.LinkLabelEmail.Name = "LinkLabelEmail"
        Me.LinkLabelEmail.Size = New System.Drawing.Size(105, 13)
        Me.LinkLabelEmail.TabIndex = 31
        Me.LinkLabelEmail.TabStop = True
        Me.LinkLabelEmail.Text = "info@programminord.example"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(9, 256)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 30
        Me.lblEmail.Text = "Email:"
        '
        'LinkLabelWWW
        '
        Me.LinkLabelWWW.AutoSize = True
        Me.LinkLabelWWW.Location = New System.Drawing.Point(66, 243)
        Me.LinkLabelWWW.Name = "LinkLabelWWW"
        Me.LinkLabelWWW.Size = New System.Drawing.Size(104, 13)
        Me.LinkLabelWWW.TabIndex = 29
        Me.LinkLabelWWW.TabStop = True
        Me.LinkLabelWWW.Text = "www.programminord.example"
        '
        'lblWWW
        '
        Me.lblWWW.AutoSize = True
        Me.lblWWW.Location = New System.Drawing.Point(9, 243)
        Me.lblWWW.Name = "lblWWW"
        Me.lblWWW.Size = New System.Drawing.Size(54, 13)
        Me.lblWWW.TabIndex = 28
        Me.lblWWW.Text = "Web Site:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(242, 221)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 13)
        Me.Label8.TabIndex = 27
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(330, 275)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(128, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "&Ok"
        Me.cmdOK.ToolTipText = "Ok"
        Me.cmdOK.VisualStyle = CType(7, Janus.Windows.UI.VisualStyle)
        '
        'cmdInformazioni
        '
        Me.cmdInformazioni.Location = New System.Drawing.Point(11, 281)
        Me.cmdInformazioni.Name = "cmdInformazioni"
        Me.cmdInformazioni.Size = New System.Drawing.Size(128, 23)
        Me.cmdInformazioni.TabIndex = 3
        Me.cmdInformazioni.Text = "Informazioni"
        Me.cmdInformazioni.ToolTipText = "Informazioni"
        Me.cmdInformazioni.VisualStyle = CType(7, Janus.Windows.UI.VisualStyle)
        '
        'PictureBoxAbaco
        '
        Me.PictureBoxAbaco.Image = CType(resources.GetObject("PictureBoxAbaco.Image"), System.Drawing.Image)
        Me.PictureBoxAbaco.Location = New System.Drawing.Point(1, 68)
        Me.PictureBoxAbaco.Name = "PictureBoxAbaco"
        Me.PictureBoxAbaco.Size = New System.Drawing.Size(372, 62)
        Me.PictureBoxAbaco.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAbaco.TabIndex = 33
        Me.PictureBoxAbaco.TabStop = False
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.AutoSize = True
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(9, 152)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(108, 15)
        Me.Version.TabIndex = 34
        Me.Version.Text = "Versione {0}.{1:00}"
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ApplicationTitle.AutoSize = True
        Me.ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.ApplicationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationTitle.Location = New System.Drawing.Point(8, 132)
        Me.ApplicationTitle.Name = "ApplicationTitle"
        Me.ApplicationTitle.Size = New System.Drawing.Size(109, 20)
        Me.ApplicationTitle.TabIndex = 35
        Me.ApplicationTitle.Text = "Intrastat 2022"
        Me.ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PictureBoxOnda
        '
        Me.PictureBoxOnda.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxOnda.Image = CType(resources.GetObject("PictureBoxOnda.Image"), System.Drawing.Image)
        Me.PictureBoxOnda.InitialImage = CType(resources.GetObject("PictureBoxOnda.InitialImage"), System.Drawing.Image)
        Me.PictureBoxOnda.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxOnda.Name = "PictureBoxOnda"
        Me.PictureBoxOnda.Size = New System.Drawing.Size(480, 71)
        Me.PictureBoxOnda.TabIndex = 36
        Me.PictureBoxOnda.TabStop = False
        '
        'Copyright
        '
        Me.Copyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Copyright.AutoSize = True
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.Location = New System.Drawing.Point(9, 166)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(142, 15)
        Me.Copyright.TabIndex = 37
        Me.Copyright.Text = "Copyright Programmi Nord Srl"
        '
        'sldPriorita
        '
        Me.sldPriorita.Location = New System.Drawing.Point(435, 75)
        Me.sldPriorita.Name = "sldPriorita"
        Me.sldPriorita.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sldPriorita.Size = New System.Drawing.Size(23, 194)
        Me.sldPriorita.TabIndex = 39
        Me.sldPriorita.Visible = False
        '
        'PictureBoxSolvedex
        '
        Me.PictureBoxSolvedex.Image = CType(resources.GetObject("PictureBoxSolvedex.Image"), System.Drawing.Image)
        Me.PictureBoxSolvedex.Location = New System.Drawing.Point(80, 35)
        Me.PictureBoxSolvedex.Name = "PictureBoxSolvedex"
        Me.PictureBoxSolvedex.Size = New System.Drawing.Size(308, 57)
        Me.PictureBoxSolvedex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxSolvedex.TabIndex = 40
        Me.PictureBoxSolvedex.TabStop = False
        Me.PictureBoxSolvedex.Visible = False
        '
        'frmAbout
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 326)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.PictureBoxSolvedex)
        Me.Controls.Add(Me.cmdInformazioni)
        Me.Controls.Add(Me.sldPriorita)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.PictureBoxOnda)
        Me.Controls.Add(Me.ApplicationTitle)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.PictureBoxAbaco)
        Me.Controls.Add(Me.LinkLabelEmail)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.LinkLabelWWW)
        Me.Controls.Add(Me.lblWWW)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblTitle2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intrastat 2022"
        CType(Me.PictureBoxAbaco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOnda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSolvedex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle2 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LinkLabelEmail As LinkLabel
    Friend WithEvents lblEmail As Label
    Friend WithEvents LinkLabelWWW As LinkLabel
    Friend WithEvents lblWWW As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cmdOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdInformazioni As Janus.Windows.EditControls.UIButton
    Friend WithEvents PictureBoxAbaco As PictureBox
    Friend WithEvents Version As Label
    Friend WithEvents ApplicationTitle As Label
    Friend WithEvents PictureBoxOnda As PictureBox
    Friend WithEvents Copyright As Label
    Friend WithEvents sldPriorita As Janus.Windows.EditControls.UITrackBar
    Friend WithEvents PictureBoxSolvedex As PictureBox
End Class

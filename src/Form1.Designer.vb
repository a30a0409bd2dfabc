<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.gpbControlli = New System.Windows.Forms.GroupBox()
        Me.ckbParenti = New System.Windows.Forms.CheckBox()
        Me.ckbFigli = New System.Windows.Forms.CheckBox()
        Me.ckbNonna = New System.Windows.Forms.CheckBox()
        Me.txtCognome = New System.Windows.Forms.TextBox()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.lblCognome = New System.Windows.Forms.Label()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.ppdAnteprima = New System.Windows.Forms.PrintPreviewDialog()
        Me.gpbControlli.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpbControlli
        '
        Me.gpbControlli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpbControlli.Controls.Add(Me.ckbParenti)
        Me.gpbControlli.Controls.Add(Me.ckbFigli)
        Me.gpbControlli.Controls.Add(Me.ckbNonna)
        Me.gpbControlli.Controls.Add(Me.txtCognome)
        Me.gpbControlli.Controls.Add(Me.txtNome)
        Me.gpbControlli.Controls.Add(Me.lblCognome)
        Me.gpbControlli.Controls.Add(Me.lblNome)
        Me.gpbControlli.Location = New System.Drawing.Point(12, 33)
        Me.gpbControlli.Name = "gpbControlli"
        Me.gpbControlli.Size = New System.Drawing.Size(524, 249)
        Me.gpbControlli.TabIndex = 1
        Me.gpbControlli.TabStop = False
        Me.gpbControlli.Text = "Impiegato"
        '
        'ckbParenti
        '
        Me.ckbParenti.AutoSize = True
        Me.ckbParenti.Location = New System.Drawing.Point(461, 82)
        Me.ckbParenti.Name = "ckbParenti"
        Me.ckbParenti.Size = New System.Drawing.Size(43, 17)
        Me.ckbParenti.TabIndex = 6
        Me.ckbParenti.Text = "Altri"
        Me.ckbParenti.UseVisualStyleBackColor = True
        '
        'ckbFigli
        '
        Me.ckbFigli.AutoSize = True
        Me.ckbFigli.Checked = True
        Me.ckbFigli.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbFigli.Location = New System.Drawing.Point(461, 59)
        Me.ckbFigli.Name = "ckbFigli"
        Me.ckbFigli.Size = New System.Drawing.Size(44, 17)
        Me.ckbFigli.TabIndex = 5
        Me.ckbFigli.Text = "Figli"
        Me.ckbFigli.UseVisualStyleBackColor = True
        '
        'ckbNonna
        '
        Me.ckbNonna.AutoSize = True
        Me.ckbNonna.Checked = True
        Me.ckbNonna.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbNonna.Location = New System.Drawing.Point(461, 36)
        Me.ckbNonna.Name = "ckbNonna"
        Me.ckbNonna.Size = New System.Drawing.Size(58, 17)
        Me.ckbNonna.TabIndex = 4
        Me.ckbNonna.Text = "Nonna"
        Me.ckbNonna.UseVisualStyleBackColor = True
        '
        'txtCognome
        '
        Me.txtCognome.Location = New System.Drawing.Point(108, 75)
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(279, 20)
        Me.txtCognome.TabIndex = 3
        Me.txtCognome.Text = "Rossi"
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(108, 36)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(279, 20)
        Me.txtNome.TabIndex = 2
        Me.txtNome.Text = "Mario"
        '
        'lblCognome
        '
        Me.lblCognome.AutoSize = True
        Me.lblCognome.Location = New System.Drawing.Point(18, 75)
        Me.lblCognome.Name = "lblCognome"
        Me.lblCognome.Size = New System.Drawing.Size(55, 13)
        Me.lblCognome.TabIndex = 1
        Me.lblCognome.Text = "Cognome:"
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.Location = New System.Drawing.Point(18, 36)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(38, 13)
        Me.lblNome.TabIndex = 0
        Me.lblNome.Text = "Nome:"
        '
        'btnStampa
        '
        Me.btnStampa.Location = New System.Drawing.Point(12, 289)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(75, 23)
        Me.btnStampa.TabIndex = 2
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnEsci
        '
        Me.btnEsci.Location = New System.Drawing.Point(461, 289)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(75, 23)
        Me.btnEsci.TabIndex = 3
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'ppdAnteprima
        '
        Me.ppdAnteprima.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppdAnteprima.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppdAnteprima.ClientSize = New System.Drawing.Size(400, 300)
        Me.ppdAnteprima.Enabled = True
        Me.ppdAnteprima.Icon = CType(resources.GetObject("ppdAnteprima.Icon"), System.Drawing.Icon)
        Me.ppdAnteprima.Name = "ppdAnteprima"
        Me.ppdAnteprima.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 339)
        Me.Controls.Add(Me.btnEsci)
        Me.Controls.Add(Me.btnStampa)
        Me.Controls.Add(Me.gpbControlli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esempio della stampa dei controlli"
        Me.gpbControlli.ResumeLayout(False)
        Me.gpbControlli.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbControlli As System.Windows.Forms.GroupBox
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents txtCognome As System.Windows.Forms.TextBox
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents lblCognome As System.Windows.Forms.Label
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents ckbParenti As System.Windows.Forms.CheckBox
    Friend WithEvents ckbFigli As System.Windows.Forms.CheckBox
    Friend WithEvents ckbNonna As System.Windows.Forms.CheckBox
    Friend WithEvents ppdAnteprima As System.Windows.Forms.PrintPreviewDialog

End Class

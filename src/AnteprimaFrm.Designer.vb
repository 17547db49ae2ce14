<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnteprimaFrm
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
        Me.PicGrafico = New System.Windows.Forms.PictureBox()
        Me.SelDiagrLbl = New System.Windows.Forms.Label()
        Me.ContaDiagrUd = New System.Windows.Forms.NumericUpDown()
        Me.NumDiagrLbl = New System.Windows.Forms.Label()
        Me.TipoDiagrLbl = New System.Windows.Forms.Label()
        Me.MBtn = New System.Windows.Forms.RadioButton()
        Me.VBtn = New System.Windows.Forms.RadioButton()
        Me.WBtn = New System.Windows.Forms.RadioButton()
        CType(Me.PicGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContaDiagrUd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicGrafico
        '
        Me.PicGrafico.Location = New System.Drawing.Point(0, 90)
        Me.PicGrafico.Name = "PicGrafico"
        Me.PicGrafico.Size = New System.Drawing.Size(100, 100)
        Me.PicGrafico.TabIndex = 0
        Me.PicGrafico.TabStop = False
        '
        'SelDiagrLbl
        '
        Me.SelDiagrLbl.AutoSize = True
        Me.SelDiagrLbl.Location = New System.Drawing.Point(245, 18)
        Me.SelDiagrLbl.Name = "SelDiagrLbl"
        Me.SelDiagrLbl.Size = New System.Drawing.Size(112, 13)
        Me.SelDiagrLbl.TabIndex = 16
        Me.SelDiagrLbl.Text = "Seleziona cond.carico"
        '
        'ContaDiagrUd
        '
        Me.ContaDiagrUd.Location = New System.Drawing.Point(371, 16)
        Me.ContaDiagrUd.Name = "ContaDiagrUd"
        Me.ContaDiagrUd.Size = New System.Drawing.Size(37, 20)
        Me.ContaDiagrUd.TabIndex = 15
        '
        'NumDiagrLbl
        '
        Me.NumDiagrLbl.AutoSize = True
        Me.NumDiagrLbl.Location = New System.Drawing.Point(12, 18)
        Me.NumDiagrLbl.Name = "NumDiagrLbl"
        Me.NumDiagrLbl.Size = New System.Drawing.Size(102, 13)
        Me.NumDiagrLbl.TabIndex = 14
        Me.NumDiagrLbl.Text = "Condizione di carico"
        '
        'TipoDiagrLbl
        '
        Me.TipoDiagrLbl.AutoSize = True
        Me.TipoDiagrLbl.Location = New System.Drawing.Point(12, 44)
        Me.TipoDiagrLbl.Name = "TipoDiagrLbl"
        Me.TipoDiagrLbl.Size = New System.Drawing.Size(136, 13)
        Me.TipoDiagrLbl.TabIndex = 17
        Me.TipoDiagrLbl.Text = "Diagramma momento/taglio"
        '
        'MBtn
        '
        Me.MBtn.AutoSize = True
        Me.MBtn.Checked = True
        Me.MBtn.Location = New System.Drawing.Point(310, 44)
        Me.MBtn.Name = "MBtn"
        Me.MBtn.Size = New System.Drawing.Size(110, 17)
        Me.MBtn.TabIndex = 18
        Me.MBtn.TabStop = True
        Me.MBtn.Text = "Momento flettente"
        Me.MBtn.UseVisualStyleBackColor = True
        '
        'VBtn
        '
        Me.VBtn.AutoSize = True
        Me.VBtn.Location = New System.Drawing.Point(310, 68)
        Me.VBtn.Name = "VBtn"
        Me.VBtn.Size = New System.Drawing.Size(54, 17)
        Me.VBtn.TabIndex = 19
        Me.VBtn.Text = "Taglio"
        Me.VBtn.UseVisualStyleBackColor = True
        '
        'WBtn
        '
        Me.WBtn.AutoSize = True
        Me.WBtn.Location = New System.Drawing.Point(310, 91)
        Me.WBtn.Name = "WBtn"
        Me.WBtn.Size = New System.Drawing.Size(95, 17)
        Me.WBtn.TabIndex = 20
        Me.WBtn.Text = "Abbassamento"
        Me.WBtn.UseVisualStyleBackColor = True
        '
        'AnteprimaFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 286)
        Me.Controls.Add(Me.WBtn)
        Me.Controls.Add(Me.VBtn)
        Me.Controls.Add(Me.MBtn)
        Me.Controls.Add(Me.TipoDiagrLbl)
        Me.Controls.Add(Me.SelDiagrLbl)
        Me.Controls.Add(Me.ContaDiagrUd)
        Me.Controls.Add(Me.NumDiagrLbl)
        Me.Controls.Add(Me.PicGrafico)
        Me.MinimumSize = New System.Drawing.Size(431, 320)
        Me.Name = "AnteprimaFrm"
        Me.Text = "Anteprima"
        CType(Me.PicGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContaDiagrUd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicGrafico As System.Windows.Forms.PictureBox
    Friend WithEvents SelDiagrLbl As System.Windows.Forms.Label
    Friend WithEvents ContaDiagrUd As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumDiagrLbl As System.Windows.Forms.Label
    Friend WithEvents TipoDiagrLbl As System.Windows.Forms.Label
    Friend WithEvents MBtn As System.Windows.Forms.RadioButton
    Friend WithEvents VBtn As System.Windows.Forms.RadioButton
    Friend WithEvents WBtn As System.Windows.Forms.RadioButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.modulo = New System.Windows.Forms.TextBox()
        Me.angolo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.denti = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.calcola = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.correzione = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.spestesta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.diamtesta = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.diambase = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.diampiede = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dinteff = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.diametro2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.spesprim = New System.Windows.Forms.TextBox()
        Me.spesint = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.spesbase = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.StrumentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaDatiProfiloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportaDisegnoProfiloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "modulo (mm)"
        '
        'modulo
        '
        Me.modulo.Location = New System.Drawing.Point(230, 62)
        Me.modulo.Name = "modulo"
        Me.modulo.Size = New System.Drawing.Size(75, 22)
        Me.modulo.TabIndex = 1
        Me.modulo.Text = "2"
        '
        'angolo
        '
        Me.angolo.Location = New System.Drawing.Point(230, 90)
        Me.angolo.Name = "angolo"
        Me.angolo.Size = New System.Drawing.Size(75, 22)
        Me.angolo.TabIndex = 2
        Me.angolo.Text = "20"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(206, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Angolo di pressione di taglio (°)"
        '
        'denti
        '
        Me.denti.Location = New System.Drawing.Point(230, 118)
        Me.denti.Name = "denti"
        Me.denti.Size = New System.Drawing.Size(75, 22)
        Me.denti.TabIndex = 3
        Me.denti.Text = "24"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Numero denti"
        '
        'calcola
        '
        Me.calcola.BackColor = System.Drawing.Color.LimeGreen
        Me.calcola.Location = New System.Drawing.Point(675, 377)
        Me.calcola.Name = "calcola"
        Me.calcola.Size = New System.Drawing.Size(120, 31)
        Me.calcola.TabIndex = 6
        Me.calcola.Text = "Calcola"
        Me.calcola.UseVisualStyleBackColor = False
        '
        'correzione
        '
        Me.correzione.Location = New System.Drawing.Point(230, 146)
        Me.correzione.Name = "correzione"
        Me.correzione.Size = New System.Drawing.Size(75, 22)
        Me.correzione.TabIndex = 4
        Me.correzione.Text = "0,2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Correzione adimensionale"
        '
        'spestesta
        '
        Me.spestesta.ForeColor = System.Drawing.Color.Red
        Me.spestesta.Location = New System.Drawing.Point(334, 220)
        Me.spestesta.Name = "spestesta"
        Me.spestesta.Size = New System.Drawing.Size(75, 22)
        Me.spestesta.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(227, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Diametro "
        '
        'diamtesta
        '
        Me.diamtesta.Location = New System.Drawing.Point(230, 220)
        Me.diamtesta.Name = "diamtesta"
        Me.diamtesta.Size = New System.Drawing.Size(75, 22)
        Me.diamtesta.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 225)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 17)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Diametro di testa corretto"
        '
        'diambase
        '
        Me.diambase.Location = New System.Drawing.Point(230, 301)
        Me.diambase.Name = "diambase"
        Me.diambase.Size = New System.Drawing.Size(75, 22)
        Me.diambase.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 306)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 17)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Diametro di base"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 17)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Dati (usare la virgola)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 177)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "---------------------------"
        '
        'diampiede
        '
        Me.diampiede.Location = New System.Drawing.Point(230, 329)
        Me.diampiede.Name = "diampiede"
        Me.diampiede.Size = New System.Drawing.Size(75, 22)
        Me.diampiede.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 334)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(172, 17)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Diametro di piede corretto"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 377)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(630, 17)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Disegna il profilo efficace ad evolvente compresa fra Dtesta e Dtroncatura_interna" & _
            "_profilo_efficace"
        '
        'dinteff
        '
        Me.dinteff.Location = New System.Drawing.Point(230, 273)
        Me.dinteff.Name = "dinteff"
        Me.dinteff.Size = New System.Drawing.Size(75, 22)
        Me.dinteff.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 278)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 17)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "D tronc int prof eff corretto"
        '
        'diametro2
        '
        Me.diametro2.Location = New System.Drawing.Point(230, 247)
        Me.diametro2.Name = "diametro2"
        Me.diametro2.Size = New System.Drawing.Size(75, 22)
        Me.diametro2.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 252)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 17)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Diametro primitivo di taglio"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(445, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 320)
        Me.Panel1.TabIndex = 25
        '
        'spesprim
        '
        Me.spesprim.ForeColor = System.Drawing.Color.Red
        Me.spesprim.Location = New System.Drawing.Point(334, 247)
        Me.spesprim.Name = "spesprim"
        Me.spesprim.Size = New System.Drawing.Size(75, 22)
        Me.spesprim.TabIndex = 27
        '
        'spesint
        '
        Me.spesint.ForeColor = System.Drawing.Color.Red
        Me.spesint.Location = New System.Drawing.Point(334, 273)
        Me.spesint.Name = "spesint"
        Me.spesint.Size = New System.Drawing.Size(75, 22)
        Me.spesint.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(320, 200)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 17)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Spessore dente"
        '
        'spesbase
        '
        Me.spesbase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.spesbase.Location = New System.Drawing.Point(334, 301)
        Me.spesbase.Name = "spesbase"
        Me.spesbase.Size = New System.Drawing.Size(75, 22)
        Me.spesbase.TabIndex = 33
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StrumentiToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(857, 26)
        Me.MenuStrip1.TabIndex = 35
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'StrumentiToolStripMenuItem
        '
        Me.StrumentiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalvaDatiProfiloToolStripMenuItem, Me.ExportaDisegnoProfiloToolStripMenuItem})
        Me.StrumentiToolStripMenuItem.Name = "StrumentiToolStripMenuItem"
        Me.StrumentiToolStripMenuItem.Size = New System.Drawing.Size(40, 22)
        Me.StrumentiToolStripMenuItem.Text = "File"
        '
        'SalvaDatiProfiloToolStripMenuItem
        '
        Me.SalvaDatiProfiloToolStripMenuItem.Name = "SalvaDatiProfiloToolStripMenuItem"
        Me.SalvaDatiProfiloToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.SalvaDatiProfiloToolStripMenuItem.Text = "Salva Dati Profilo .TXT"
        '
        'ExportaDisegnoProfiloToolStripMenuItem
        '
        Me.ExportaDisegnoProfiloToolStripMenuItem.Name = "ExportaDisegnoProfiloToolStripMenuItem"
        Me.ExportaDisegnoProfiloToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.ExportaDisegnoProfiloToolStripMenuItem.Text = "Salva Disegno Profilo .DXF"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 403)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(342, 17)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Disegna i cerchi: Dtesta, Dprimitivo di taglio e Dpiede"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(48, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 433)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.spesbase)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.spesint)
        Me.Controls.Add(Me.spesprim)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.diametro2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.dinteff)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.diampiede)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.diambase)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.diamtesta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.spestesta)
        Me.Controls.Add(Me.correzione)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.calcola)
        Me.Controls.Add(Me.denti)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.angolo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.modulo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Profilo dente corretto"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents modulo As System.Windows.Forms.TextBox
    Friend WithEvents angolo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents denti As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents calcola As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents correzione As System.Windows.Forms.TextBox
    Friend WithEvents spestesta As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents diamtesta As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents diambase As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents diampiede As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents dinteff As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents diametro2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents spesprim As System.Windows.Forms.TextBox
    Friend WithEvents spesint As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents spesbase As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StrumentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaDatiProfiloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ExportaDisegnoProfiloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

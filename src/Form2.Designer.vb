<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(536, 260)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dati (usare la virgola per i decimali): modulo (mm), angolo di pressione di taglio (°), " & _
            "numero denti e correzione adimensionale." & vbNewLine & vbNewLine & _
            "Calcola: riporta il diametro di testa corretto, il diametro primitivo di taglio, " & _
            "il diametro interno del profilo efficace, il diametro di base e il diametro di piede, " & _
            "con lo spessore del dente a ciascun diametro; disegna il profilo corretto in rosso " & _
            "sopra quello non corretto in nero, con i cerchi di testa, primitivo e di piede." & vbNewLine & vbNewLine & _
            "File (dopo Calcola): Salva Dati Profilo .TXT salva i dati e i diametri; " & _
            "Salva Disegno Profilo .DXF salva il profilo corretto con i tre cerchi."
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 284)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form2"
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class

' The main window's jobs, through the real Form1: text boxes, Calcola and the menu items.
Public Class Form1Tests

    Private Shared Function Avvia(Optional correzione As String = "0,2") As Form1
        ' The Italian culture makes the comma the decimal separator, so "0,2" parses and the
        ' fields print as in the expected values below.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("it-IT")
        Dim f As New Form1()
        f.Show()
        Campo(f, "correzione").Text = correzione
        CType(Campo(f, "calcola"), Button).PerformClick()
        Return f
    End Function

    Private Shared Function Campo(f As Form, nome As String) As Control
        ' Searches nested containers too and takes the first match, so a missing name throws
        ' instead of returning Nothing.
        Return f.Controls.Find(nome, True)(0)
    End Function

    ' Clicks a File item and answers its save dialog with a new file of the given ending, and returns
    ' the file's lines; with no ending it closes the dialog and returns Nothing.
    Private Shared Function Salva(f As Form1, voce As Integer, Optional estensione As String = Nothing) As String()
        ' A fresh name in the temp folder, so no earlier file can clash; without an ending the
        ' path is built but never read.
        Dim percorso = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString() & estensione)
        ' The dialog blocks the menu click below, but its modal loop still fires this timer, which
        ' answers it after 300 ms.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               ' The most recently opened form is taken to be the dialog.
                               Dim dialogo = Application.OpenForms(Application.OpenForms.Count - 1)
                               If estensione Is Nothing Then
                                   dialogo.Close()
                               Else
                                   dialogo.ActiveControl.Text = percorso
                                   CType(dialogo.AcceptButton, Button).PerformClick()
                               End If
                           End Sub
        t.Start()
        ' The click returns only once the dialog is answered and the handler is done, so the file
        ' can be read straight after.
        CType(f.MainMenuStrip.Items(0), ToolStripMenuItem).DropDownItems(voce).PerformClick()
        If estensione Is Nothing Then Return Nothing
        Dim righe = System.IO.File.ReadAllLines(percorso)
        System.IO.File.Delete(percorso)
        Return righe
    End Function

    <Fact>
    Public Sub CalcolaSuiDatiIniziali()
        Dim f = Avvia()
        ' Values for correction 0,2, compared as the text the fields show.
        Dim atteso As New Dictionary(Of String, String) From {
            {"diamtesta", "52,8"}, {"spestesta", "1,2969"}, {"diametro2", "48"}, {"spesprim", "3,4328"},
            {"dinteff", "46,6078"}, {"spesint", "3,7646"}, {"diambase", "45,1053"}, {"spesbase", "3,898"},
            {"diampiede", "43,8"}}
        For Each coppia In atteso
            Assert.Equal(coppia.Value, Campo(f, coppia.Key).Text)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub SalvaDatiTxt()
        Dim f = Avvia()
        Dim righe = Salva(f, 0, ".txt")
        Assert.Contains("Correzione adimensionale = 0,2", righe)
        Assert.Contains("Diametro di testa corretto (mm) = 52,8", righe)
        Assert.Contains("Diametro piede (mm) = 43,8", righe)
        f.Close()
    End Sub

    <Fact>
    Public Sub SalvaDisegnoDxf()
        Dim f = Avvia()
        Dim righe = Salva(f, 1, ".dxf")
        ' A DXF file opens with group code 0 SECTION, then 2 ENTITIES.
        Assert.Equal({"0", "SECTION", "2", "ENTITIES"}, righe.Take(4))
        Assert.Equal(20, righe.Count(Function(r) r = "LINE"))
        Assert.Equal(3, righe.Count(Function(r) r = "CIRCLE"))
        ' Group code 40 marks a radius, whose value is on the next line; the range stops one short
        ' so i + 1 stays inside.
        Dim raggi = Enumerable.Range(0, righe.Length - 1).Where(Function(i) righe(i) = "40").Select(Function(i) righe(i + 1))
        ' These are half the diameters above: 52,8 / 2 = 26.4, 48 / 2 = 24, 43,8 / 2 = 21.9,
        ' written with a dot.
        Assert.Equal({"26.4", "24", "21.9"}, raggi)
        ' The first point of the left flank, -1,8833... in mm, is cut to two digits after a dot.
        Assert.Equal("-1.88", righe(9))
        Assert.Equal("EOF", righe.Last())
        f.Close()
    End Sub

    <Fact>
    Public Sub CorrezioneUnoEMenoUnoPrendonoIlLoroRamo()
        Dim f = Avvia("1")
        ' At 1 the interior values copy the primitive ones; at -1 below, the primitive ones equal
        ' the head ones.
        Assert.Equal(Campo(f, "diametro2").Text, Campo(f, "dinteff").Text)
        Assert.Equal(Campo(f, "spesprim").Text, Campo(f, "spesint").Text)
        f.Close()
        f = Avvia("-1")
        Assert.Equal(Campo(f, "diametro2").Text, Campo(f, "diamtesta").Text)
        Assert.Equal(Campo(f, "spesprim").Text, Campo(f, "spestesta").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SalvataggioAnnullatoNonScrive()
        Dim f = Avvia()
        ' Writing on after a cancel would open a StreamWriter on the empty file name and throw.
        Assert.Null(Record.Exception(Sub() Salva(f, 0)))
        ' The same check for the drawing item.
        Assert.Null(Record.Exception(Sub() Salva(f, 1)))
        f.Close()
    End Sub

    <Fact>
    Public Sub HelpApreForm2()
        Dim f = Avvia()
        ' The second top-level item is clicked itself, not an entry in its drop-down.
        CType(f.MainMenuStrip.Items(1), ToolStripMenuItem).PerformClick()
        ' Single fails unless exactly one Form2 is open, and returns it so it can be closed.
        Assert.Single(Application.OpenForms.OfType(Of Form2)()).Close()
        f.Close()
    End Sub
End Class

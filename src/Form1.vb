''' <summary>
''' Computes a spur gear tooth from the module, pressure angle, tooth count and profile shift
''' entered on the form. It writes the resulting diameters and tooth thicknesses into text boxes and
''' draws half a tooth on Panel1, red for the shifted profile and black for the unshifted one. Both
''' save commands rely on an earlier click of the calculation button. The text export reads the
''' result boxes, and the DXF export reads the class-level coordsalv array, which only the
''' calculation handler fills. The disegno field keeps the panel's Graphics between clicks so that
''' each new calculation can dispose of the previous one.
''' </summary>
Public Class Form1
    Dim disegno As System.Drawing.Graphics
    ''' <summary>
    ''' Rows 0 to 4 lie below the pitch diameter and rows 5 to 10 run from the pitch diameter to the
    ''' tip. Column 0 is -thickness/2, column 1 is +thickness/2 and column 2 is the radius, all in
    ''' mm. All entries are 0 until the first calculation.
    ''' </summary>
    Dim coordsalv(10, 2) As Double
    ''' <summary>
    ''' Every text box is converted implicitly with the current culture, so an empty or non-numeric
    ''' entry throws InvalidCastException before anything is shown or drawn.
    ''' </summary>
    Private Sub calcola_Click(sender As Object, e As EventArgs) Handles calcola.Click


        ' This five-digit value is used for every degree-to-radian conversion and for spesprimnc,
        ' and so it also sets the drawing scale.
        Dim pigreco As Double = 3.14159
        Dim coord(10, 2) As Double
        Dim coordeff(10, 2) As Double


        Dim angolodeg, angpress, dprimitivo, dbase, modul As Double
        Dim numdenti As Integer
        Dim dtestanc, dtestac, spesprimnc, dpiedenc, dpiedec, spesprimc As Double
        Dim addendum, addcorr, dinteffnc, dinteffc As Double
        Dim angpressioni, angpresinvol, spessapp, spesseff, dspessore As Double
        Dim xqpi, xqpe, mq, nq As Double
        Dim ciclo As Integer
        Dim i As Integer
        'calcolo dell'evolvente dell'angolo di pressione-----------------------------------------------------------------------------------------------
        angolodeg = angolo.Text
        ' angpress is inv(alpha) = tan(alpha) - alpha. For 20° this is 0.36397 - 0.349066 =
        ' 0.014904.
        angpress = (Math.Tan(angolodeg * pigreco / 180) - (angolodeg * pigreco / 180))
        numdenti = denti.Text
        modul = modulo.Text
        ' With the defaults, d = 2 * 24 = 48 and dbase = 48 * cos 20° = 45.105.
        dprimitivo = modul * numdenti
        dbase = dprimitivo * Math.Cos(angolodeg * pigreco / 180)

        ' The tip is d + 2m, raised by 2mx when shifted. The defaults give 52 unshifted and 52.8
        ' with x = 0.2.
        dtestanc = dprimitivo + 2 * modul
        dtestac = dprimitivo + 2 * modul + 2 * modul * correzione.Text

        ' The root is d - 2.5m and is raised by the same 2mx, giving 43 and 43.8 with the
        ' defaults.
        dpiedenc = dprimitivo - 2.5 * modul
        dpiedec = dprimitivo - 2.5 * modul + 2 * modul * correzione.Text
        'calcolo dello spessore corretto con formule inverse---------------------------------------------------------------------
        spesprimnc = modul * (pigreco / 2)
        ' Shifted pitch thickness is m(pi/2 + 2x tan(alpha)); spesprimnc is the x = 0 value. With
        ' the defaults, 2 * (1.570795 + 0.145588) = 3.4328.
        spesprimc = modul * (pigreco / 2 + 2 * correzione.Text * Math.Tan(angolodeg * pigreco / 180))
        ' The shift lowers the addendum used for the inner active diameter to m(1 - x), which is
        ' 1.6 with the defaults.
        addcorr = modul * (1 - correzione.Text)
        addendum = modul
        ' This is the Pythagorean sum of dbase and (d sin(alpha) - addendum / sin(alpha)). The
        ' defaults give sqrt(2034.49 + 10.569²) ≈ 46.33 here and sqrt(2034.49 + 11.739²) ≈ 46.61
        ' for the shifted case, so a larger x raises the inner diameter.
        dinteffnc = Math.Sqrt(dbase * dbase + (dprimitivo * Math.Sin(angolodeg * pigreco / 180) - addendum / Math.Sin(angolodeg * pigreco / 180)) ^ 2)
        dinteffc = Math.Sqrt(dbase * dbase + (dprimitivo * Math.Sin(angolodeg * pigreco / 180) - addcorr / Math.Sin(angolodeg * pigreco / 180)) ^ 2)

        ' Thickness at diameter D is (spesprimc / d + inv(alpha) - inv(alpha_D)) * D, with
        ' cos(alpha_D) = dbase / D. Below dbase the ratio exceeds 1 and Math.Acos returns NaN;
        ' converting that NaN to Integer for drawing throws OverflowException.
        angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dtestac)
        angpresinvol = Math.Tan(angpressioni) - angpressioni
        ' With the defaults, the tip pressure angle is acos(45.105 / 52.8) ≈ 0.5467 rad, its
        ' involute is ≈ 0.0619, and the thickness is (0.07152 + 0.01490 - 0.0619) * 52.8 ≈ 1.30.
        spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dtestac
        ' Only the displayed values are rounded; the drawing recomputes thicknesses unrounded.
        spessapp = Math.Round(spessapp, 4)
        spestesta.Text = spessapp
        diamtesta.Text = Math.Round(dtestac, 4)

        ' The ratio reduces to cos(alpha), so the involute terms cancel and spesprim is spesprimc.
        ' The defaults (m 2, 20°, 24 teeth, x 0,2) give 3.4328.
        angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dprimitivo)
        angpresinvol = Math.Tan(angpressioni) - angpressioni
        spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dprimitivo
        spessapp = Math.Round(spessapp, 4)
        spesprim.Text = spessapp

        ' The pitch diameter is shown unrounded, unlike the other diameters.
        diametro2.Text = dprimitivo


        angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dinteffc)
        angpresinvol = Math.Tan(angpressioni) - angpressioni
        spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dinteffc
        spessapp = Math.Round(spessapp, 4)
        spesint.Text = spessapp
        dinteff.Text = Math.Round(dinteffc, 4)


        ' The ratio is exactly 1 because dbase came from the same product, so the angle and its
        ' involute are 0 and the thickness is (spesprimc / d + inv(alpha)) * dbase. The defaults
        ' give 0.08642 * 45.105 ≈ 3.90.
        angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dbase)
        angpresinvol = Math.Tan(angpressioni) - angpressioni
        spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dbase
        spessapp = Math.Round(spessapp, 4)
        spesbase.Text = spessapp
        diambase.Text = Math.Round(dbase, 4)

        ' The root gets only a diameter; no thickness is computed there.
        diampiede.Text = Math.Round(dpiedec, 4)

        'calcolo delle coordinate del profilo ienitzialmente si definisce l'area di deisegno-----------------------------------------------------------
        If disegno IsNot Nothing Then disegno.Dispose()
        ' A Graphics obtained this way draws straight onto the panel and is not kept by it, so a
        ' repaint of Panel1 erases the picture until the button is clicked again.
        disegno = Panel1.CreateGraphics
        disegno.Clear(Color.White)

        i = 0
        ' Pixels per mm are chosen so the unshifted pitch thickness spans 120 px centred on x =
        ' 200. For m = 2 this is 120 / 3.14159 ≈ 38.197. Every length is proportional to m and the
        ' scale to 1/m, so the picture depends only on tooth count, angle and shift.
        Dim ridisc As Double = 120 / spesprimnc
        ' Exactly 1 makes addcorr zero, so dinteffc equals dprimitivo and the slope in the general
        ' branch would be 0/0. This branch instead repeats the point at dinteffc on y = 160. The
        ' text is converted to Double for the comparison, so only an exact 1 takes this branch.
        If correzione.Text <> 1 Then
            For ciclo = 0 To 4
                ' Five diameters run from dinteffc up to one step short of dprimitivo. The pitch
                ' point itself is index 5 from the next loop, so indices 0 to 10 are each filled
                ' once.
                dspessore = ((dprimitivo - dinteffc) / (5) * ciclo) + dinteffc
                angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dspessore)
                angpresinvol = Math.Tan(angpressioni) - angpressioni
                spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dspessore
                ' Pixel x values are mirrored about x = 200, while coordsalv keeps the same points
                ' in mm for the DXF export.
                coord(i, 0) = (200 - ridisc * (spessapp / 2))
                coordsalv(i, 0) = -spessapp / 2
                coord(i, 1) = (200 + (ridisc * (spessapp / 2)))
                coordsalv(i, 1) = spessapp / 2
                ' The slope works out to -ridisc / 2, so y = 160 - ridisc * (D - d) / 2. The pitch
                ' diameter sits at y = 160, and larger diameters are drawn higher.
                xqpi = 160 + (0.5 * ridisc) * (dprimitivo - dinteffc)
                mq = (160 - xqpi) / (dprimitivo - dinteffc)
                nq = xqpi - mq * dinteffc
                coord(i, 2) = mq * (dspessore) + nq
                coordsalv(i, 2) = dspessore / 2
                i = i + 1
            Next ciclo
        Else
            For ciclo = 0 To 4
                dspessore = dinteffc
                angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dspessore)
                angpresinvol = Math.Tan(angpressioni) - angpressioni
                spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dspessore
                coord(i, 0) = (200 - ridisc * (spessapp / 2))
                coordsalv(i, 0) = -spessapp / 2
                coord(i, 1) = (200 + (ridisc * (spessapp / 2)))
                coordsalv(i, 1) = spessapp / 2
                coord(i, 2) = 160
                coordsalv(i, 2) = dspessore / 2
                i = i + 1
            Next ciclo
        End If

        ' Exactly -1 makes dtestac equal dprimitivo, so the slope in the general branch would
        ' divide by zero. This branch puts all six points at dtestac on y = 160.
        If correzione.Text <> -1 Then
            For ciclo = 0 To 5
                ' The step is (dtestac - d) / 5, which is 0.96 with the defaults, so rows 5 to 10
                ' cover 48, 48.96 and so on up to 52.8.
                dspessore = ((dtestac - dprimitivo) / (5) * ciclo) + dprimitivo
                angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dspessore)
                angpresinvol = Math.Tan(angpressioni) - angpressioni
                spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dspessore
                coord(i, 0) = (200 - ridisc * (spessapp / 2))
                coordsalv(i, 0) = -spessapp / 2
                coord(i, 1) = (200 + (ridisc * (spessapp / 2)))
                coordsalv(i, 1) = spessapp / 2
                ' This is the same linear map as the lower part. With the defaults the tip row
                ' lands at 160 - 38.197 * 2.4 ≈ 68.33.
                xqpe = 160 - (0.5 * ridisc) * (dtestac - dprimitivo)
                mq = (xqpe - 160) / (dtestac - dprimitivo)
                nq = 160 - mq * dprimitivo
                coord(i, 2) = mq * (dspessore) + nq
                coordsalv(i, 2) = dspessore / 2
                i = i + 1
            Next ciclo
        Else
            For ciclo = 0 To 5
                dspessore = dtestac
                angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dspessore)
                angpresinvol = Math.Tan(angpressioni) - angpressioni
                spessapp = (spesprimc / dprimitivo + angpress - angpresinvol) * dspessore
                coord(i, 0) = (200 - ridisc * (spessapp / 2))
                coordsalv(i, 0) = -spessapp / 2
                coord(i, 1) = (200 + (ridisc * (spessapp / 2)))
                coordsalv(i, 1) = spessapp / 2
                coord(i, 2) = 160
                coordsalv(i, 2) = dspessore / 2
                i = i + 1
            Next ciclo
        End If

        'disegna metà denteusando l'array delle coordinate
        i = 0
        ' Assigning a Double to these Integers rounds to the nearest value, with ties going to the
        ' even one.
        Dim pos1x, pos2x, pos3x, pos4x As Integer
        Dim pos1y, pos2y, pos3y, pos4y As Integer
        ' Ten segments join the eleven left-flank points. Despite the names, pos1x to pos4x are
        ' passed as x1, y1, x2, y2.
        Do While i < 10
            pos1x = coord(i, 0)
            pos2x = coord(i, 2)
            pos3x = coord(i + 1, 0)
            pos4x = coord(i + 1, 2)
            disegno.DrawLine(System.Drawing.Pens.Red, pos1x, pos2x, pos3x, pos4x)
            i = i + 1
        Loop
        i = 0
        ' The right flank is the mirror image, using column 1 instead of column 0.
        Do While i < 10
            pos1y = coord(i, 1)
            pos2y = coord(i, 2)
            pos3y = coord(i + 1, 1)
            pos4y = coord(i + 1, 2)
            disegno.DrawLine(System.Drawing.Pens.Red, pos1y, pos2y, pos3y, pos4y)
            i = i + 1
        Loop

        Dim raggio As Integer
        ' The bounding box starts ridisc * D / 2 left of 200 at the tip row's y, and a 360° sweep
        ' draws a full circle. Its centre is at y = 160 + ridisc * d / 2 for every circle, for
        ' example 68.33 + 1008.40 = 1076.73 = 160 + 916.73, so the three circles are concentric.
        pos1x = 200 - ridisc * (dtestac / 2)
        pos1y = coord(10, 2)
        raggio = ridisc * dtestac
        disegno.DrawArc(System.Drawing.Pens.Red, pos1x, pos1y, raggio, raggio, 180, 360)

        pos1x = 200 - ridisc * (dprimitivo / 2)
        ' Row 5 is the pitch diameter, at y = 160.
        pos1y = coord(5, 2)
        raggio = ridisc * dprimitivo
        disegno.DrawArc(System.Drawing.Pens.Red, pos1x, pos1y, raggio, raggio, 180, 360)

        pos1x = 200 - ridisc * (dpiedec / 2)
        ' No profile point exists at the root, so the top of its box comes straight from the same
        ' y map.
        pos1y = 160 + (0.5 * ridisc) * (dprimitivo - dpiedec)
        raggio = ridisc * dpiedec
        disegno.DrawArc(System.Drawing.Pens.Red, pos1x, pos1y, raggio, raggio, 180, 360)
        ' disegno il profilo non corretto-----------------------------------------------------------------------------------------------------------------------------
        i = 0
        ' The unshifted profile is rebuilt into the local coordeff array only, so the DXF export
        ' never contains it. The upper span dtestanc - d equals 2m, so it needs no special branch
        ' for a nonzero module.
        For ciclo = 0 To 4
            dspessore = ((dprimitivo - dinteffnc) / (5) * ciclo) + dinteffnc
            angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dspessore)
            angpresinvol = Math.Tan(angpressioni) - angpressioni
            spesseff = (spesprimnc / dprimitivo + angpress - angpresinvol) * dspessore
            coordeff(i, 0) = (200 - ridisc * (spesseff / 2))
            coordeff(i, 1) = (200 + (ridisc * (spesseff / 2)))
            xqpi = 160 + (0.5 * ridisc) * (dprimitivo - dinteffnc)
            mq = (160 - xqpi) / (dprimitivo - dinteffnc)
            nq = xqpi - mq * dinteffnc
            coordeff(i, 2) = mq * (dspessore) + nq
            i = i + 1
        Next ciclo

        For ciclo = 0 To 5
            dspessore = ((dtestanc - dprimitivo) / (5) * ciclo) + dprimitivo
            angpressioni = Math.Acos((dprimitivo * Math.Cos(angolodeg * pigreco / 180)) / dspessore)
            angpresinvol = Math.Tan(angpressioni) - angpressioni
            spesseff = (spesprimnc / dprimitivo + angpress - angpresinvol) * dspessore
            coordeff(i, 0) = (200 - ridisc * (spesseff / 2))
            coordeff(i, 1) = (200 + (ridisc * (spesseff / 2)))
            xqpe = 160 - (0.5 * ridisc) * (dtestanc - dprimitivo)
            mq = (xqpe - 160) / (dtestanc - dprimitivo)
            nq = 160 - mq * dprimitivo
            coordeff(i, 2) = mq * (dspessore) + nq
            i = i + 1
        Next ciclo

        ' disegna una parte all'infuori sinistra dell'efficace
        i = 0
        Do While i < 10
            pos1x = coordeff(i, 0)
            pos2x = coordeff(i, 2)
            pos3x = coordeff(i + 1, 0)
            pos4x = coordeff(i + 1, 2)
            disegno.DrawLine(System.Drawing.Pens.Black, pos1x, pos2x, pos3x, pos4x)
            i = i + 1
        Loop
        ' disegna un parte all'infuori destra dell'efficace
        i = 0
        Do While i < 10
            pos1y = coordeff(i, 1)
            pos2y = coordeff(i, 2)
            pos3y = coordeff(i + 1, 1)
            pos4y = coordeff(i + 1, 2)
            disegno.DrawLine(System.Drawing.Pens.Black, pos1y, pos2y, pos3y, pos4y)
            i = i + 1
        Loop
        ' A horizontal segment joins the left and right tip points to close the tip land.
        pos1x = coordeff(10, 0)
        pos2x = coordeff(10, 2)
        pos3y = coordeff(10, 1)
        pos4y = coordeff(10, 2)
        disegno.DrawLine(System.Drawing.Pens.Black, pos1x, pos2x, pos3y, pos4y)

        ' This is the chord across the tooth at the pitch diameter.
        pos1x = coordeff(5, 0)
        pos2x = coordeff(5, 2)
        pos3y = coordeff(5, 1)
        pos4y = coordeff(5, 2)
        disegno.DrawLine(System.Drawing.Pens.Black, pos1x, pos2x, pos3y, pos4y)
        ' This is the vertical symmetry axis at x = 200.
        disegno.DrawLine(System.Drawing.Pens.Black, 200, 0, 200, 320)
    End Sub


    Private Sub SalvaDatiProfiloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaDatiProfiloToolStripMenuItem.Click
        ' Clearing FileName stops the dialog from proposing the previous file, and a cancel exits
        ' before any file is created.
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Documento di testo|*.txt"
        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' The file at the chosen path is overwritten, not appended to.
        Dim w As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        Dim stringa As String
        stringa = "Coordiante dei punti dell'evolvente efficace ( che partecipa al contatto) " & vbNewLine
        ' Each string already ends in vbNewLine and WriteLine adds another, so a blank line
        ' follows every entry. Values are copied as displayed, with the inputs as typed.
        w.WriteLine(stringa)
        stringa = "Modulo (mm) = " & modulo.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Angolo di pressione = " & angolo.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Numero denti = " & denti.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Correzione adimensionale = " & correzione.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Diametro di testa corretto (mm) = " & diamtesta.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Diametro primitivo (mm) = " & diametro2.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Diametro interno profilo efficace (mm) = " & dinteff.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Diametro di base (mm) = " & diambase.Text & vbNewLine
        w.WriteLine(stringa)
        stringa = "Diametro piede (mm) = " & diampiede.Text & vbNewLine
        w.WriteLine(stringa)
        w.Close()
    End Sub

    Private Sub ExportaDisegnoProfiloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportaDisegnoProfiloToolStripMenuItem.Click
        Dim w As Integer
        ' z holds the text form of coordsalv, using the same indices.
        Dim z(10, 2) As String


        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Documenti AutoCAD|*.dxf"
        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Dim xx, lunz, i As Integer
        Dim zz, yy, raggiopiede, raggioprimitivo, raggiotesta As String
        Dim w1 As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        Dim stringa As String
        Dim stringa1, stringa2, stringa3, stringa4, stringa5, stringa6 As String
        stringa1 = ""
        stringa2 = ""
        stringa3 = ""
        stringa4 = ""
        stringa5 = ""
        stringa6 = ""
        For i = 0 To 2
            For w = 0 To 10
                z(w, i) = ""
            Next w
        Next i


        For i = 0 To 2
            For w = 0 To 10
                ' Len on a Double returns its storage size, 8, so only the first eight characters
                ' of its current-culture text are scanned. Characters are copied up to the first
                ' comma, which becomes "." followed by at most two digits, so "-1,71638" becomes
                ' "-1.71" by truncation. Text without a comma within those characters is copied
                ' unchanged up to that limit.
                lunz = Len(coordsalv(w, i))
                For xx = 1 To lunz
                    zz = Mid(coordsalv(w, i), xx, 1)
                    If zz <> "," Then
                        z(w, i) = z(w, i) & zz
                    End If
                    If zz = "," Then
                        yy = Mid(coordsalv(w, i), xx + 1, 2)
                        z(w, i) = z(w, i) & "." & yy
                        Exit For
                    End If
                Next xx
            Next w
        Next i

        ' The text is converted to Double, halved, and stored back as current-culture text. With
        ' the defaults, 52.8 gives "26,4", which the next loop turns into "26.4".
        raggiotesta = diamtesta.Text / 2
        raggioprimitivo = diametro2.Text / 2
        raggiopiede = diampiede.Text / 2

        lunz = Len(raggiotesta)
        Dim stringaraggiotesta As String
        stringaraggiotesta = ""
        For xx = 1 To lunz
            zz = Mid(raggiotesta, xx, 1)
            If zz <> "," Then
                stringaraggiotesta = stringaraggiotesta & zz
            End If
            If zz = "," Then
                yy = Mid(raggiotesta, xx + 1, 2)
                stringaraggiotesta = stringaraggiotesta & "." & yy
                Exit For
            End If
        Next xx


        lunz = Len(raggioprimitivo)
        Dim stringaraggioprimitivo As String
        stringaraggioprimitivo = ""
        For xx = 1 To lunz
            zz = Mid(raggioprimitivo, xx, 1)
            If zz <> "," Then
                stringaraggioprimitivo = stringaraggioprimitivo & zz
            End If
            If zz = "," Then
                yy = Mid(raggioprimitivo, xx + 1, 2)
                stringaraggioprimitivo = stringaraggioprimitivo & "." & yy
                Exit For
            End If
        Next xx

        lunz = Len(raggiopiede)
        Dim stringaraggiopiede As String
        stringaraggiopiede = ""
        For xx = 1 To lunz
            zz = Mid(raggiopiede, xx, 1)
            If zz <> "," Then
                stringaraggiopiede = stringaraggiopiede & zz
            End If
            If zz = "," Then
                yy = Mid(raggiopiede, xx + 1, 2)
                stringaraggiopiede = stringaraggiopiede & "." & yy
                Exit For
            End If
        Next xx


        ' Only an ENTITIES section is written, each entity on layer "0" (group 8) with every z
        ' coordinate 0.0.
        stringa1 = "0" & vbNewLine & "SECTION" & vbNewLine & "2" & vbNewLine & "ENTITIES" & vbNewLine
        '''''''''''''' lati inferiori 
        For w = 0 To 9
            ' Each LINE joins point w to w + 1, with x the negative half-thickness (column 0) and
            ' y the radius (column 2). The gear centre is therefore the origin and the tooth
            ' points along +y. Groups 10/20/30 give the start point and 11/21/31 the end point.
            stringa2 = stringa2 & "0" & vbNewLine & "LINE" & vbNewLine & "8" & vbNewLine & "0" & vbNewLine & "10" & vbNewLine & z(w, 0) & vbNewLine & "20" & vbNewLine & z(w, 2) & vbNewLine & "30" & vbNewLine & "0.0" & vbNewLine & "11" & vbNewLine & z(w + 1, 0) & vbNewLine & "21" & vbNewLine & z(w + 1, 2) & vbNewLine & "31" & vbNewLine & "0.0" & vbNewLine
        Next w
        '''''''' lati superiori
        For w = 0 To 9
            ' The right flank uses column 1 with the same radii.
            stringa3 = stringa3 & "0" & vbNewLine & "LINE" & vbNewLine & "8" & vbNewLine & "0" & vbNewLine & "10" & vbNewLine & z(w, 1) & vbNewLine & "20" & vbNewLine & z(w, 2) & vbNewLine & "30" & vbNewLine & "0.0" & vbNewLine & "11" & vbNewLine & z(w + 1, 1) & vbNewLine & "21" & vbNewLine & z(w + 1, 2) & vbNewLine & "31" & vbNewLine & "0.0" & vbNewLine
        Next w
        '''''''' cerchio grande di testa
        stringa4 = "0" & vbNewLine & "CIRCLE" & vbNewLine & "8" & vbNewLine & "0" & vbNewLine & "10" & vbNewLine & "0" & vbNewLine & "20" & vbNewLine & "0" & vbNewLine & "30" & vbNewLine & "0.0" & vbNewLine & "40" & vbNewLine & stringaraggiotesta & vbNewLine
        '''''''' cerchio intermedio
        stringa5 = "0" & vbNewLine & "CIRCLE" & vbNewLine & "8" & vbNewLine & "0" & vbNewLine & "10" & vbNewLine & "0" & vbNewLine & "20" & vbNewLine & "0" & vbNewLine & "30" & vbNewLine & "0.0" & vbNewLine & "40" & vbNewLine & stringaraggioprimitivo & vbNewLine
        '''''''' cerchio piccolo
        stringa6 = "0" & vbNewLine & "CIRCLE" & vbNewLine & "8" & vbNewLine & "0" & vbNewLine & "10" & vbNewLine & "0" & vbNewLine & "20" & vbNewLine & "0" & vbNewLine & "30" & vbNewLine & "0.0" & vbNewLine & "40" & vbNewLine & stringaraggiopiede & vbNewLine
        ' The three circles are centred at the origin with their radius in group 40, which matches
        ' the flank coordinates. The section and file are closed with ENDSEC and EOF.
        stringa = stringa1 & stringa2 & stringa3 & stringa4 & stringa5 & stringa6 & "0" & vbNewLine & "ENDSEC" & vbNewLine & "0" & vbNewLine & "EOF"
        ' Everything is written in one call, with no newline after EOF.
        w1.Write(stringa)
        w1.Close()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        ' This shows the Visual Basic default instance of Form2.
        Form2.Show()
    End Sub
End Class

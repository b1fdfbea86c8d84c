''' <summary>The clock control: start, both clocks, the chime, the last tab and the dialog's outcome.</summary>
Public Class UhrTests
    Inherits UhrTest

    <Fact>
    Public Sub Start_HebtEinstellungenEinmalAnUndLädtBeideUhren()
        ' Set before the start, so the value the clock loads is a non-default one and the label
        ' colour proves it was applied.
        Einstellungen.DigitalSchriftfarbe = Color.Red
        Dim uhr As usPluginUhr = UhrStarten()
        Assert.True(Einstellungen.Update)
        Assert.Equal(Color.Red, uhr.lblDigitalUhr.ForeColor)
        ' The analog clock's load puts the default dial in place of the empty path.
        Assert.Equal(Application.StartupPath & "\Plugins\img\ziffernblatt.png", Einstellungen.AnalogUhrHindergrundbild)
    End Sub

    <Fact>
    Public Sub Digitaluhr_ZeigtDieZeitMitSchriftFarbenUndHintergrundbild()
        Einstellungen.DigitalSchriftart = New Font("Arial", 30)
        Einstellungen.DigitalSchriftfarbe = Color.Yellow
        Einstellungen.DigitalHintergrundfarbe = Color.Green
        Einstellungen.DigitalHindergrundHintergrundfarbe = Color.Navy
        Einstellungen.DigitalHintergrundBild = Bild("Blauu.jpg")
        Einstellungen.DigitalHindergrundWert = 1
        Dim uhr As usPluginUhr = UhrStarten()
        ' Gives the clock's timer time to write the current time into the label before it is read.
        Warten(600)
        ' Accepts the minute of one second ago too: a label written at 12:59:59.8 and read at
        ' 13:00:00.2 shows 12:59.
        Assert.Contains(uhr.lblDigitalUhr.Text, {Now.AddSeconds(-1).ToString("HH:mm"), Now.ToString("HH:mm")})
        Assert.Equal(30.0F, uhr.lblDigitalUhr.Font.Size)
        Assert.Equal(Color.Yellow, uhr.lblDigitalUhr.ForeColor)
        Assert.Equal(Color.Green, uhr.lblDigitalUhr.BackColor)
        ' The label and its tab page get separate colours. With DigitalHindergrundWert 1, the test
        ' expects the picture stretched over the page.
        Assert.Equal(Color.Navy, uhr.tpDigitalUhr.BackColor)
        Assert.NotNull(uhr.tpDigitalUhr.BackgroundImage)
        Assert.Equal(ImageLayout.Stretch, uhr.tpDigitalUhr.BackgroundImageLayout)
    End Sub

    ''' <summary>Paints the analog clock twice, as the first paint only puts the face in place.</summary>
    Private Shared Function Malen(ByVal uhr As usPluginUhr) As Bitmap
        Dim box As PictureBox = uhr.picboxAnalogUhr
        ' Both draws go into the same bitmap, so only the second, complete paint remains.
        Dim bild As New Bitmap(box.Width, box.Height)
        box.DrawToBitmap(bild, New Rectangle(0, 0, box.Width, box.Height))
        box.DrawToBitmap(bild, New Rectangle(0, 0, box.Width, box.Height))
        Return bild
    End Function

    ''' <summary>The point at anteil of a hand drawn as the paint handler draws it.</summary>
    Private Shared Function Zeigerpunkt(ByVal bild As Bitmap, ByVal winkel As Double, ByVal länge As Double, ByVal anteil As Double) As Color
        Dim w As Integer = bild.Width
        ' länge is a percentage of half the width. For w = 200, länge = 84 and winkel = 0, the tip
        ' is 84 px right of centre: spitzeX = 184, spitzeY = 100.
        Dim spitzeX As Double = w / 2 + Math.Cos(winkel) * w * länge / 200
        Dim spitzeY As Double = w / 2 + Math.Sin(winkel) * w * länge / 200
        ' anteil moves from the centre toward the tip. With 0.97 in that example, x = 100 + 0.97 *
        ' 84 = 181.48, rounded to 181.
        Return bild.GetPixel(CInt(w / 2 + anteil * (spitzeX - w / 2)), CInt(bild.Height / 2 + anteil * (spitzeY - bild.Height / 2)))
    End Function

    <Fact>
    Public Sub Analoguhr_MaltZeigerZurJetzigenZeitInDenGespeichertenFarben()
        Einstellungen.AnalogUhrHindergrundbild = "none"
        Einstellungen.AnalogUhrRahmenFarbe = Color.Red
        Einstellungen.AnalogUhrRahmenDicke = 5
        Einstellungen.AnalogUhrMinutenzeigerFarbe = Color.Lime
        Einstellungen.AnalogUhrStundenzeigerFarbe = Color.Blue
        Einstellungen.AnalogUhrMittelpunktFarbe = Color.Magenta
        Einstellungen.AnalogUhrSekundenZeiger = False
        Einstellungen.AnalogUhrZeigerSchatten = False
        Einstellungen.AnalogUhrDatumInClock = False
        Dim uhr As usPluginUhr = UhrStarten()
        Dim bild As Bitmap = Malen(uhr)
        ' Fractional values let the hands move smoothly. At 10:30:30, minuten = 30.5 and stunden ≈
        ' 10.508.
        Dim minuten As Double = Now.Minute + Now.Second / 60
        Dim stunden As Double = Now.Hour + minuten / 60
        ' Three pixels in from the left edge at mid-height falls inside the frame, which is 5 px
        ' thick.
        Assert.Equal(Color.Red.ToArgb, bild.GetPixel(3, bild.Height \ 2).ToArgb)
        Assert.Equal(Color.Magenta.ToArgb, bild.GetPixel(bild.Width \ 2, bild.Height \ 2).ToArgb)
        ' Subtracting 15 puts minute 15 at angle 0, pointing right. Because Y grows downward,
        ' minute 30 gives π/2, straight down. At 0.97 of length 84 the point lies beyond the hour
        ' hand's length of 75, so only the minute hand can cover it.
        Assert.Equal(Color.Lime.ToArgb, Zeigerpunkt(bild, (minuten - 15) * Math.PI / 30, 84, 0.97).ToArgb)
        ' The minute hand may lie over the hour hand.
        Assert.Contains(Zeigerpunkt(bild, (stunden - 3) * Math.PI / 6, 75, 0.6).ToArgb, {Color.Blue.ToArgb, Color.Lime.ToArgb})
    End Sub

    <Fact>
    Public Sub Analoguhr_ErzeugtDasZifferblattOhneBildSonstZeigtSieDasBild()
        Einstellungen.AnalogUhrRahmenFarbe = Color.Red
        Einstellungen.AnalogUhrRahmenDicke = 5
        ' The three cases are no picture, a picture file that does not exist, and an existing
        ' picture.
        For Each fall As String In {"none", Bild("fehlt.png"), Bild("Blauu.jpg")}
            Einstellungen.AnalogUhrHindergrundbild = fall
            Dim bild As Bitmap = Malen(UhrStarten())
            Dim rand As Color = bild.GetPixel(3, bild.Height \ 2)
            If fall.EndsWith("Blauu.jpg") Then
                ' Here the picture covers the edge, so the test expects a bluish pixel instead of
                ' the red frame.
                Assert.True(rand.B > 200 AndAlso rand.R < 60, fall & ": " & rand.ToString())
            Else
                ' Both "none" and the missing file are expected to yield the generated dial with
                ' its red frame.
                Assert.Equal(Color.Red.ToArgb, rand.ToArgb)
            End If
        Next
    End Sub

    ''' <summary>Runs the clock for 700 ms from zeit and returns what the chime played.</summary>
    Private Shared Function Schläge(ByVal uhr As usPluginUhr, ByVal zeit As DateTime) As String
        ' Console output is captured because the chime's play call is checked through the text it
        ' writes.
        Dim ausgabe As New StringWriter
        Dim vorher As TextWriter = Console.Out
        Console.SetOut(ausgabe)
        Try
            UhrStellen(zeit)
            Warten(700)
        Finally
            ' Runs even when the wait fails, so later code sees an unshifted FAKETIME.
            Environment.SetEnvironmentVariable("FAKETIME", "+0")
            ' Restores the original console writer, also on failure.
            Console.SetOut(vorher)
        End Try
        Return ausgabe.ToString()
    End Function

    <Fact>
    Public Sub Gong_SpieltDenKlangZurViertelstunde()
        ' GetTempFileName creates an empty file, so the sound path really exists.
        Dim klang As String = Path.GetTempFileName()
        Einstellungen.AnalogUhrAlarm = klang
        Einstellungen.AnalogUhrAlle15min = True
        Dim uhr As usPluginUhr = UhrStarten()
        ' The clock only moves forward here, so the clock's timer keeps ticking.
        Assert.Contains("Audio.Play: " & klang, Schläge(uhr, Today.AddDays(1).AddHours(12).AddMinutes(15)))
        File.Delete(klang)
    End Sub

    <Fact>
    Public Sub Gong_SchweigtAusserhalbDerGewähltenViertelUndOhneKlang()
        Dim klang As String = Path.GetTempFileName()
        Einstellungen.AnalogUhrAlarm = klang
        ' Half and full hours are chosen, but quarter hours are not.
        Einstellungen.AnalogUhrAlle30min = True
        Einstellungen.AnalogUhrAlle60min = True
        Dim uhr As usPluginUhr = UhrStarten()
        Dim tag As DateTime = Today.AddDays(1)
        Assert.Equal("", Schläge(uhr, tag.AddHours(12).AddMinutes(15)))
        ' The test expects silence when starting one second past the half hour, so a chime within
        ' the 700 ms window would need second zero.
        Assert.Equal("", Schläge(uhr, tag.AddHours(12).AddMinutes(30).AddSeconds(1)))
        Assert.Equal("", Schläge(uhr, tag.AddHours(12).AddMinutes(45)))
        ' The full hour and the half hour are each expected to play something.
        Assert.NotEqual("", Schläge(uhr, tag.AddHours(13)))
        Assert.NotEqual("", Schläge(uhr, tag.AddHours(13).AddMinutes(30)))
        ' With an empty sound path, even a full hour is expected to stay silent.
        Einstellungen.AnalogUhrAlarm = ""
        Assert.Equal("", Schläge(uhr, tag.AddHours(14)))
        File.Delete(klang)
    End Sub

    <Fact>
    Public Sub LetzterTab_WirdBeimNächstenStartWiederGewählt()
        Dim uhr As usPluginUhr = UhrStarten()
        ' With no stored tab, the digital tab is selected first.
        Assert.Same(uhr.tpDigitalUhr, uhr.tbcUhren.SelectedTab)
        uhr.tbcUhren.SelectedTab = uhr.tpAnalogUhr
        ' Lets the tab change be handled, so the choice is stored before the clock is started
        ' again.
        Application.DoEvents()
        uhr = UhrStarten()
        Assert.Same(uhr.tpAnalogUhr, uhr.tbcUhren.SelectedTab)
    End Sub

    <Fact>
    Public Sub Einstellungsdialog_OKSpeichertUndLädtDieUhrenNeu()
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            ' The test expects the "Nacht" style to give white text after
                            ' reloading.
                            setup.cmbDigitalTextFarbenSytle.SelectedItem = "Nacht"
                            setup.chkAnalogAlle30min.Checked = True
                            setup.btnOK.PerformClick()
                        End Sub)
        Assert.Equal("Nacht", Einstellungen.DigitalUhrStyle)
        Assert.True(Einstellungen.AnalogUhrAlle30min)
        Assert.Equal(Color.White.ToArgb, uhr.lblDigitalUhr.ForeColor.ToArgb)
    End Sub

    <Fact>
    Public Sub Einstellungsdialog_AbbrechenÄndertNichtsZurücksetzenFragtUndStelltAllesHer()
        Einstellungen.AnalogUhrRahmenDicke = 9
        Dim uhr As usPluginUhr = UhrStarten()
        Dim meldungen As New List(Of String)
        Einstellen(uhr, Sub(setup)
                            setup.chkAnalogAlle30min.Checked = True
                            ' Cancelling must leave the stored option false, even though the box
                            ' was ticked.
                            setup.btnAbbrechen.PerformClick()
                        End Sub)
        Assert.False(Einstellungen.AnalogUhrAlle30min)
        Einstellen(uhr, Sub(setup)
                            ' The confirmation is answered No, so the dialog stays open and the
                            ' thickness of 9 is kept.
                            Meldung(meldungen, DialogResult.No)
                            setup.btnEinstellungenZurücksetzen.PerformClick()
                            Assert.True(setup.Visible)
                        End Sub)
        Assert.Equal(9, Einstellungen.AnalogUhrRahmenDicke)
        Einstellen(uhr, Sub(setup)
                            Meldung(meldungen, DialogResult.Yes)
                            setup.btnEinstellungenZurücksetzen.PerformClick()
                        End Sub)
        ' One question is asked per reset click, two in all.
        Assert.Equal(2, meldungen.Count)
        ' After Yes, the frame thickness returns to 3.
        Assert.Equal(3, Einstellungen.AnalogUhrRahmenDicke)
    End Sub
End Class

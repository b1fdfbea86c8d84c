''' <summary>The settings dialog, opened through the clock as the host program opens it.</summary>
Public Class SetupTests
    Inherits UhrTest

    <Fact>
    Public Sub OK_PrüftPfadeUndSpeichertBeiEinemFehlerNichts()
        ' Each case points one checked path at a file that does not exist: the digital background
        ' image, the analog background image on page 2, and the alarm sound.
        Dim fälle As New List(Of Action(Of frmSetup)) From {
            Sub(setup)
                setup.chkDigitaHintergrundbild.Checked = True
                setup.txtDigitalHindergrundbild.Text = Bild("fehlt.jpg")
            End Sub,
            Sub(setup)
                AnalogSeite(setup, 2)
                setup.chkAnalogHindergrundbild.Checked = True
                setup.txtAnalogHindergrundbild.Text = Bild("fehlt.png")
            End Sub,
            Sub(setup) setup.txtAnalogAlarm.Text = Bild("fehlt.wav")}
        For Each fall As Action(Of frmSetup) In fälle
            Dim meldungen As New List(Of String)
            Einstellen(UhrStarten(), Sub(setup)
                                         ' This box is a marker: if OK saved anything despite the
                                         ' bad path, AnalogUhrAlle15min would become True, and the
                                         ' check after the dialog expects it to stay False.
                                         setup.chkAnalogAlle15min.Checked = True
                                         fall(setup)
                                         ' The answer must be queued before the click, because the
                                         ' message box is modal and PerformClick returns only once
                                         ' the box has been answered.
                                         Meldung(meldungen)
                                         setup.btnOK.PerformClick()
                                         ' A dialog that is still visible shows that OK refused to
                                         ' close it after the error message.
                                         Assert.True(setup.Visible)
                                     End Sub)
            ' Each bad path yields exactly one message, and a new list per case keeps the counts
            ' apart.
            Assert.Single(meldungen)
            Assert.False(Einstellungen.AnalogUhrAlle15min)
        Next
    End Sub

    <Fact>
    Public Sub DigitalText_FarbenUndSchriftÜberIhreDialogeStandardSetztZurück()
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            ' FarbeWählen comes before each button click, so that its timer finds
                            ' the colour dialog the click opens and answers it with the wanted
                            ' colour.
                            FarbeWählen(setup, Color.Red)
                            setup.btnDigitalTextSchriftFarbe.PerformClick()
                            FarbeWählen(setup, Color.Yellow)
                            setup.btnDigitalTextHintergrundFarbe.PerformClick()
                            SchriftWählen(setup, New Font("Arial", 20))
                            setup.btnDigitalTextSchriftart.PerformClick()
                            setup.btnOK.PerformClick()
                        End Sub)
        ' These checks run after Einstellen has returned, once the dialog is closed, so they see
        ' what OK passed on to the running clock's label.
        Assert.Equal(Color.Red, uhr.lblDigitalUhr.ForeColor)
        Assert.Equal(Color.Yellow, uhr.lblDigitalUhr.BackColor)
        Assert.Equal(20.0F, uhr.lblDigitalUhr.Font.Size)
        Einstellen(uhr, Sub(setup)
                            ' The three Standard buttons must bring back black, transparent and 55
                            ' pt; the images set in the picture boxes are the dialog's visible
                            ' mark that a value was reset.
                            setup.btnDigitalTextSchriftFarbeStandard.PerformClick()
                            setup.btnDigitalTextHintergrundFarbeStandard.PerformClick()
                            setup.btnDigitalTextSchriftartStandard.PerformClick()
                            Assert.NotNull(setup.picboxDigitalTextSchriftFarbe.Image)
                            Assert.NotNull(setup.picboxDigitalTextHindergrundFarbe.Image)
                            Assert.NotNull(setup.picboxDigitalTextSchriftart.Image)
                            setup.btnOK.PerformClick()
                        End Sub)
        Assert.Equal(Color.Black, uhr.lblDigitalUhr.ForeColor)
        Assert.Equal(Color.Transparent, uhr.lblDigitalUhr.BackColor)
        Assert.Equal(55.0F, uhr.lblDigitalUhr.Font.Size)
    End Sub

    <Fact>
    Public Sub DigitalHintergrund_FarbeBildUndDarstellung()
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            FarbeWählen(setup, Color.Green)
                            setup.btnDigitalHindergrundHintergrundfarbe.PerformClick()
                            ' The path field stays disabled until the background-image box is
                            ' checked.
                            Assert.False(setup.txtDigitalHindergrundbild.Enabled)
                            setup.chkDigitaHintergrundbild.Checked = True
                            Assert.True(setup.txtDigitalHindergrundbild.Enabled)
                            ' The Standard button fills in Blauu.jpg from the program folder's
                            ' Plugins\img, Clear empties the field again, and the file dialog then
                            ' sets the path that OK saves.
                            setup.btnDigitalHindergrundbildStandard.PerformClick()
                            Assert.Equal(Application.StartupPath & "\Plugins\img\Blauu.jpg", setup.txtDigitalHindergrundbild.Text)
                            setup.btnDigitalUhrBildClear.PerformClick()
                            Assert.Equal("", setup.txtDigitalHindergrundbild.Text)
                            DateiWählen(Bild("Blauu.jpg"))
                            setup.btnSelectDigitalHintergrundbild.PerformClick()
                            setup.cmbDigitalHindergrundAnzeige.Text = "Zoom"
                            setup.btnOK.PerformClick()
                        End Sub)
        Assert.Equal(Color.Green, uhr.tpDigitalUhr.BackColor)
        Assert.Equal(Bild("Blauu.jpg"), Einstellungen.DigitalHintergrundBild)
        Assert.NotNull(uhr.tpDigitalUhr.BackgroundImage)
        Assert.Equal(ImageLayout.Zoom, uhr.tpDigitalUhr.BackgroundImageLayout)
        Einstellen(uhr, Sub(setup)
                            setup.btnDigitalHindergrundHintergrundfarbeStandard.PerformClick()
                            Assert.NotNull(setup.picboxDigitalHindergrundHintergrundfarbe.Image)
                            setup.btnOK.PerformClick()
                        End Sub)
        ' For the digital background colour, the Standard value is the system control colour, not
        ' a fixed one.
        Assert.Equal(SystemColors.Control, uhr.tpDigitalUhr.BackColor)
    End Sub

    <Fact>
    Public Sub DigitalHintergrund_DarstellungenNormalStreckenZoomEntsprechenDenCodes()
        Einstellungen.DigitalHintergrundBild = Bild("Blauu.jpg")
        Dim texte As String() = {"Normal", "Strecken", "Zoom"}
        ' The stored codes 0, 1 and 2 go with the texts Normal, Strecken and Zoom and the layouts
        ' Tile, Stretch and Zoom, in that order.
        Dim layouts As ImageLayout() = {ImageLayout.Tile, ImageLayout.Stretch, ImageLayout.Zoom}
        For i As Integer = 0 To 2
            ' The lambda captures this copy rather than the loop variable, so it sees the code of
            ' its own pass.
            Dim code As Integer = i
            Einstellungen.DigitalHindergrundWert = code
            ' A new clock is started on each pass, and UhrStarten saves the settings first, so the
            ' layout check shows what the clock reads at start.
            Dim uhr As usPluginUhr = UhrStarten()
            Assert.Equal(layouts(code), uhr.tpDigitalUhr.BackgroundImageLayout)
            ' (code + 1) Mod 3 gives 0→1, 1→2 and 2→0, so each pass picks a text other than the
            ' shown one, and every code is written once.
            Dim gewählt As Integer = (code + 1) Mod 3
            Einstellen(uhr, Sub(setup)
                                Assert.Equal(texte(code), setup.cmbDigitalHindergrundAnzeige.Text)
                                setup.cmbDigitalHindergrundAnzeige.Text = texte(gewählt)
                                setup.btnOK.PerformClick()
                            End Sub)
            Assert.Equal(gewählt, Einstellungen.DigitalHindergrundWert)
            Assert.Equal(layouts(gewählt), uhr.tpDigitalUhr.BackgroundImageLayout)
        Next
    End Sub

    <Fact>
    Public Sub DigitalStyle_SpeichernWählenLöschen()
        ' The style is saved under the digital folder with the text group's extension, and the
        ' InputBox answer Probe becomes its file name.
        Dim datei As String = Style("DigitalUhr\Probe.dtxt")
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            FarbeWählen(setup, Color.Red)
                            setup.btnDigitalTextSchriftFarbe.PerformClick()
                            Eingeben("Probe")
                            setup.btnDigitalTextNeuerStyle.PerformClick()
                            Assert.True(File.Exists(datei))
                            Assert.Equal("Probe", setup.cmbDigitalTextFarbenSytle.Text)
                        End Sub)
        ' The dialog lists the new style from its next opening on.
        Einstellen(uhr, Sub(setup)
                            ' Choosing Standard and then Probe shows that picking a style loads
                            ' its colour into the dialog.
                            setup.cmbDigitalTextFarbenSytle.SelectedItem = "Standard"
                            Assert.Equal(Color.Black, setup.DigitalSchriftFarbe)
                            setup.cmbDigitalTextFarbenSytle.SelectedItem = "Probe"
                            Assert.Equal(Color.Red.ToArgb, setup.DigitalSchriftFarbe.ToArgb)
                            ' Meldung answers the delete confirmation with Yes; after the
                            ' deletion, the list drops Probe and falls back to Standard.
                            Meldung(New List(Of String), DialogResult.Yes)
                            Klicken(setup.picboxDigitalTextLöscheStyle)
                            Assert.False(File.Exists(datei))
                            Assert.Equal("Standard", setup.cmbDigitalTextFarbenSytle.Text)
                            Assert.DoesNotContain("Probe", setup.cmbDigitalTextFarbenSytle.Items.Cast(Of String)())
                        End Sub)
    End Sub

    <Fact>
    Public Sub Styles_ReservierteLeereUndBlankeNamenWerdenAbgewiesen()
        Dim uhr As usPluginUhr = UhrStarten()
        ' All files of the style folders are listed before and after, so that any file written by
        ' a rejected name would show up as a difference.
        Dim vorher As String() = Directory.GetFiles(Style(""), "*", SearchOption.AllDirectories)
        Einstellen(uhr, Sub(setup)
                            For Each knopf As Button In {setup.btnDigitalTextNeuerStyle, setup.btnAnalogFarbeinstellungenNeuerStytle, setup.btnAnalogEinstellungenNeuerStytle}
                                Dim meldungen As New List(Of String)
                                ' The analog colour button is on page 1 and the analog size button
                                ' on page 2, so the matching page is shown before clicking.
                                If knopf IsNot setup.btnDigitalTextNeuerStyle Then AnalogSeite(setup, If(knopf Is setup.btnAnalogEinstellungenNeuerStytle, 2, 1))
                                ' The two reserved names and a name of blanks must each be refused
                                ' with a message, one per click.
                                For Each name As String In {"Standard", "Benutzerdefiniert", "   "}
                                    Eingeben(name)
                                    Meldung(meldungen)
                                    knopf.PerformClick()
                                Next
                                ' Cancelling the InputBox ends the click with no message, so the
                                ' count stays at 3 for each button.
                                Eingeben(Nothing)
                                knopf.PerformClick()
                                Assert.Equal(3, meldungen.Count)
                            Next
                        End Sub)
        Assert.Equal(vorher, Directory.GetFiles(Style(""), "*", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub Styles_ÜberschreibenNurNachRückfrage()
        ' Nacht.dsc is an existing style; its text is kept here so it can be compared and put
        ' back.
        Dim datei As String = Style("AnalogUhr\Nacht.dsc")
        Dim inhalt As String = File.ReadAllText(datei)
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            Dim meldungen As New List(Of String)
                            AnalogSeite(setup, 1)
                            Eingeben("Nacht")
                            ' Saving under an existing name asks first: No must leave the file
                            ' unchanged, and Yes must replace its contents.
                            Meldung(meldungen, DialogResult.No)
                            setup.btnAnalogFarbeinstellungenNeuerStytle.PerformClick()
                            Assert.Equal(inhalt, File.ReadAllText(datei))
                            Eingeben("Nacht")
                            Meldung(meldungen, DialogResult.Yes)
                            setup.btnAnalogFarbeinstellungenNeuerStytle.PerformClick()
                            ' One question per click makes two messages.
                            Assert.Equal(2, meldungen.Count)
                            Assert.NotEqual(inhalt, File.ReadAllText(datei))
                        End Sub)
        ' The style folder is copied only once for the whole collection, so the original text is
        ' written back for the tests that follow.
        File.WriteAllText(datei, inhalt)
    End Sub

    <Fact>
    Public Sub Styles_StandardStelltDieVorgabenJedesStylesWiederHer()
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            ' The Nacht and Fein styles give values that differ from Standard
                            ' (white text and frame, frame thickness 1), so the later Standard
                            ' checks show a real reset.
                            setup.cmbDigitalTextFarbenSytle.SelectedItem = "Nacht"
                            setup.cmbAnalogFarbenStyle.SelectedItem = "Nacht"
                            setup.cmbAnalogEinstellungenStyle.SelectedItem = "Fein"
                            Assert.Equal(Color.White.ToArgb, setup.DigitalSchriftFarbe.ToArgb)
                            Assert.Equal(Color.White.ToArgb, setup.AnalogUhrRahmenFarbe.ToArgb)
                            Assert.Equal(1, setup.nudAnalogRahmenDicke.Value)
                            setup.cmbDigitalTextFarbenSytle.SelectedItem = "Standard"
                            setup.cmbAnalogFarbenStyle.SelectedItem = "Standard"
                            setup.cmbAnalogEinstellungenStyle.SelectedItem = "Standard"
                            Assert.Equal(Color.Black, setup.DigitalSchriftFarbe)
                            Assert.Equal(Color.Transparent, setup.DigitalHintergrundFarbe)
                            Assert.Equal(55.0F, setup.DigitalSchriftart.Size)
                            Assert.Equal(Color.Black, setup.AnalogUhrRahmenFarbe)
                            Assert.Equal(Color.White, setup.AnalogUhrZiffernblatFarbe)
                            Assert.Equal(Color.Black, setup.AnalogSekundenzeigerFarbe)
                            ' Standard sizes in Grössen order: frame 3, second-hand thickness 2,
                            ' hour-hand thickness 7, minute-hand thickness 4, centre 3, then the
                            ' lengths of the second hand 90, minute hand 84 and hour hand 75.
                            Assert.Equal({3D, 2D, 7D, 4D, 3D, 90D, 84D, 75D}, Grössen(setup))
                        End Sub)
    End Sub

    ''' <summary>
    ''' Reads the eight size fields in one fixed order, so a whole set of sizes can be compared with
    ''' a single array.
    ''' </summary>
    Private Shared Function Grössen(ByVal setup As frmSetup) As Decimal()
        Return {setup.nudAnalogRahmenDicke.Value, setup.nudAnalogSekundenzeigerDicke.Value, setup.nudAnalogStundenzeigerDicke.Value,
                setup.nudAnalogMinutenzeigerDicke.Value, setup.nudAnalogMittelpunktGröße.Value, setup.nudAnalogSekundenzeigerLänge.Value,
                setup.nudAnalogMinutenzeigerLänge.Value, setup.nudAnalogStundenzeigerLänge.Value}
    End Function

    <Fact>
    Public Sub AnalogSeiten_WeiterUndZurück()
        Einstellen(UhrStarten(), Sub(setup)
                                     AnalogSeite(setup, 1)
                                     Dim seiten As Panel() = {setup.pnlEinstellungen1von3, setup.pnlEinstellungen2von3, setup.pnlEinstellungen3von3}
                                     ' Only one of the three panels may be visible at a time;
                                     ' Weiter and Zurück move one page forward or back.
                                     Dim sichtbar = Function() Array.FindAll(seiten, Function(p) p.Visible)
                                     Assert.Equal({seiten(0)}, sichtbar())
                                     setup.btnWeiter1.PerformClick()
                                     Assert.Equal({seiten(1)}, sichtbar())
                                     setup.btnWeiter2.PerformClick()
                                     Assert.Equal({seiten(2)}, sichtbar())
                                     setup.btnZurück2.PerformClick()
                                     Assert.Equal({seiten(1)}, sichtbar())
                                     setup.btnZurück1.PerformClick()
                                     Assert.Equal({seiten(0)}, sichtbar())
                                 End Sub)
    End Sub

    <Fact>
    Public Sub AnalogSichtbarkeit_KästchenWerdenGespeichert()
        ' All four boxes start checked in the default settings, so unchecking them and pressing OK
        ' must save False.
        Einstellen(UhrStarten(), Sub(setup)
                                     setup.chkAnalogDatumAnzeigen.Checked = False
                                     setup.chkAnalogStundenstricheAnzeigen.Checked = False
                                     setup.chkAnalogSekundenZeigerAnzeigen.Checked = False
                                     setup.chkAnalogZeigerSchattenAnzeigen.Checked = False
                                     setup.btnOK.PerformClick()
                                 End Sub)
        Assert.False(Einstellungen.AnalogUhrDatumInClock)
        Assert.False(Einstellungen.AnalogUhrStundenstriche)
        Assert.False(Einstellungen.AnalogUhrSekundenZeiger)
        Assert.False(Einstellungen.AnalogUhrZeigerSchatten)
    End Sub

    <Fact>
    Public Sub AnalogFarben_DialogStandardUndStyles()
        Dim datei As String = Style("AnalogUhr\Probe.dsc")
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                                AnalogSeite(setup, 1)
                            ' The six colour buttons are given red one after another, each with
                            ' its own queued answer for the colour dialog.
                            Dim knöpfe As Button() = {setup.btnAnalogRahmenFarbe, setup.btnAnalogZiffernblatFarbe, setup.btnAnalogMittelpunktFarbe,
                                                      setup.btnAnalogMinutenzeigerFarbe, setup.btnAnalogStundenzeigerFarbe, setup.btnAnalogSekundenzeigerFarbe}
                            For Each knopf As Button In knöpfe
                                FarbeWählen(setup, Color.Red)
                                knopf.PerformClick()
                            Next
                            Eingeben("Probe")
                            ' The style is saved while the dial is still red; the following
                            ' Standard click sets only the dialog's dial colour back to white.
                            setup.btnAnalogFarbeinstellungenNeuerStytle.PerformClick()
                            setup.btnAnalogZiffernblatFarbeStandard.PerformClick()
                            Assert.NotNull(setup.picboxAnalogZiffernblatFarbe.Image)
                            Assert.Equal(Color.White, setup.AnalogUhrZiffernblatFarbe)
                            setup.btnOK.PerformClick()
                        End Sub)
        ' After OK, the settings hold the red colours, except the dial, which was reset to white
        ' after the style was saved.
        Assert.Equal(Color.Red.ToArgb, Einstellungen.AnalogUhrRahmenFarbe.ToArgb)
        Assert.Equal(Color.Red.ToArgb, Einstellungen.AnalogUhrSekundenzeigerFarbe.ToArgb)
        Assert.Equal(Color.White, Einstellungen.AnalogUhrZiffernblatFarbe)
        ' At the next start the analog tab shows the saved style, and OK keeps its colours.
        Einstellen(UhrStarten(), Sub(setup)
                                     AnalogSeite(setup, 1)
                                     setup.btnOK.PerformClick()
                                 End Sub)
        ' A new clock and a bare OK keep the red frame, so the dialog opens with the saved values
        ' rather than defaults.
        Assert.Equal(Color.Red.ToArgb, Einstellungen.AnalogUhrRahmenFarbe.ToArgb)
        Einstellen(uhr, Sub(setup)
                            setup.cmbAnalogFarbenStyle.SelectedItem = "Probe"
                            ' The style file still has the red dial, because it was saved before
                            ' the Standard click.
                            Assert.Equal(Color.Red.ToArgb, setup.AnalogUhrZiffernblatFarbe.ToArgb)
                            Meldung(New List(Of String), DialogResult.Yes)
                            Klicken(setup.picboxAnalogFarbeinstellungenLöscheStyle)
                            Assert.False(File.Exists(datei))
                        End Sub)
    End Sub

    <Fact>
    Public Sub AnalogGrössen_FelderStandardUndStyles()
        Dim datei As String = Style("AnalogUhr\Probe.dsng")
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 2)
                            ' Fein has frame thickness 1, as the Standard test shows.
                            setup.cmbAnalogEinstellungenStyle.SelectedItem = "Fein"
                            ' Focusing a size field alone is expected to switch the style list to
                            ' Benutzerdefiniert, before any value changes.
                            setup.ActiveControl = setup.nudAnalogRahmenDicke
                            Assert.Equal("Benutzerdefiniert", setup.cmbAnalogEinstellungenStyle.Text)
                            setup.nudAnalogRahmenDicke.Value = 8
                            Eingeben("Probe")
                            setup.btnAnalogEinstellungenNeuerStytle.PerformClick()
                            ' Fein's sizes with the frame changed from 1 to 8, saved as Probe and
                            ' then kept by OK.
                            Assert.Equal({8D, 1D, 4D, 2D, 2D, 95D, 90D, 70D}, Grössen(setup))
                            setup.btnOK.PerformClick()
                        End Sub)
        Assert.Equal(8, Einstellungen.AnalogUhrRahmenDicke)
        Assert.Equal(70, Einstellungen.AnalogUhrStundenzeigerLänge)
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 2)
                            For Each knopf As Button In {setup.btnAnalogRahmenDickeStandard, setup.btnAnalogSekundenzeigerDickeStandard,
                                                         setup.btnAnalogStundenzeigerDickeStandard, setup.btnAnalogMinutenzeigerDickeStandard,
                                                         setup.btnAnalogMittelpunktGrößeStandard, setup.btnAnalogSekundenzeigerLängeStandard,
                                                         setup.btnAnalogMinutenzeigerLängeStandard, setup.btnAnalogStundenzeigerLängeStandard}
                                knopf.PerformClick()
                            Next
                            ' Each Standard button resets one field, giving back the eight
                            ' Standard sizes 3, 2, 7, 4, 3, 90, 84 and 75.
                            Assert.Equal({3D, 2D, 7D, 4D, 3D, 90D, 84D, 75D}, Grössen(setup))
                            Assert.NotNull(setup.picboxAnalogStundenzeigerLänge.Image)
                            setup.cmbAnalogEinstellungenStyle.SelectedItem = "Probe"
                            ' Choosing Probe loads its frame thickness 8 from the .dsng file.
                            Assert.Equal(8, setup.nudAnalogRahmenDicke.Value)
                            Meldung(New List(Of String), DialogResult.Yes)
                            Klicken(setup.picboxAnalogEinstellungenLöscheStyle)
                            Assert.False(File.Exists(datei))
                            ' After the deletion, the size list falls back to Standard.
                            Assert.Equal("Standard", setup.cmbAnalogEinstellungenStyle.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub AnalogHintergrundbild_AktivierenWählenStandardLeeren()
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 2)
                            setup.chkAnalogHindergrundbild.Checked = False
                            ' The select button is usable only while the background-image box is
                            ' checked.
                            Assert.False(setup.btnSelectAnalogHindergrundbild.Enabled)
                            setup.chkAnalogHindergrundbild.Checked = True
                            DateiWählen(Bild("Blauu.jpg"))
                            setup.btnSelectAnalogHindergrundbild.PerformClick()
                            setup.btnOK.PerformClick()
                        End Sub)
        Assert.Equal(Bild("Blauu.jpg"), Einstellungen.AnalogUhrHindergrundbild)
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 2)
                            setup.btnAnalogHindergrundbildStandard.PerformClick()
                            ' The analog Standard image is ziffernblatt.png in the program's
                            ' Plugins\img folder.
                            Assert.Equal(Application.StartupPath & "\Plugins\img\ziffernblatt.png", setup.txtAnalogHindergrundbild.Text)
                            setup.btnAnalogUhrBildClear.PerformClick()
                            setup.chkAnalogHindergrundbild.Checked = False
                            setup.btnOK.PerformClick()
                        End Sub)
        ' A cleared field with the box unchecked is stored as "none".
        Assert.Equal("none", Einstellungen.AnalogUhrHindergrundbild)
    End Sub

    <Fact>
    Public Sub Alarm_WählenTestenLeerenUndViertel()
        Dim klang As String = Path.Combine(Path.GetTempPath(), "gong.wav")
        ' An empty file is enough, because Audio.Play on Mono only checks that the file exists and
        ' prints its full path.
        File.WriteAllText(klang, "")
        Dim uhr As usPluginUhr = UhrStarten()
        Dim ausgabe As New StringWriter
        Dim meldungen As New List(Of String)
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 1)
                            DateiWählen(klang)
                            setup.btnSelectAnalogAlarm.PerformClick()
                            Dim vorher As TextWriter = Console.Out
                            ' Console output is redirected only around the Test click, so the
                            ' writer catches just the line that Audio.Play writes.
                            Console.SetOut(ausgabe)
                            setup.btnSelectAnalogTest.PerformClick()
                            Console.SetOut(vorher)
                            ' The 45- and 60-minute boxes are checked and the 15-minute box is
                            ' left off, so the saved flags show that each box is stored on its
                            ' own.
                            setup.chkAnalogAlle45min.Checked = True
                            setup.chkAnalogAlle60min.Checked = True
                            setup.btnOK.PerformClick()
                        End Sub)
        ' The temp path is absolute, so the full path that Audio.Play prints equals klang itself.
        Assert.Equal("Audio.Play: " & klang, ausgabe.ToString().Trim())
        Assert.Equal(klang, Einstellungen.AnalogUhrAlarm)
        Assert.True(Einstellungen.AnalogUhrAlle45min And Einstellungen.AnalogUhrAlle60min And Not Einstellungen.AnalogUhrAlle15min)
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 1)
                            ' Once the sound is cleared, Test has nothing to play and shows a
                            ' message instead, which is answered and counted here.
                            setup.btnAnalogUhrSoundClear.PerformClick()
                            Meldung(meldungen)
                            setup.btnSelectAnalogTest.PerformClick()
                            setup.btnOK.PerformClick()
                        End Sub)
        Assert.Single(meldungen)
        ' A cleared sound is stored as an empty string, unlike the background image.
        Assert.Equal("", Einstellungen.AnalogUhrAlarm)
        File.Delete(klang)
    End Sub

    <Fact>
    Public Sub AnalogDatum_SchriftUndFarbeMitStandard()
        Dim uhr As usPluginUhr = UhrStarten()
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 3)
                            SchriftWählen(setup, New Font("Arial", 9))
                            ' The date text's font and colour are on page 3 of the analog tab.
                            setup.btnAnaloglTextSchriftart.PerformClick()
                            FarbeWählen(setup, Color.Blue)
                            setup.btnAnalogTextSchriftFarbe.PerformClick()
                            setup.btnOK.PerformClick()
                        End Sub)
        Assert.Equal(9.0F, Einstellungen.AnalogUhrSchriftart.Size)
        Assert.Equal(Color.Blue.ToArgb, Einstellungen.AnalogUhrSchriftfarbe.ToArgb)
        Einstellen(uhr, Sub(setup)
                            AnalogSeite(setup, 3)
                            setup.btnAnalogTextSchriftartStandard.PerformClick()
                            setup.btnAnalogTextSchriftFarbeStandard.PerformClick()
                            Assert.NotNull(setup.picboxAnalogTextSchriftart.Image)
                            Assert.NotNull(setup.picboxAnalogTextSchriftFarbe.Image)
                            setup.btnOK.PerformClick()
                        End Sub)
        ' The Standard values for the date text are 12 pt and black.
        Assert.Equal(12.0F, Einstellungen.AnalogUhrSchriftart.Size)
        Assert.Equal(Color.Black, Einstellungen.AnalogUhrSchriftfarbe)
    End Sub

    <Fact>
    Public Sub Eingabeprüfung_MarkiertVorhandeneDateien()
        Einstellungen.DigitalHintergrundBild = Bild("Blauu.jpg")
        Einstellen(UhrStarten(), Sub(setup)
                                     ' The dialog checks as it comes into view, before the timer.
                                     Assert.True(setup.picboxDigitalHindergrundbild.Visible)
                                     Assert.NotNull(setup.picboxDigitalHindergrundbild.Image)
                                     ' Emptying the digital path here is what makes its marker
                                     ' hidden when the digital tab is shown again at the end.
                                     setup.txtDigitalHindergrundbild.Text = ""
                                     AnalogSeite(setup, 1)
                                     ' Warten pumps messages, so the dialog's check can run on the
                                     ' empty alarm field.
                                     Warten(100)
                                     Assert.False(setup.picboxAnalogAlarm.Visible)
                                     ' Any existing file counts for the check, so an image path is
                                     ' enough to show the marker; 800 ms gives the dialog's timer
                                     ' time to run.
                                     setup.txtAnalogAlarm.Text = Bild("Blauu.jpg")
                                     Warten(800)
                                     Assert.True(setup.picboxAnalogAlarm.Visible)
                                     setup.tbcPluginUhren.SelectedTab = setup.tpDigitalUhr
                                     ' Switching tabs checks again, and the emptied digital path
                                     ' now hides its marker.
                                     Assert.False(setup.picboxDigitalHindergrundbild.Visible)
                                 End Sub)
    End Sub
End Class

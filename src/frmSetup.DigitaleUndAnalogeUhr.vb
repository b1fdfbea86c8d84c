' Handles the setup form's controls for the digital and the analog clock: pickers for background
' images and an alarm sound, colour dialogs, reset-to-default buttons, and the saving and loading
' of named styles. Colours are kept in the form's m_ fields, while sizes and lengths are kept in
' NumericUpDown controls. The colour and size reset buttons write a fixed default and show the
' ok_16_16 picture beside the value, while a colour picked in the dialog clears that picture. Most
' manual changes switch the matching style combo to "Benutzerdefiniert". Saving a style copies the
' current values into a clsDesignEnginge and writes it under Designs\DigitalUhr or
' Designs\AnalogUhr. Choosing a digital text or analog colour style in a combo reads such a file
' back into the fields.
Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

#Region "Digitale Uhr"

#Region "Button"

    ''' <summary>
    ''' The shared dlgDateiÖffnen is reconfigured on each use, and FileName is cleared first so a
    ''' path picked in an earlier dialog (image or alarm) does not reappear. Cancel leaves the text
    ''' box as it was.
    ''' </summary>
    Private Sub btnSelectDigitalHintergrundbild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectDigitalHintergrundbild.Click
        With Me.dlgDateiÖffnen
            .FileName = ""
            .InitialDirectory = Application.StartupPath & "\Plugins\img"
            .Title = "Sie können ein Hintergrundbild auswählen."
            .Filter = "Bilder|*.jpg;*.gif;*.png;*.bmp"
        End With
        If dlgDateiÖffnen.ShowDialog() = DialogResult.OK Then
            Me.txtDigitalHindergrundbild.Text = Me.dlgDateiÖffnen.FileName
        End If
    End Sub

    ''' <summary>
    ''' Resets the digital text background to Transparent and marks it as the default with the ok
    ''' picture. Because the values no longer match any saved style, the text style combo is set to
    ''' "Benutzerdefiniert".
    ''' </summary>
    Private Sub btnDigitalHintergrundFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalTextHintergrundFarbeStandard.Click
        m_DigitalHintergrundFarbe = Color.Transparent
        picboxDigitalTextHindergrundFarbe.Image = My.Resources.ok_16_16
        Me.cmbDigitalTextFarbenSytle.Text = "Benutzerdefiniert"
    End Sub

    ''' <summary>
    ''' Resets the digital clock's background colour to SystemColors.Control. Unlike the text colour
    ''' resets, this one leaves the style combo alone, because btnDigitalTextNeuerStyle_Click stores
    ''' only the text colour, the text background colour and the font, not this colour.
    ''' </summary>
    Private Sub btnDigitalHindergrundHintergrundfarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalHindergrundHintergrundfarbeStandard.Click
        m_DigitalHindergrundHintergrundfarbe = SystemColors.Control
        Me.picboxDigitalHindergrundHintergrundfarbe.Image = My.Resources.ok_16_16
    End Sub

    Private Sub btnDigitalHindergrundbildStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalHindergrundbildStandard.Click
        ' Points the box at Blauu.jpg in the program's Plugins\img folder; whether the file exists
        ' is not checked here.
        Me.txtDigitalHindergrundbild.Text = Application.StartupPath & "\Plugins\img\Blauu.jpg"
    End Sub

    Private Sub btnDigitalUhrBildClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalUhrBildClear.Click
        Me.txtDigitalHindergrundbild.Text = ""
    End Sub


    ''' <summary>
    ''' Saves the current digital text colour, text background colour and font as a named style
    ''' file. InputBox returns an empty string on Cancel, so an empty result ends silently, while
    ''' whitespace-only names and the two reserved style names are refused with a message.
    ''' </summary>
    Private Sub btnDigitalTextNeuerStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalTextNeuerStyle.Click
        Try
            ' The design object is filled from the m_ fields before the name prompt, so it holds
            ' the values that were current when the button was clicked.
            Dim objDesign As New clsDesignEnginge("<NONE>")
            With objDesign
                .DigitalUhrSchriftFarbe = m_DigitalSchriftFarbe
                .DigitalUhrHindergrundFarbe = m_DigitalHintergrundFarbe
                .DigitalUhrSchriftart = m_DigitalSchriftart
            End With
            Dim NewName As String = InputBox("Geben Sie bitte einen Namen für das Design an.", "Namen angeben", "Neues Design", Me.Left + 25, Me.Top + 25)
            ' The reserved names are compared exactly and case-sensitively against the input as
            ' typed, before any trimming.
            If NewName = "Standard" Or NewName = "Benutzerdefiniert" Then
                MessageBox.Show("Diese Styles darf man nicht überschreiben!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            If NewName = "" Then Exit Sub
            ' This check is reached only with non-empty input, e.g. "   " trims to "" and is
            ' refused. Testing for "" first keeps a Cancel free of any message.
            If NewName.Trim = "" Then
                MessageBox.Show("Leerzeichen im Dateinamen sind nicht erlaubt!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The file name is the trimmed input plus .dtxt, e.g. "  Nacht " gives
            ' ...\Designs\DigitalUhr\Nacht.dtxt, while Name and the combo entry below keep the
            ' input as typed.
            Dim pfad As String = Application.StartupPath & "\Designs\DigitalUhr\" & NewName.Trim & ".dtxt"
            ' An existing file is replaced only after a Yes; No ends the handler without saving.
            If IO.File.Exists(pfad) Then
                If MessageBox.Show("Möchten Sie die Datei mit der neuen überschreiben?", "Überschreiben", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            If NewName <> "" Then
                objDesign.Name = NewName
                objDesign.Save(pfad, True)
                ' Contains prevents a second combo entry when an existing style is overwritten.
                ' Setting Text to the name of an item selects it, which can raise
                ' SelectedIndexChanged. cmbDigitalFarbenSytle_SelectedIndexChanged then reloads
                ' values only if lstDigitalTextStyles already has a row of that name; otherwise
                ' the fields keep the values just saved.
                If Not Me.cmbDigitalTextFarbenSytle.Items.Contains(NewName) Then Me.cmbDigitalTextFarbenSytle.Items.Add(NewName)
                Me.cmbDigitalTextFarbenSytle.Text = NewName
            End If
        Catch ArgEx As ArgumentException
            MessageBox.Show("Nicht erlaubte Zeichen im Pfad!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch PathEx As IO.PathTooLongException
            MessageBox.Show("Der Dateiname ist zu lang!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch DirEx As IO.DirectoryNotFoundException
            MessageBox.Show("Das Verzeichnis wurde nicht gefunden!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "CheckBox"


    ''' <summary>
    ''' Ticking the box copies the current text into m_DigitalHintergrundbildPfad at that moment,
    ''' and later edits to the box do not update the field here. Unticking empties both the box and
    ''' the field and disables the related controls, so ticking again starts from an empty path.
    ''' </summary>
    Private Sub chkDigitalHintergrundbild_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDigitaHintergrundbild.CheckedChanged
        If chkDigitaHintergrundbild.Checked = True Then
            txtDigitalHindergrundbild.Enabled = True
            btnSelectDigitalHintergrundbild.Enabled = True
            btnDigitalHindergrundbildStandard.Enabled = True
            m_DigitalHintergrundbildPfad = Me.txtDigitalHindergrundbild.Text
            cmbDigitalHindergrundAnzeige.Enabled = True
            btnDigitalUhrBildClear.Enabled = True
        Else
            txtDigitalHindergrundbild.Text = ""
            m_DigitalHintergrundbildPfad = ""
            txtDigitalHindergrundbild.Enabled = False
            btnSelectDigitalHintergrundbild.Enabled = False
            btnDigitalHindergrundbildStandard.Enabled = False
            cmbDigitalHindergrundAnzeige.Enabled = False
            btnDigitalUhrBildClear.Enabled = False
        End If
    End Sub

#End Region

#Region "ComboBox"

    ''' <summary>
    ''' Loads a digital text style into the three m_ fields. "Standard" uses fixed values (black
    ''' Arial 55 regular on transparent). Any other text is matched exactly against the first column
    ''' of lstDigitalTextStyles, whose second column holds the design file path. The first matching
    ''' row is used, and with no match, as for "Benutzerdefiniert", the fields are left unchanged.
    ''' </summary>
    Private Sub cmbDigitalFarbenSytle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDigitalTextFarbenSytle.SelectedIndexChanged
        Select Case Me.cmbDigitalTextFarbenSytle.Text
            Case "Standard"
                m_DigitalSchriftFarbe = Color.Black
                m_DigitalHintergrundFarbe = Color.Transparent
                m_DigitalSchriftart = New Font("Arial", 55, FontStyle.Regular)
            Case Else
                Dim item As ListViewItem
                Dim gefunden As Boolean = False
                Dim designdatei As String = ""
                For Each item In Me.lstDigitalTextStyles.Items
                    If item.Text = Me.cmbDigitalTextFarbenSytle.Text Then
                        gefunden = True
                        ' SubItems(1) is the row's second column; Trim strips padding around the
                        ' stored path before it is handed to clsDesignEnginge.
                        designdatei = item.SubItems(1).Text.Trim
                        Exit For
                    End If
                Next
                If gefunden = True Then
                    Dim input As New clsDesignEnginge(designdatei)
                    m_DigitalSchriftFarbe = input.DigitalUhrSchriftFarbe
                    m_DigitalHintergrundFarbe = input.DigitalUhrHindergrundFarbe
                    m_DigitalSchriftart = input.DigitalUhrSchriftart
                End If
        End Select
    End Sub

#End Region

#End Region

#Region "Analoge Uhr"

#Region "Button"

    ''' <summary>
    ''' Opens the colour dialog preset to the current frame colour. On OK the new colour is stored,
    ''' the default marker picture is cleared and the colour style becomes "Benutzerdefiniert";
    ''' Cancel changes nothing. The other analog colour buttons follow the same steps for their own
    ''' field and picture box.
    ''' </summary>
    Private Sub btnAnalogRahmenFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogRahmenFarbe.Click
        Me.ColorDialog1.Color = m_AnalogUhrRahmenFarbe
        If (Me.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            m_AnalogUhrRahmenFarbe = Me.ColorDialog1.Color
            picboxAnalogRahmenFarbe.Image = Nothing
            Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
        End If
    End Sub

    ''' <summary>
    ''' The default frame colour is black, the same value the "Standard" case in
    ''' cmbAnalogFarbenStyle_SelectedIndexChanged sets.
    ''' </summary>
    Private Sub btnAnalogRahmenFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogRahmenFarbeStandard.Click
        m_AnalogUhrRahmenFarbe = Color.Black
        picboxAnalogRahmenFarbe.Image = My.Resources.ok_16_16
        Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogZiffernblatFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogZiffernblatFarbe.Click
        Me.ColorDialog1.Color = m_AnalogUhrZiffernblatFarbe
        If (Me.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            m_AnalogUhrZiffernblatFarbe = Me.ColorDialog1.Color
            picboxAnalogZiffernblatFarbe.Image = Nothing
            Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
        End If
    End Sub

    ''' <summary>
    ''' White is the dial's default and the only analog colour default that is not black, matching
    ''' the "Standard" style.
    ''' </summary>
    Private Sub btnAnalogZiffernblatFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogZiffernblatFarbeStandard.Click
        m_AnalogUhrZiffernblatFarbe = Color.White
        picboxAnalogZiffernblatFarbe.Image = My.Resources.ok_16_16
        Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogMittelpunktFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogMittelpunktFarbe.Click
        Me.ColorDialog1.Color = m_AnalogMittelpunktFarbe
        If (Me.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            m_AnalogMittelpunktFarbe = Me.ColorDialog1.Color
            picboxAnalogMittelpunktFarbe.Image = Nothing
            Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
        End If
    End Sub

    Private Sub btnAnalogMittelpunktFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogMittelpunktFarbeStandard.Click
        m_AnalogMittelpunktFarbe = Color.Black
        picboxAnalogMittelpunktFarbe.Image = My.Resources.ok_16_16
        Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"

    End Sub

    Private Sub btnMinutenzeigerFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinutenzeigerFarbeStandard.Click
        m_AnalogMinutenzeigerFarbe = Color.Black
        picboxAnalogMinutenzeigerFarbe.Image = My.Resources.ok_16_16
        Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"

    End Sub

    Private Sub btnAnalogMinutenzeigerFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogMinutenzeigerFarbe.Click
        Me.ColorDialog1.Color = m_AnalogMinutenzeigerFarbe
        If (Me.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            m_AnalogMinutenzeigerFarbe = Me.ColorDialog1.Color
            picboxAnalogMinutenzeigerFarbe.Image = Nothing
            Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
        End If
    End Sub

    Private Sub btnAnalogStundenzeigerFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogStundenzeigerFarbe.Click
        Me.ColorDialog1.Color = m_AnalogStundenzeigerFarbe
        If (Me.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            m_AnalogStundenzeigerFarbe = Me.ColorDialog1.Color
            picboxAnalogStundenzeigerFarbe.Image = Nothing
            Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
        End If
    End Sub

    Private Sub btnAnalogStundenzeigerFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogStundenzeigerFarbeStandard.Click
        m_AnalogStundenzeigerFarbe = Color.Black
        picboxAnalogStundenzeigerFarbe.Image = My.Resources.ok_16_16
        Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"

    End Sub

    Private Sub btnAnalogSekundenzeigerFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogSekundenzeigerFarbe.Click
        Me.ColorDialog1.Color = m_AnalogSekundenzeigerFarbe
        If (Me.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            m_AnalogSekundenzeigerFarbe = Me.ColorDialog1.Color
            picboxAnalogSekundenzeigerFarbe.Image = Nothing
            Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
        End If
    End Sub

    Private Sub btnAnalogSekundenzeigerFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogSekundenzeigerFarbeStandard.Click
        m_AnalogSekundenzeigerFarbe = Color.Black
        picboxAnalogSekundenzeigerFarbe.Image = My.Resources.ok_16_16
        Me.cmbAnalogFarbenStyle.Text = "Benutzerdefiniert"
    End Sub

    ''' <summary>
    ''' Uses the same shared open dialog, starting in the Sounds folder and limited to .wav files,
    ''' the format My.Computer.Audio.Play plays.
    ''' </summary>
    Private Sub btnSelectAnalogAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAnalogAlarm.Click
        With Me.dlgDateiÖffnen
            .FileName = ""
            .InitialDirectory = Application.StartupPath & "\Sounds"
            .Title = "Sie können ein WAV-Alarmsound auswählen."
            .Filter = "Wav(wav)|*.wav"
        End With
        If dlgDateiÖffnen.ShowDialog() = DialogResult.OK Then
            Me.txtAnalogAlarm.Text = Me.dlgDateiÖffnen.FileName
        End If
    End Sub

    Private Sub btnAnalogUhrSoundClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogUhrSoundClear.Click
        Me.txtAnalogAlarm.Text = ""
    End Sub

    Private Sub btnSelectAnalogTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAnalogTest.Click
        ' Plays the chosen sound once, as the quarter-hour chime does. A path that names no file
        ' gets btnOK's message.
        If IO.File.Exists(Me.txtAnalogAlarm.Text) Then
            ' Without a play mode, Audio.Play uses AudioPlayMode.Background, so the click returns
            ' at once while the sound plays. An existing file that is not valid WAV makes Play
            ' raise an exception.
            My.Computer.Audio.Play(Me.txtAnalogAlarm.Text)
        Else
            MessageBox.Show("Der Pfad des Alarmsounds ist ungültig!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Size and length defaults are written into the NumericUpDown controls rather than into
    ''' fields. The value must lie between the control's Minimum and Maximum, or the Value setter
    ''' throws. These resets mark the settings style combo as custom, not the colour style combo.
    ''' </summary>
    Private Sub btnAnalogSekundenzeigerLängeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogSekundenzeigerLängeStandard.Click
        Me.nudAnalogSekundenzeigerLänge.Value = 90
        picboxAnalogSekundenzeigerLänge.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogRahmenDickeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogRahmenDickeStandard.Click
        Me.nudAnalogRahmenDicke.Value = 3
        picboxAnalogRahmenDicke.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogSekundenzeigerDickeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogSekundenzeigerDickeStandard.Click
        Me.nudAnalogSekundenzeigerDicke.Value = 2
        picboxAnalogSekundenzeigerDicke.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub


    Private Sub btnAnalogStundenzeigerDickeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogStundenzeigerDickeStandard.Click
        ' The default thicknesses rank the hand widths as hour 7, minute 4 and second 2, with a
        ' frame thickness of 3.
        Me.nudAnalogStundenzeigerDicke.Value = 7
        picboxAnalogStundenzeigerDicke.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogMinutenzeigerDickeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogMinutenzeigerDickeStandard.Click
        Me.nudAnalogMinutenzeigerDicke.Value = 4
        picboxAnalogMinutenzeigerDicke.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogMittelpunktGrößeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogMittelpunktGrößeStandard.Click
        Me.nudAnalogMittelpunktGröße.Value = 3
        picboxAnalogMittelpunktGröße.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogMinutenzeigerLängeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogMinutenzeigerLängeStandard.Click
        Me.nudAnalogMinutenzeigerLänge.Value = 84
        picboxAnalogMinutenzeigerLänge.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub btnAnalogStundenzeigerLängeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogStundenzeigerLängeStandard.Click
        ' The hand length defaults of 90, 84 and 75 for the second, minute and hour hand are the
        ' values btnAnalogEinstellungenNeuerStytle_Click stores in the ...LängeProzent properties.
        Me.nudAnalogStundenzeigerLänge.Value = 75
        picboxAnalogStundenzeigerLänge.Image = My.Resources.ok_16_16
        Me.cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    ''' <summary>
    ''' Works like the digital image picker, but writes the chosen path into the analog text box.
    ''' </summary>
    Private Sub btnSelectAnalogHindergrundbild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAnalogHindergrundbild.Click
        With Me.dlgDateiÖffnen
            .FileName = ""
            .InitialDirectory = Application.StartupPath & "\Plugins\img"
            .Title = "Sie können ein Hintergrundbild auswählen."
            .Filter = "Bilder|*.jpg;*.gif;*.png;*.bmp"
        End With
        If dlgDateiÖffnen.ShowDialog() = DialogResult.OK Then
            Me.txtAnalogHindergrundbild.Text = Me.dlgDateiÖffnen.FileName
        End If
    End Sub

    Private Sub btnAnalogHindergrundbildStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogHindergrundbildStandard.Click
        ' The default dial image is ziffernblatt.png in Plugins\img; whether the file exists is
        ' not checked here.
        Me.txtAnalogHindergrundbild.Text = Application.StartupPath & "\Plugins\img\ziffernblatt.png"
    End Sub

    Private Sub btnAnalogUhrBildClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogUhrBildClear.Click
        Me.txtAnalogHindergrundbild.Text = ""
    End Sub

    ''' <summary>
    ''' Saves the six analog colours as a named .dsc style, with the same name rules, overwrite
    ''' prompt and error handling as the digital text style. The reserved-name and whitespace
    ''' messages here use MessageBox.Show without a caption or icon.
    ''' </summary>
    Private Sub btnAnalogFarbeinstellungenNeuerStytle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogFarbeinstellungenNeuerStytle.Click

        Try
            Dim objDesign As New clsDesignEnginge("<NONE>")
            With objDesign
                .AnalogUhrRahmenFarbe = m_AnalogUhrRahmenFarbe
                .AnalogUhrZiffernblatFarbe = m_AnalogUhrZiffernblatFarbe
                .AnalogUhrMittelpunktFarbe = m_AnalogMittelpunktFarbe
                .AnalogUhrMinutenzeigerFarbe = m_AnalogMinutenzeigerFarbe
                .AnalogUhrStundenzeigerFarbe = m_AnalogStundenzeigerFarbe
                .AnalogUhrSekundenzeigerFarbe = m_AnalogSekundenzeigerFarbe
            End With
            Dim NewName As String = InputBox("Geben Sie bitte einen Namen für das Design an.", "Namen angeben", "Neues Design", Me.Left + 25, Me.Top + 25)
            If NewName = "Standard" Or NewName = "Benutzerdefiniert" Then
                MessageBox.Show("Diese Styles darf man nicht überschreiben!")
                Exit Sub
            End If
            If NewName = "" Then Exit Sub
            If NewName.Trim = "" Then
                MessageBox.Show("Leerzeichen im Dateinamen sind nicht erlaubt!")
                Exit Sub
            End If
            ' Colour styles use .dsc and settings styles use .dsng in the same AnalogUhr folder,
            ' so one name can be saved as both kinds without the files clashing.
            Dim pfad As String = Application.StartupPath & "\Designs\AnalogUhr\" & NewName.Trim & ".dsc"
            If IO.File.Exists(pfad) Then
                If MessageBox.Show("Möchten Sie die Datei mit der neuen überschreiben?", "Überschreiben", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            End If
            If NewName <> "" Then
                objDesign.Name = NewName
                objDesign.Save(pfad, True)
                ' The new name is added to the colour style combo only; selecting it then behaves
                ' as described for the digital combo, loading from lstAnalogFarbenStyles if a row
                ' of that name exists.
                If Not Me.cmbAnalogFarbenStyle.Items.Contains(NewName) Then Me.cmbAnalogFarbenStyle.Items.Add(NewName)
                Me.cmbAnalogFarbenStyle.Text = NewName
            End If
        Catch ArgEx As ArgumentException
            MessageBox.Show("Nicht erlaubte Zeichen im Pfad!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch PathEx As IO.PathTooLongException
            MessageBox.Show("Der Dateiname ist zu lang!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch DirEx As IO.DirectoryNotFoundException
            MessageBox.Show("Das Verzeichnis wurde nicht gefunden!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the eight size and length values read directly from the NumericUpDown controls, not
    ''' from m_ fields, as a named .dsng style under Designs\AnalogUhr.
    ''' </summary>
    Private Sub btnAnalogEinstellungenNeuerStytle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogEinstellungenNeuerStytle.Click
        Try
            Dim objDesign As New clsDesignEnginge("<NONE>")
            With objDesign
                .AnalogUhrSekundenzeigerDicke = Me.nudAnalogSekundenzeigerDicke.Value
                .AnalogUhrRahmenDicke = Me.nudAnalogRahmenDicke.Value
                .AnalogUhrStundenzeigerDicke = Me.nudAnalogStundenzeigerDicke.Value
                .AnalogUhrMinutenzeigerDicke = Me.nudAnalogMinutenzeigerDicke.Value
                .AnalogUhrMittelpunktGroesse = Me.nudAnalogMittelpunktGröße.Value
                .AnalogUhrSekundenzeigerLängeProzent = Me.nudAnalogSekundenzeigerLänge.Value
                .AnalogUhrMinutenzeigerLängeProzent = Me.nudAnalogMinutenzeigerLänge.Value
                .AnalogUhrStundenzeigerLängeProzent = Me.nudAnalogStundenzeigerLänge.Value
            End With
            Dim NewName As String = InputBox("Geben Sie bitte einen Namen für das Design an.", "Namen angeben", "Neues Design", Me.Left + 25, Me.Top + 25)
            If NewName = "Standard" Or NewName = "Benutzerdefiniert" Then
                MessageBox.Show("Diese Styles darf man nicht überschreiben!")
                Exit Sub
            End If
            If NewName = "" Then Exit Sub
            If NewName.Trim = "" Then
                MessageBox.Show("Leerzeichen im Dateinamen sind nicht erlaubt!")
                Exit Sub
            End If

            ' The name is trimmed for the path just as in the other two save handlers, so "  Groß
            ' " is saved as Groß.dsng.
            Dim pfad As String = Application.StartupPath & "\Designs\AnalogUhr\" & NewName.Trim & ".dsng"
            If IO.File.Exists(pfad) Then
                If MessageBox.Show("Möchten Sie die Datei mit der neuen überschreiben?", "Überschreiben", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            If NewName <> "" Then
                objDesign.Name = NewName
                objDesign.Save(pfad, True)
                ' The entry goes into cmbAnalogEinstellungenStyle, the same combo that the size
                ' and length reset buttons set to "Benutzerdefiniert".
                If Not Me.cmbAnalogEinstellungenStyle.Items.Contains(NewName) Then Me.cmbAnalogEinstellungenStyle.Items.Add(NewName)
                Me.cmbAnalogEinstellungenStyle.Text = NewName
            End If
        Catch ArgEx As ArgumentException
            MessageBox.Show("Nicht erlaubte Zeichen im Pfad!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch PathEx As IO.PathTooLongException
            MessageBox.Show("Der Dateiname ist zu lang!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch DirEx As IO.DirectoryNotFoundException
            MessageBox.Show("Das Verzeichnis wurde nicht gefunden!", "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "CheckBox"

    ''' <summary>
    ''' Unlike the digital checkbox handler, this one touches no m_ field. It only enables or
    ''' disables the controls, and unticking empties the path box.
    ''' </summary>
    Private Sub chkAnalogHindergrundbild_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAnalogHindergrundbild.CheckedChanged
        If chkAnalogHindergrundbild.Checked = True Then
            txtAnalogHindergrundbild.Enabled = True
            btnSelectAnalogHindergrundbild.Enabled = True
            btnAnalogHindergrundbildStandard.Enabled = True
            btnAnalogUhrBildClear.Enabled = True
        Else
            txtAnalogHindergrundbild.Text = ""
            txtAnalogHindergrundbild.Enabled = False
            btnSelectAnalogHindergrundbild.Enabled = False
            btnAnalogHindergrundbildStandard.Enabled = False
            btnAnalogUhrBildClear.Enabled = False
        End If
    End Sub



#End Region

#Region "ComboBox"

    ''' <summary>
    ''' Follows the pattern of the digital style combo for the six analog colours. "Standard"
    ''' restores the fixed defaults used by the reset buttons, and any other name is looked up in
    ''' lstAnalogFarbenStyles and loaded from the file in its second column. With no match, the
    ''' colours stay as they are.
    ''' </summary>
    Private Sub cmbAnalogFarbenStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnalogFarbenStyle.SelectedIndexChanged
        Select Case Me.cmbAnalogFarbenStyle.Text
            Case "Standard"
                m_AnalogUhrRahmenFarbe = Color.Black
                m_AnalogUhrZiffernblatFarbe = Color.White
                m_AnalogMittelpunktFarbe = Color.Black
                m_AnalogMinutenzeigerFarbe = Color.Black
                m_AnalogStundenzeigerFarbe = Color.Black
                m_AnalogSekundenzeigerFarbe = Color.Black
            Case Else
                Dim item As ListViewItem
                Dim gefunden As Boolean = False
                Dim designdatei As String = ""
                ' Analog colour styles are looked up in lstAnalogFarbenStyles, while digital text
                ' styles use lstDigitalTextStyles.
                For Each item In Me.lstAnalogFarbenStyles.Items
                    If item.Text = Me.cmbAnalogFarbenStyle.Text Then
                        gefunden = True
                        designdatei = item.SubItems(1).Text.Trim
                        Exit For
                    End If
                Next
                If gefunden = True Then
                    ' The design file is read through clsDesignEnginge's constructor, and only its
                    ' six analog colour properties are copied into the fields.
                    Dim input As New clsDesignEnginge(designdatei)
                    m_AnalogUhrRahmenFarbe = input.AnalogUhrRahmenFarbe
                    m_AnalogUhrZiffernblatFarbe = input.AnalogUhrZiffernblatFarbe
                    m_AnalogMittelpunktFarbe = input.AnalogUhrMittelpunktFarbe
                    m_AnalogMinutenzeigerFarbe = input.AnalogUhrMinutenzeigerFarbe
                    m_AnalogStundenzeigerFarbe = input.AnalogUhrStundenzeigerFarbe
                    m_AnalogSekundenzeigerFarbe = input.AnalogUhrSekundenzeigerFarbe
                End If
        End Select
    End Sub

#End Region

#End Region

End Class

' Holds the event handlers for the setup dialog's analog and digital clock text settings, its
' three-page navigation and its closing buttons. Each color or font button opens a shared
' ColorDialog or FontDialog seeded with the current value and writes the choice back to a form
' field. A status picture box shows the ok icon when a "Standard" button applies a default and is
' cleared when a custom value is chosen. OK validates the file paths, runs the two save routines,
' saves My.Settings and closes. Cancel and Reset only set m_WelcherVorgang and close.
Imports System.IO

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The dialog opens with the current color, so cancelling it leaves m_AnlogUhrSchriftfarbe
    ''' unchanged. Only a confirmed choice is stored, and it clears the ok icon because the color no
    ''' longer equals the default.
    ''' </summary>
    Private Sub btnAnalogTextSchriftFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogTextSchriftFarbe.Click
        ColorDialog1.Color = m_AnlogUhrSchriftfarbe
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_AnlogUhrSchriftfarbe = ColorDialog1.Color
            picboxAnalogTextSchriftFarbe.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Restores the default black and shows the ok icon, the mark the "Standard" handlers use for
    ''' the default state.
    ''' </summary>
    Private Sub btnAnalogTextSchriftFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogTextSchriftFarbeStandard.Click
        m_AnlogUhrSchriftfarbe = Color.Black
        picboxAnalogTextSchriftFarbe.Image = My.Resources.ok_16_16
    End Sub

    ''' <summary>
    ''' Each click builds a new Font object, Times New Roman 12 regular, as the analog default.
    ''' </summary>
    Private Sub btnAnalogTextSchriftartStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogTextSchriftartStandard.Click
        m_AnlogUhrSchriftart = New Font("Times New Roman", 12, FontStyle.Regular)
        picboxAnalogTextSchriftart.Image = My.Resources.ok_16_16
    End Sub

    ''' <summary>
    ''' The page buttons hide one panel and show its neighbour, so exactly one of the three pages
    ''' stays visible as long as the pages start that way.
    ''' </summary>
    Private Sub btnWeiter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeiter2.Click
        pnlEinstellungen2von3.Visible = False
        pnlEinstellungen3von3.Visible = True
    End Sub

    Private Sub btnZurück2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZurück2.Click
        pnlEinstellungen3von3.Visible = False
        pnlEinstellungen2von3.Visible = True
    End Sub

    ''' <summary>
    ''' An exception from setting or showing the FontDialog is shown as a warning instead of
    ''' escaping the handler. If it is thrown before the assignment, the stored font stays
    ''' unchanged.
    ''' </summary>
    Private Sub btnAnaloglTextSchriftart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaloglTextSchriftart.Click
        Try
            FontDialog1.Font = m_AnlogUhrSchriftart
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                m_AnlogUhrSchriftart = FontDialog1.Font
                picboxAnalogTextSchriftart.Image = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Moves from page 1 to page 2, the mirror of btnZurück1.
    ''' </summary>
    Private Sub btnWeiter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeiter1.Click
        pnlEinstellungen1von3.Visible = False
        pnlEinstellungen2von3.Visible = True
    End Sub

    Private Sub btnZurück1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZurück1.Click
        pnlEinstellungen2von3.Visible = False
        pnlEinstellungen1von3.Visible = True
    End Sub

    ''' <summary>
    ''' The checks run in order: digital background, analog background, alarm sound. The first
    ''' failure shows an error and returns, so nothing is saved and the form stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The background image path is only checked while its checkbox is ticked. And evaluates
        ' both sides, so File.Exists runs even when the box is unticked; for an empty or malformed
        ' path it returns False rather than throwing.
        If Not File.Exists(txtDigitalHindergrundbild.Text) And chkDigitaHintergrundbild.Checked Then
            MessageBox.Show("Das digitale Hintergrundbild existiert nicht!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Uses the same rule as the digital check: a missing file is an error only while the
        ' analog checkbox is ticked.
        If Not File.Exists(txtAnalogHindergrundbild.Text) And chkAnalogHindergrundbild.Checked Then
            MessageBox.Show("Das analoge Hintergrundbild existiert nicht!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The alarm sound is optional. For an empty box, Not ("" = "") is False, so the condition
        ' fails whatever File.Exists returns. For a non-empty path to a missing file, both sides
        ' are True and the error is shown.
        If Not txtAnalogAlarm.Text = "" And Not File.Exists(txtAnalogAlarm.Text) Then
            MessageBox.Show("Der Pfad des Alarmsounds ist ungültig!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both routines run before My.Settings.Save, so anything they write to the settings is
        ' persisted by that call.
        AnalogUhrWerteSichernOK()
        DigitalUhrWerteSichernOK()
        ' usPluginUhr reads this value to tell the three exits apart.
        m_WelcherVorgang = usPluginUhr.Vorgang.OK
        ' This is the only handler in this file that sets the flag to True.
        m_ÄnderungenGespeichert = True
        My.Settings.Save()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Nothing is written to My.Settings here, so choices made in the dialog are not persisted by
    ''' this handler.
    ''' </summary>
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        m_ÄnderungenGespeichert = False
        m_WelcherVorgang = usPluginUhr.Vorgang.Abbrechen
        Me.Close()
    End Sub

    ''' <summary>
    ''' Answering No leaves the form open and every value untouched.
    ''' </summary>
    Private Sub btnEinstellungenZurücksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEinstellungenZurücksetzen.Click
        ' Only the digital background checkbox is cleared here and nothing is saved. The reset is
        ' signalled through m_WelcherVorgang = Vorgang.Zurücksetzen, and m_ÄnderungenGespeichert
        ' keeps its previous value.
        If MessageBox.Show("Möchten Sie für das Standardplugin alle Einstellungen zurücksetzen?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            chkDigitaHintergrundbild.Checked = False
            m_WelcherVorgang = usPluginUhr.Vorgang.Zurücksetzen
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every digital text change, including the default buttons, sets the style combo to
    ''' "Benutzerdefiniert", so a preset no longer appears selected.
    ''' </summary>
    Private Sub btnDigitalSchriftFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalTextSchriftFarbe.Click
        ColorDialog1.Color = m_DigitalSchriftFarbe
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_DigitalSchriftFarbe = ColorDialog1.Color
            picboxDigitalTextSchriftFarbe.Image = Nothing
            cmbDigitalTextFarbenSytle.Text = "Benutzerdefiniert"
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the font color: the dialog is seeded with the current color, the
    ''' value is stored on OK, and the icon is cleared.
    ''' </summary>
    Private Sub btnDigitalHintergrundFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalTextHintergrundFarbe.Click
        ColorDialog1.Color = m_DigitalHintergrundFarbe
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_DigitalHintergrundFarbe = ColorDialog1.Color
            picboxDigitalTextHindergrundFarbe.Image = Nothing
            cmbDigitalTextFarbenSytle.Text = "Benutzerdefiniert"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the analog font handler, with the same exception handling, and also sets the style
    ''' combo.
    ''' </summary>
    Private Sub btnDigitalSchriftart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalTextSchriftart.Click
        Try
            FontDialog1.Font = m_DigitalSchriftart
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                m_DigitalSchriftart = FontDialog1.Font
                picboxDigitalTextSchriftart.Image = Nothing
                cmbDigitalTextFarbenSytle.Text = "Benutzerdefiniert"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Even restoring the default black marks the style as "Benutzerdefiniert".
    ''' </summary>
    Private Sub btnDigitalSchriftFarbeStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalTextSchriftFarbeStandard.Click
        m_DigitalSchriftFarbe = Color.Black
        picboxDigitalTextSchriftFarbe.Image = My.Resources.ok_16_16
        cmbDigitalTextFarbenSytle.Text = "Benutzerdefiniert"
    End Sub

    ''' <summary>
    ''' The digital default is Arial 55 regular, much larger than the analog default of 12.
    ''' </summary>
    Private Sub btnDigitalSchriftartStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalTextSchriftartStandard.Click
        m_DigitalSchriftart = New Font("Arial", 55, FontStyle.Regular)
        picboxDigitalTextSchriftart.Image = My.Resources.ok_16_16
        cmbDigitalTextFarbenSytle.Text = "Benutzerdefiniert"
    End Sub

    ''' <summary>
    ''' Unlike the other digital handlers, this one leaves cmbDigitalTextFarbenSytle unchanged.
    ''' </summary>
    Private Sub btnDigitalHindergrundHintergrundfarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalHindergrundHintergrundfarbe.Click
        ColorDialog1.Color = m_DigitalHindergrundHintergrundfarbe
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_DigitalHindergrundHintergrundfarbe = ColorDialog1.Color
            picboxDigitalHindergrundHintergrundfarbe.Image = Nothing
        End If
    End Sub

End Class

' Declares the settings form's controls and the private fields that hold its clock settings. The
' class is designer-generated. Each control is a Friend WithEvents field, so a method declared
' with a Handles clause on that control is attached to it automatically. The private fields group
' the digital-clock and analog-clock settings: colors, fonts, image and sound paths, on/off flags,
' line thicknesses and hand lengths.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control is declared WithEvents, a Handles clause can bind an event handler to
    ''' it, and assigning a new instance to the field moves that handler to the new instance.
    ''' </summary>
    Friend WithEvents chkAnalogAlle30min As System.Windows.Forms.CheckBox
    Friend WithEvents txtAnalogAlarm As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectAnalogAlarm As System.Windows.Forms.Button
    Friend WithEvents chkAnalogAlle15min As System.Windows.Forms.CheckBox
    Friend WithEvents grpAnalogHindergrundbild As System.Windows.Forms.GroupBox
    Friend WithEvents chkAnalogHindergrundbild As System.Windows.Forms.CheckBox
    Friend WithEvents picboxAnalogHindergrundbild As System.Windows.Forms.PictureBox
    Friend WithEvents txtAnalogHindergrundbild As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectAnalogHindergrundbild As System.Windows.Forms.Button
    Friend WithEvents btnDigitalHindergrundbildStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogHindergrundbildStandard As System.Windows.Forms.Button
    ''' <summary>
    ''' The dialogs are fields rather than locals, so a single instance and whatever settings it was
    ''' given are kept between uses.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnEinstellungenZurücksetzen As System.Windows.Forms.Button
    Friend WithEvents btnAnalogFarbeinstellungenNeuerStytle As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogFarbeinstellungenLöscheStyle As System.Windows.Forms.PictureBox
    Friend WithEvents picboxAnalogEinstellungenLöscheStyle As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogEinstellungenNeuerStytle As System.Windows.Forms.Button
    Friend WithEvents picboxDigitalTextLöscheStyle As System.Windows.Forms.PictureBox
    Friend WithEvents btnDigitalTextNeuerStyle As System.Windows.Forms.Button
    Friend WithEvents btnWeiter2 As System.Windows.Forms.Button
    Friend WithEvents pnlEinstellungen3von3 As System.Windows.Forms.Panel
    Friend WithEvents btnZurück2 As System.Windows.Forms.Button
    Friend WithEvents grpAnalogUhrText As System.Windows.Forms.GroupBox
    Friend WithEvents picboxAnalogTextSchriftart As System.Windows.Forms.PictureBox
    Friend WithEvents picboxAnalogTextSchriftFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogTextSchriftartStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogTextSchriftFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogTextSchriftFarbe As System.Windows.Forms.Button
    Friend WithEvents btnAnaloglTextSchriftart As System.Windows.Forms.Button
    Friend WithEvents btnAnalogUhrSoundClear As System.Windows.Forms.Button
    Friend WithEvents btnDigitalUhrBildClear As System.Windows.Forms.Button
    Friend WithEvents btnAnalogUhrBildClear As System.Windows.Forms.Button
    Friend WithEvents btnSelectAnalogTest As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update these
    ''' controls directly without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmbAnalogFarbenStyle As System.Windows.Forms.ComboBox

#Region "Private Members"

    ''' <summary>
    ''' Color is a value type, so an unassigned color field holds Color.Empty, which is not equal to
    ''' any named color such as Black.
    ''' </summary>
    Private m_DigitalSchriftFarbe As System.Drawing.Color

    Private m_DigitalHintergrundFarbe As System.Drawing.Color

    ''' <summary>
    ''' Font holds unmanaged GDI resources and implements IDisposable, and this field is Nothing
    ''' until it is assigned.
    ''' </summary>
    Private m_DigitalSchriftart As System.Drawing.Font

    ''' <summary>
    ''' String fields like this one start as Nothing until they are assigned, which is not the same
    ''' value as an empty string.
    ''' </summary>
    Private m_DigitalHintergrundbildPfad As String

    Private m_DigitalHindergrundAnzeige As Integer

    Private m_DigitalHindergrundHintergrundfarbe As System.Drawing.Color

    ''' <summary>
    ''' Boolean fields start as False, so each of these analog display options is off until it is
    ''' set.
    ''' </summary>
    Private m_AnalogUhrDatum As Boolean

    Private m_AnalogUhrStundenstriche As Boolean

    Private m_AnalogUhrSekundenZeiger As Boolean

    Private m_AnalogUhrZeigerSchatten As Boolean

    Private m_AnalogUhrRahmenFarbe As System.Drawing.Color

    Private m_AnalogUhrZiffernblatFarbe As System.Drawing.Color

    Private m_AnalogMittelpunktFarbe As System.Drawing.Color

    Private m_AnalogMinutenzeigerFarbe As System.Drawing.Color

    Private m_AnalogStundenzeigerFarbe As System.Drawing.Color

    Private m_AnalogSekundenzeigerFarbe As System.Drawing.Color

    Private m_AnalogAlle15min As Boolean

    Private m_AnalogAlle30min As Boolean

    Private m_AnalogAlle45min As Boolean

    Private m_AnalogAlle60min As Boolean

    Private m_AnalogAlarm As String

    ''' <summary>
    ''' Thicknesses and the center size are Long whole numbers, while the hand lengths below are
    ''' Double and can hold fractions.
    ''' </summary>
    Private m_AnalogRahmenDicke As Long

    Private m_AnalogSekundenzeigerDicke As Long

    Private m_AnalogStundenzeigerDicke As Long

    Private m_AnalogMinutenzeigerDicke As Long

    Private m_AnalogMittelpunktGröße As Long

    Private m_AnalogSekundenzeigerLänge As Double

    Private m_AnalogMinutenzeigerLänge As Double

    Private m_AnalogStundenzeigerLänge As Double

    Private m_AnalogHindergrundBild As String

    Private m_AnlogUhrSchriftart As System.Drawing.Font

    Private m_AnlogUhrSchriftfarbe As System.Drawing.Color

    ''' <summary>
    ''' Starts as False when the form is created.
    ''' </summary>
    Private m_ÄnderungenGespeichert As Boolean

    ''' <summary>
    ''' As an Integer, this field starts at 0 until it is assigned.
    ''' </summary>
    Private m_WelcherVorgang As Integer

#End Region
End Class

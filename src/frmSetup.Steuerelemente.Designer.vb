Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgDateiÖffnen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tbcPluginUhren As System.Windows.Forms.TabControl
    Friend WithEvents tpDigitalUhr As System.Windows.Forms.TabPage
    Friend WithEvents tpAnalogUhr As System.Windows.Forms.TabPage
    Friend WithEvents pnlEinstellungen2von3 As System.Windows.Forms.Panel
    Friend WithEvents btnZurück1 As System.Windows.Forms.Button
    Friend WithEvents pnlEinstellungen1von3 As System.Windows.Forms.Panel
    Friend WithEvents chkAnalogSekundenZeigerAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnalogZeigerSchattenAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnalogDatumAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnalogStundenstricheAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents btnWeiter1 As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents grpDigitalHindergrund As System.Windows.Forms.GroupBox
    Friend WithEvents picboxDigitalHindergrundHintergrundfarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnDigitalHindergrundHintergrundfarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnDigitalHindergrundHintergrundfarbe As System.Windows.Forms.Button
    Friend WithEvents cmbDigitalHindergrundAnzeige As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDigitalHindergrundbild As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectDigitalHintergrundbild As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gpbDigitalText As System.Windows.Forms.GroupBox
    Friend WithEvents picboxDigitalTextSchriftart As System.Windows.Forms.PictureBox
    Friend WithEvents picboxDigitalTextHindergrundFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents picboxDigitalTextSchriftFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnDigitalTextSchriftartStandard As System.Windows.Forms.Button
    Friend WithEvents btnDigitalTextHintergrundFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnDigitalTextSchriftFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnDigitalTextHintergrundFarbe As System.Windows.Forms.Button
    Friend WithEvents btnDigitalTextSchriftFarbe As System.Windows.Forms.Button
    Friend WithEvents btnDigitalTextSchriftart As System.Windows.Forms.Button
    Friend WithEvents cmbDigitalTextFarbenSytle As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkDigitaHintergrundbild As System.Windows.Forms.CheckBox
    Friend WithEvents picboxDigitalHindergrundbild As System.Windows.Forms.PictureBox
    Friend WithEvents tmrEingabenPrüfen As System.Windows.Forms.Timer
    Friend WithEvents grpAnalogEinstellungen As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogStundenzeigerLänge As System.Windows.Forms.Label
    Friend WithEvents lblAnalogMinutenzeigerDicke As System.Windows.Forms.Label
    Friend WithEvents lblAnalogMittepunktGröße As System.Windows.Forms.Label
    Friend WithEvents nudAnalogStundenzeigerLänge As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAnalogMinutenzeigerLänge As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAnalogMinutenzeigerLänge As System.Windows.Forms.Label
    Friend WithEvents nudAnalogSekundenzeigerLänge As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAnalogSekundenzeigerLänge As System.Windows.Forms.Label
    Friend WithEvents lblAnalogStundenzeigerDicke As System.Windows.Forms.Label
    Friend WithEvents nudAnalogStundenzeigerDicke As System.Windows.Forms.NumericUpDown

End Class

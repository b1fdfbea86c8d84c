Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents nudAnalogMinutenzeigerDicke As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAnalogSekundenzeigerDicke As System.Windows.Forms.Label
    Friend WithEvents nudAnalogSekundenzeigerDicke As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAnalogMittelpunktGröße As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAnalogRahmenDicke As System.Windows.Forms.Label
    Friend WithEvents nudAnalogRahmenDicke As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpAnalogFarben As System.Windows.Forms.GroupBox
    Friend WithEvents btnAnalogRahmenFarbe As System.Windows.Forms.Button
    Friend WithEvents grpAnalogUhrSichtbarkeit As System.Windows.Forms.GroupBox
    Friend WithEvents btnAnalogRahmenFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogRahmenFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents picboxAnalogSekundenzeigerFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogSekundenzeigerFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogSekundenzeigerFarbe As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogStundenzeigerFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogStundenzeigerFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogStundenzeigerFarbe As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogMinutenzeigerFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnMinutenzeigerFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogMinutenzeigerFarbe As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogMittelpunktFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogMittelpunktFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogMittelpunktFarbe As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogZiffernblatFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogZiffernblatFarbeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogZiffernblatFarbe As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogMittelpunktGröße As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogMittelpunktGrößeStandard As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogMinutenzeigerDicke As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogMinutenzeigerDickeStandard As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogStundenzeigerDicke As System.Windows.Forms.PictureBox
    Friend WithEvents picboxAnalogSekundenzeigerDicke As System.Windows.Forms.PictureBox
    Friend WithEvents picboxAnalogRahmenDicke As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogStundenzeigerDickeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogSekundenzeigerDickeStandard As System.Windows.Forms.Button
    Friend WithEvents btnAnalogRahmenDickeStandard As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogStundenzeigerLänge As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogStundenzeigerLängeStandard As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogMinutenzeigerLänge As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogMinutenzeigerLängeStandard As System.Windows.Forms.Button
    Friend WithEvents picboxAnalogSekundenzeigerLänge As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnalogSekundenzeigerLängeStandard As System.Windows.Forms.Button
    Friend WithEvents cmbAnalogEinstellungenStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpAlarmSound As System.Windows.Forms.GroupBox
    Friend WithEvents picboxAnalogAlarm As System.Windows.Forms.PictureBox
    Friend WithEvents chkAnalogAlle60min As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnalogAlle45min As System.Windows.Forms.CheckBox

End Class

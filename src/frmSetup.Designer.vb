Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.dlgDateiÖffnen = New System.Windows.Forms.OpenFileDialog()
        Me.tbcPluginUhren = New System.Windows.Forms.TabControl()
        Me.tpDigitalUhr = New System.Windows.Forms.TabPage()
        Me.grpDigitalHindergrund = New System.Windows.Forms.GroupBox()
        Me.btnDigitalUhrBildClear = New System.Windows.Forms.Button()
        Me.btnDigitalHindergrundbildStandard = New System.Windows.Forms.Button()
        Me.picboxDigitalHindergrundbild = New System.Windows.Forms.PictureBox()
        Me.chkDigitaHintergrundbild = New System.Windows.Forms.CheckBox()
        Me.picboxDigitalHindergrundHintergrundfarbe = New System.Windows.Forms.PictureBox()
        Me.btnDigitalHindergrundHintergrundfarbeStandard = New System.Windows.Forms.Button()
        Me.btnDigitalHindergrundHintergrundfarbe = New System.Windows.Forms.Button()
        Me.cmbDigitalHindergrundAnzeige = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDigitalHindergrundbild = New System.Windows.Forms.TextBox()
        Me.btnSelectDigitalHintergrundbild = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gpbDigitalText = New System.Windows.Forms.GroupBox()
        Me.picboxDigitalTextLöscheStyle = New System.Windows.Forms.PictureBox()
        Me.btnDigitalTextNeuerStyle = New System.Windows.Forms.Button()
        Me.cmbDigitalTextFarbenSytle = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picboxDigitalTextSchriftart = New System.Windows.Forms.PictureBox()
        Me.picboxDigitalTextHindergrundFarbe = New System.Windows.Forms.PictureBox()
        Me.picboxDigitalTextSchriftFarbe = New System.Windows.Forms.PictureBox()
        Me.btnDigitalTextSchriftartStandard = New System.Windows.Forms.Button()
        Me.btnDigitalTextHintergrundFarbeStandard = New System.Windows.Forms.Button()
        Me.btnDigitalTextSchriftFarbeStandard = New System.Windows.Forms.Button()
        Me.btnDigitalTextHintergrundFarbe = New System.Windows.Forms.Button()
        Me.btnDigitalTextSchriftFarbe = New System.Windows.Forms.Button()
        Me.btnDigitalTextSchriftart = New System.Windows.Forms.Button()
        Me.tpAnalogUhr = New System.Windows.Forms.TabPage()
        Me.pnlEinstellungen2von3 = New System.Windows.Forms.Panel()
        Me.btnWeiter2 = New System.Windows.Forms.Button()
        Me.btnZurück1 = New System.Windows.Forms.Button()
        Me.grpAnalogHindergrundbild = New System.Windows.Forms.GroupBox()
        Me.btnAnalogUhrBildClear = New System.Windows.Forms.Button()
        Me.btnAnalogHindergrundbildStandard = New System.Windows.Forms.Button()
        Me.chkAnalogHindergrundbild = New System.Windows.Forms.CheckBox()
        Me.picboxAnalogHindergrundbild = New System.Windows.Forms.PictureBox()
        Me.txtAnalogHindergrundbild = New System.Windows.Forms.TextBox()
        Me.btnSelectAnalogHindergrundbild = New System.Windows.Forms.Button()
        Me.grpAnalogEinstellungen = New System.Windows.Forms.GroupBox()
        Me.picboxAnalogEinstellungenLöscheStyle = New System.Windows.Forms.PictureBox()
        Me.btnAnalogEinstellungenNeuerStytle = New System.Windows.Forms.Button()
        Me.cmbAnalogEinstellungenStyle = New System.Windows.Forms.ComboBox()
        Me.picboxAnalogStundenzeigerLänge = New System.Windows.Forms.PictureBox()
        Me.btnAnalogStundenzeigerLängeStandard = New System.Windows.Forms.Button()
        Me.picboxAnalogMinutenzeigerLänge = New System.Windows.Forms.PictureBox()
        Me.btnAnalogMinutenzeigerLängeStandard = New System.Windows.Forms.Button()
        Me.picboxAnalogSekundenzeigerLänge = New System.Windows.Forms.PictureBox()
        Me.btnAnalogSekundenzeigerLängeStandard = New System.Windows.Forms.Button()
        Me.picboxAnalogMittelpunktGröße = New System.Windows.Forms.PictureBox()
        Me.btnAnalogMittelpunktGrößeStandard = New System.Windows.Forms.Button()
        Me.picboxAnalogMinutenzeigerDicke = New System.Windows.Forms.PictureBox()
        Me.btnAnalogMinutenzeigerDickeStandard = New System.Windows.Forms.Button()
        Me.picboxAnalogStundenzeigerDicke = New System.Windows.Forms.PictureBox()
        Me.picboxAnalogSekundenzeigerDicke = New System.Windows.Forms.PictureBox()
        Me.picboxAnalogRahmenDicke = New System.Windows.Forms.PictureBox()
        Me.btnAnalogStundenzeigerDickeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogSekundenzeigerDickeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogRahmenDickeStandard = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblAnalogStundenzeigerLänge = New System.Windows.Forms.Label()
        Me.lblAnalogMinutenzeigerDicke = New System.Windows.Forms.Label()
        Me.lblAnalogMittepunktGröße = New System.Windows.Forms.Label()
        Me.nudAnalogStundenzeigerLänge = New System.Windows.Forms.NumericUpDown()
        Me.nudAnalogMinutenzeigerLänge = New System.Windows.Forms.NumericUpDown()
        Me.lblAnalogMinutenzeigerLänge = New System.Windows.Forms.Label()
        Me.nudAnalogSekundenzeigerLänge = New System.Windows.Forms.NumericUpDown()
        Me.lblAnalogSekundenzeigerLänge = New System.Windows.Forms.Label()
        Me.lblAnalogStundenzeigerDicke = New System.Windows.Forms.Label()
        Me.nudAnalogStundenzeigerDicke = New System.Windows.Forms.NumericUpDown()
        Me.nudAnalogMinutenzeigerDicke = New System.Windows.Forms.NumericUpDown()
        Me.lblAnalogSekundenzeigerDicke = New System.Windows.Forms.Label()
        Me.nudAnalogSekundenzeigerDicke = New System.Windows.Forms.NumericUpDown()
        Me.nudAnalogMittelpunktGröße = New System.Windows.Forms.NumericUpDown()
        Me.lblAnalogRahmenDicke = New System.Windows.Forms.Label()
        Me.nudAnalogRahmenDicke = New System.Windows.Forms.NumericUpDown()
        Me.pnlEinstellungen1von3 = New System.Windows.Forms.Panel()
        Me.grpAlarmSound = New System.Windows.Forms.GroupBox()
        Me.btnSelectAnalogTest = New System.Windows.Forms.Button()
        Me.btnAnalogUhrSoundClear = New System.Windows.Forms.Button()
        Me.picboxAnalogAlarm = New System.Windows.Forms.PictureBox()
        Me.chkAnalogAlle60min = New System.Windows.Forms.CheckBox()
        Me.chkAnalogAlle45min = New System.Windows.Forms.CheckBox()
        Me.chkAnalogAlle30min = New System.Windows.Forms.CheckBox()
        Me.txtAnalogAlarm = New System.Windows.Forms.TextBox()
        Me.btnSelectAnalogAlarm = New System.Windows.Forms.Button()
        Me.chkAnalogAlle15min = New System.Windows.Forms.CheckBox()
        Me.grpAnalogUhrSichtbarkeit = New System.Windows.Forms.GroupBox()
        Me.chkAnalogDatumAnzeigen = New System.Windows.Forms.CheckBox()
        Me.chkAnalogStundenstricheAnzeigen = New System.Windows.Forms.CheckBox()
        Me.chkAnalogZeigerSchattenAnzeigen = New System.Windows.Forms.CheckBox()
        Me.chkAnalogSekundenZeigerAnzeigen = New System.Windows.Forms.CheckBox()
        Me.btnWeiter1 = New System.Windows.Forms.Button()
        Me.grpAnalogFarben = New System.Windows.Forms.GroupBox()
        Me.cmbAnalogFarbenStyle = New System.Windows.Forms.ComboBox()
        Me.picboxAnalogFarbeinstellungenLöscheStyle = New System.Windows.Forms.PictureBox()
        Me.btnAnalogFarbeinstellungenNeuerStytle = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.picboxAnalogSekundenzeigerFarbe = New System.Windows.Forms.PictureBox()
        Me.btnAnalogSekundenzeigerFarbeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogSekundenzeigerFarbe = New System.Windows.Forms.Button()
        Me.picboxAnalogStundenzeigerFarbe = New System.Windows.Forms.PictureBox()
        Me.btnAnalogStundenzeigerFarbeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogStundenzeigerFarbe = New System.Windows.Forms.Button()
        Me.picboxAnalogMinutenzeigerFarbe = New System.Windows.Forms.PictureBox()
        Me.btnMinutenzeigerFarbeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogMinutenzeigerFarbe = New System.Windows.Forms.Button()
        Me.picboxAnalogMittelpunktFarbe = New System.Windows.Forms.PictureBox()
        Me.btnAnalogMittelpunktFarbeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogMittelpunktFarbe = New System.Windows.Forms.Button()
        Me.picboxAnalogZiffernblatFarbe = New System.Windows.Forms.PictureBox()
        Me.btnAnalogZiffernblatFarbeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogZiffernblatFarbe = New System.Windows.Forms.Button()
        Me.picboxAnalogRahmenFarbe = New System.Windows.Forms.PictureBox()
        Me.btnAnalogRahmenFarbeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogRahmenFarbe = New System.Windows.Forms.Button()
        Me.pnlEinstellungen3von3 = New System.Windows.Forms.Panel()
        Me.btnZurück2 = New System.Windows.Forms.Button()
        Me.grpAnalogUhrText = New System.Windows.Forms.GroupBox()
        Me.picboxAnalogTextSchriftart = New System.Windows.Forms.PictureBox()
        Me.picboxAnalogTextSchriftFarbe = New System.Windows.Forms.PictureBox()
        Me.btnAnalogTextSchriftartStandard = New System.Windows.Forms.Button()
        Me.btnAnalogTextSchriftFarbeStandard = New System.Windows.Forms.Button()
        Me.btnAnalogTextSchriftFarbe = New System.Windows.Forms.Button()
        Me.btnAnaloglTextSchriftart = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.tmrEingabenPrüfen = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnEinstellungenZurücksetzen = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tbcPluginUhren.SuspendLayout()
        Me.tpDigitalUhr.SuspendLayout()
        Me.grpDigitalHindergrund.SuspendLayout()
        CType(Me.picboxDigitalHindergrundbild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxDigitalHindergrundHintergrundfarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbDigitalText.SuspendLayout()
        CType(Me.picboxDigitalTextLöscheStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxDigitalTextSchriftart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxDigitalTextHindergrundFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxDigitalTextSchriftFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAnalogUhr.SuspendLayout()
        Me.pnlEinstellungen2von3.SuspendLayout()
        Me.grpAnalogHindergrundbild.SuspendLayout()
        CType(Me.picboxAnalogHindergrundbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAnalogEinstellungen.SuspendLayout()
        CType(Me.picboxAnalogEinstellungenLöscheStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogStundenzeigerLänge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogMinutenzeigerLänge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogSekundenzeigerLänge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogMittelpunktGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogMinutenzeigerDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogStundenzeigerDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogSekundenzeigerDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogRahmenDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogStundenzeigerLänge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogMinutenzeigerLänge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogSekundenzeigerLänge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogStundenzeigerDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogMinutenzeigerDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogSekundenzeigerDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogMittelpunktGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnalogRahmenDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEinstellungen1von3.SuspendLayout()
        Me.grpAlarmSound.SuspendLayout()
        CType(Me.picboxAnalogAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAnalogUhrSichtbarkeit.SuspendLayout()
        Me.grpAnalogFarben.SuspendLayout()
        CType(Me.picboxAnalogFarbeinstellungenLöscheStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogSekundenzeigerFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogStundenzeigerFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogMinutenzeigerFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogMittelpunktFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogZiffernblatFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogRahmenFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEinstellungen3von3.SuspendLayout()
        Me.grpAnalogUhrText.SuspendLayout()
        CType(Me.picboxAnalogTextSchriftart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAnalogTextSchriftFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.Color = System.Drawing.Color.Transparent
        Me.ColorDialog1.SolidColorOnly = True
        '
        'dlgDateiÖffnen
        '
        Me.dlgDateiÖffnen.FileName = "OpenFileDialog1"
        '
        'tbcPluginUhren
        '
        Me.tbcPluginUhren.Controls.Add(Me.tpDigitalUhr)
        Me.tbcPluginUhren.Controls.Add(Me.tpAnalogUhr)
        Me.tbcPluginUhren.Location = New System.Drawing.Point(4, 6)
        Me.tbcPluginUhren.Name = "tbcPluginUhren"
        Me.tbcPluginUhren.SelectedIndex = 0
        Me.tbcPluginUhren.Size = New System.Drawing.Size(435, 489)
        Me.tbcPluginUhren.TabIndex = 21
        '
        'tpDigitalUhr
        '
        Me.tpDigitalUhr.BackColor = System.Drawing.SystemColors.Control
        Me.tpDigitalUhr.Controls.Add(Me.grpDigitalHindergrund)
        Me.tpDigitalUhr.Controls.Add(Me.gpbDigitalText)
        Me.tpDigitalUhr.Location = New System.Drawing.Point(4, 22)
        Me.tpDigitalUhr.Name = "tpDigitalUhr"
        Me.tpDigitalUhr.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigitalUhr.Size = New System.Drawing.Size(427, 463)
        Me.tpDigitalUhr.TabIndex = 0
        Me.tpDigitalUhr.Text = "DigitahlUhr"
        '
        'grpDigitalHindergrund
        '
        Me.grpDigitalHindergrund.Controls.Add(Me.btnDigitalUhrBildClear)
        Me.grpDigitalHindergrund.Controls.Add(Me.btnDigitalHindergrundbildStandard)
        Me.grpDigitalHindergrund.Controls.Add(Me.picboxDigitalHindergrundbild)
        Me.grpDigitalHindergrund.Controls.Add(Me.chkDigitaHintergrundbild)
        Me.grpDigitalHindergrund.Controls.Add(Me.picboxDigitalHindergrundHintergrundfarbe)
        Me.grpDigitalHindergrund.Controls.Add(Me.btnDigitalHindergrundHintergrundfarbeStandard)
        Me.grpDigitalHindergrund.Controls.Add(Me.btnDigitalHindergrundHintergrundfarbe)
        Me.grpDigitalHindergrund.Controls.Add(Me.cmbDigitalHindergrundAnzeige)
        Me.grpDigitalHindergrund.Controls.Add(Me.Label4)
        Me.grpDigitalHindergrund.Controls.Add(Me.txtDigitalHindergrundbild)
        Me.grpDigitalHindergrund.Controls.Add(Me.btnSelectDigitalHintergrundbild)
        Me.grpDigitalHindergrund.Controls.Add(Me.Label3)
        Me.grpDigitalHindergrund.Location = New System.Drawing.Point(6, 173)
        Me.grpDigitalHindergrund.Name = "grpDigitalHindergrund"
        Me.grpDigitalHindergrund.Size = New System.Drawing.Size(415, 205)
        Me.grpDigitalHindergrund.TabIndex = 170
        Me.grpDigitalHindergrund.TabStop = False
        Me.grpDigitalHindergrund.Text = "Hintergrund"
        '
        'btnDigitalUhrBildClear
        '
        Me.btnDigitalUhrBildClear.Enabled = False
        Me.btnDigitalUhrBildClear.Location = New System.Drawing.Point(336, 94)
        Me.btnDigitalUhrBildClear.Name = "btnDigitalUhrBildClear"
        Me.btnDigitalUhrBildClear.Size = New System.Drawing.Size(34, 23)
        Me.btnDigitalUhrBildClear.TabIndex = 200
        Me.btnDigitalUhrBildClear.Text = "C"
        Me.btnDigitalUhrBildClear.UseVisualStyleBackColor = True
        '
        'btnDigitalHindergrundbildStandard
        '
        Me.btnDigitalHindergrundbildStandard.Enabled = False
        Me.btnDigitalHindergrundbildStandard.Location = New System.Drawing.Point(267, 176)
        Me.btnDigitalHindergrundbildStandard.Name = "btnDigitalHindergrundbildStandard"
        Me.btnDigitalHindergrundbildStandard.Size = New System.Drawing.Size(142, 23)
        Me.btnDigitalHindergrundbildStandard.TabIndex = 180
        Me.btnDigitalHindergrundbildStandard.Text = "Standard Hindergrundbild"
        Me.btnDigitalHindergrundbildStandard.UseVisualStyleBackColor = True
        '
        'picboxDigitalHindergrundbild
        '
        Me.picboxDigitalHindergrundbild.Location = New System.Drawing.Point(374, 97)
        Me.picboxDigitalHindergrundbild.Name = "picboxDigitalHindergrundbild"
        Me.picboxDigitalHindergrundbild.Size = New System.Drawing.Size(16, 16)
        Me.picboxDigitalHindergrundbild.TabIndex = 179
        Me.picboxDigitalHindergrundbild.TabStop = False
        Me.picboxDigitalHindergrundbild.Visible = False
        '
        'chkDigitaHintergrundbild
        '
        Me.chkDigitaHintergrundbild.AutoSize = True
        Me.chkDigitaHintergrundbild.Location = New System.Drawing.Point(16, 61)
        Me.chkDigitaHintergrundbild.Name = "chkDigitaHintergrundbild"
        Me.chkDigitaHintergrundbild.Size = New System.Drawing.Size(148, 17)
        Me.chkDigitaHintergrundbild.TabIndex = 178
        Me.chkDigitaHintergrundbild.Text = "Hintergrund Bild aktvieren"
        Me.chkDigitaHintergrundbild.UseVisualStyleBackColor = True
        '
        'picboxDigitalHindergrundHintergrundfarbe
        '
        Me.picboxDigitalHindergrundHintergrundfarbe.Location = New System.Drawing.Point(276, 36)
        Me.picboxDigitalHindergrundHintergrundfarbe.Name = "picboxDigitalHindergrundHintergrundfarbe"
        Me.picboxDigitalHindergrundHintergrundfarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxDigitalHindergrundHintergrundfarbe.TabIndex = 177
        Me.picboxDigitalHindergrundHintergrundfarbe.TabStop = False
        '
        'btnDigitalHindergrundHintergrundfarbeStandard
        '
        Me.btnDigitalHindergrundHintergrundfarbeStandard.Location = New System.Drawing.Point(197, 29)
        Me.btnDigitalHindergrundHintergrundfarbeStandard.Name = "btnDigitalHindergrundHintergrundfarbeStandard"
        Me.btnDigitalHindergrundHintergrundfarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnDigitalHindergrundHintergrundfarbeStandard.TabIndex = 176
        Me.btnDigitalHindergrundHintergrundfarbeStandard.Text = "Standard"
        Me.btnDigitalHindergrundHintergrundfarbeStandard.UseVisualStyleBackColor = True
        '
        'btnDigitalHindergrundHintergrundfarbe
        '
        Me.btnDigitalHindergrundHintergrundfarbe.Location = New System.Drawing.Point(15, 29)
        Me.btnDigitalHindergrundHintergrundfarbe.Name = "btnDigitalHindergrundHintergrundfarbe"
        Me.btnDigitalHindergrundHintergrundfarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnDigitalHindergrundHintergrundfarbe.TabIndex = 175
        Me.btnDigitalHindergrundHintergrundfarbe.Text = "Hintergrundfarbe"
        Me.btnDigitalHindergrundHintergrundfarbe.UseVisualStyleBackColor = True
        '
        'cmbDigitalHindergrundAnzeige
        '
        Me.cmbDigitalHindergrundAnzeige.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalHindergrundAnzeige.Enabled = False
        Me.cmbDigitalHindergrundAnzeige.FormattingEnabled = True
        Me.cmbDigitalHindergrundAnzeige.Items.AddRange(New Object() {"Normal", "Strecken", "Zoom"})
        Me.cmbDigitalHindergrundAnzeige.Location = New System.Drawing.Point(15, 147)
        Me.cmbDigitalHindergrundAnzeige.Name = "cmbDigitalHindergrundAnzeige"
        Me.cmbDigitalHindergrundAnzeige.Size = New System.Drawing.Size(158, 21)
        Me.cmbDigitalHindergrundAnzeige.TabIndex = 173
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 13)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Hintergrundbild Eigenschaften:"
        '
        'txtDigitalHindergrundbild
        '
        Me.txtDigitalHindergrundbild.Enabled = False
        Me.txtDigitalHindergrundbild.Location = New System.Drawing.Point(16, 97)
        Me.txtDigitalHindergrundbild.Name = "txtDigitalHindergrundbild"
        Me.txtDigitalHindergrundbild.ReadOnly = True
        Me.txtDigitalHindergrundbild.Size = New System.Drawing.Size(276, 20)
        Me.txtDigitalHindergrundbild.TabIndex = 171
        '
        'btnSelectDigitalHintergrundbild
        '
        Me.btnSelectDigitalHintergrundbild.Enabled = False
        Me.btnSelectDigitalHintergrundbild.Location = New System.Drawing.Point(296, 95)
        Me.btnSelectDigitalHintergrundbild.Name = "btnSelectDigitalHintergrundbild"
        Me.btnSelectDigitalHintergrundbild.Size = New System.Drawing.Size(34, 23)
        Me.btnSelectDigitalHintergrundbild.TabIndex = 170
        Me.btnSelectDigitalHintergrundbild.Text = "..."
        Me.btnSelectDigitalHintergrundbild.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 13)
        Me.Label3.TabIndex = 169
        Me.Label3.Text = "Hintergrundsbild wählen:"
        '
        'gpbDigitalText
        '
        Me.gpbDigitalText.Controls.Add(Me.picboxDigitalTextLöscheStyle)
        Me.gpbDigitalText.Controls.Add(Me.btnDigitalTextNeuerStyle)
        Me.gpbDigitalText.Controls.Add(Me.cmbDigitalTextFarbenSytle)
        Me.gpbDigitalText.Controls.Add(Me.Label1)
        Me.gpbDigitalText.Controls.Add(Me.picboxDigitalTextSchriftart)
        Me.gpbDigitalText.Controls.Add(Me.picboxDigitalTextHindergrundFarbe)
        Me.gpbDigitalText.Controls.Add(Me.picboxDigitalTextSchriftFarbe)
        Me.gpbDigitalText.Controls.Add(Me.btnDigitalTextSchriftartStandard)
        Me.gpbDigitalText.Controls.Add(Me.btnDigitalTextHintergrundFarbeStandard)
        Me.gpbDigitalText.Controls.Add(Me.btnDigitalTextSchriftFarbeStandard)
        Me.gpbDigitalText.Controls.Add(Me.btnDigitalTextHintergrundFarbe)
        Me.gpbDigitalText.Controls.Add(Me.btnDigitalTextSchriftFarbe)
        Me.gpbDigitalText.Controls.Add(Me.btnDigitalTextSchriftart)
        Me.gpbDigitalText.Location = New System.Drawing.Point(6, 7)
        Me.gpbDigitalText.Name = "gpbDigitalText"
        Me.gpbDigitalText.Size = New System.Drawing.Size(415, 160)
        Me.gpbDigitalText.TabIndex = 169
        Me.gpbDigitalText.TabStop = False
        Me.gpbDigitalText.Text = "Text"
        '
        'picboxDigitalTextLöscheStyle
        '
        Me.picboxDigitalTextLöscheStyle.BackColor = System.Drawing.SystemColors.Control
        Me.picboxDigitalTextLöscheStyle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picboxDigitalTextLöscheStyle.Image = CType(resources.GetObject("picboxDigitalTextLöscheStyle.Image"), System.Drawing.Image)
        Me.picboxDigitalTextLöscheStyle.Location = New System.Drawing.Point(346, 122)
        Me.picboxDigitalTextLöscheStyle.Name = "picboxDigitalTextLöscheStyle"
        Me.picboxDigitalTextLöscheStyle.Size = New System.Drawing.Size(26, 26)
        Me.picboxDigitalTextLöscheStyle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxDigitalTextLöscheStyle.TabIndex = 275
        Me.picboxDigitalTextLöscheStyle.TabStop = False
        '
        'btnDigitalTextNeuerStyle
        '
        Me.btnDigitalTextNeuerStyle.Location = New System.Drawing.Point(197, 125)
        Me.btnDigitalTextNeuerStyle.Name = "btnDigitalTextNeuerStyle"
        Me.btnDigitalTextNeuerStyle.Size = New System.Drawing.Size(143, 23)
        Me.btnDigitalTextNeuerStyle.TabIndex = 274
        Me.btnDigitalTextNeuerStyle.Text = "Neuer Style hinzufügen"
        Me.btnDigitalTextNeuerStyle.UseVisualStyleBackColor = True
        '
        'cmbDigitalTextFarbenSytle
        '
        Me.cmbDigitalTextFarbenSytle.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DigitalUhrStyle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbDigitalTextFarbenSytle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalTextFarbenSytle.FormattingEnabled = True
        Me.cmbDigitalTextFarbenSytle.Location = New System.Drawing.Point(16, 127)
        Me.cmbDigitalTextFarbenSytle.Name = "cmbDigitalTextFarbenSytle"
        Me.cmbDigitalTextFarbenSytle.Size = New System.Drawing.Size(158, 21)
        Me.cmbDigitalTextFarbenSytle.TabIndex = 174
        Me.cmbDigitalTextFarbenSytle.Text = My.MySettings.Default.DigitalUhrStyle
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "Style wählen:"
        '
        'picboxDigitalTextSchriftart
        '
        Me.picboxDigitalTextSchriftart.Location = New System.Drawing.Point(276, 84)
        Me.picboxDigitalTextSchriftart.Name = "picboxDigitalTextSchriftart"
        Me.picboxDigitalTextSchriftart.Size = New System.Drawing.Size(16, 16)
        Me.picboxDigitalTextSchriftart.TabIndex = 172
        Me.picboxDigitalTextSchriftart.TabStop = False
        '
        'picboxDigitalTextHindergrundFarbe
        '
        Me.picboxDigitalTextHindergrundFarbe.Location = New System.Drawing.Point(276, 53)
        Me.picboxDigitalTextHindergrundFarbe.Name = "picboxDigitalTextHindergrundFarbe"
        Me.picboxDigitalTextHindergrundFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxDigitalTextHindergrundFarbe.TabIndex = 171
        Me.picboxDigitalTextHindergrundFarbe.TabStop = False
        '
        'picboxDigitalTextSchriftFarbe
        '
        Me.picboxDigitalTextSchriftFarbe.Location = New System.Drawing.Point(276, 26)
        Me.picboxDigitalTextSchriftFarbe.Name = "picboxDigitalTextSchriftFarbe"
        Me.picboxDigitalTextSchriftFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxDigitalTextSchriftFarbe.TabIndex = 170
        Me.picboxDigitalTextSchriftFarbe.TabStop = False
        '
        'btnDigitalTextSchriftartStandard
        '
        Me.btnDigitalTextSchriftartStandard.Location = New System.Drawing.Point(197, 77)
        Me.btnDigitalTextSchriftartStandard.Name = "btnDigitalTextSchriftartStandard"
        Me.btnDigitalTextSchriftartStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnDigitalTextSchriftartStandard.TabIndex = 168
        Me.btnDigitalTextSchriftartStandard.Text = "Standard"
        Me.btnDigitalTextSchriftartStandard.UseVisualStyleBackColor = True
        '
        'btnDigitalTextHintergrundFarbeStandard
        '
        Me.btnDigitalTextHintergrundFarbeStandard.Location = New System.Drawing.Point(197, 48)
        Me.btnDigitalTextHintergrundFarbeStandard.Name = "btnDigitalTextHintergrundFarbeStandard"
        Me.btnDigitalTextHintergrundFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnDigitalTextHintergrundFarbeStandard.TabIndex = 167
        Me.btnDigitalTextHintergrundFarbeStandard.Text = "Standard"
        Me.btnDigitalTextHintergrundFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnDigitalTextSchriftFarbeStandard
        '
        Me.btnDigitalTextSchriftFarbeStandard.Location = New System.Drawing.Point(197, 19)
        Me.btnDigitalTextSchriftFarbeStandard.Name = "btnDigitalTextSchriftFarbeStandard"
        Me.btnDigitalTextSchriftFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnDigitalTextSchriftFarbeStandard.TabIndex = 166
        Me.btnDigitalTextSchriftFarbeStandard.Text = "Standard"
        Me.btnDigitalTextSchriftFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnDigitalTextHintergrundFarbe
        '
        Me.btnDigitalTextHintergrundFarbe.Location = New System.Drawing.Point(16, 46)
        Me.btnDigitalTextHintergrundFarbe.Name = "btnDigitalTextHintergrundFarbe"
        Me.btnDigitalTextHintergrundFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnDigitalTextHintergrundFarbe.TabIndex = 165
        Me.btnDigitalTextHintergrundFarbe.Text = "Hintergrundfarbe"
        Me.btnDigitalTextHintergrundFarbe.UseVisualStyleBackColor = True
        '
        'btnDigitalTextSchriftFarbe
        '
        Me.btnDigitalTextSchriftFarbe.Location = New System.Drawing.Point(16, 19)
        Me.btnDigitalTextSchriftFarbe.Name = "btnDigitalTextSchriftFarbe"
        Me.btnDigitalTextSchriftFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnDigitalTextSchriftFarbe.TabIndex = 164
        Me.btnDigitalTextSchriftFarbe.Text = "Schriftfarbe"
        Me.btnDigitalTextSchriftFarbe.UseVisualStyleBackColor = True
        '
        'btnDigitalTextSchriftart
        '
        Me.btnDigitalTextSchriftart.Location = New System.Drawing.Point(16, 75)
        Me.btnDigitalTextSchriftart.Name = "btnDigitalTextSchriftart"
        Me.btnDigitalTextSchriftart.Size = New System.Drawing.Size(158, 23)
        Me.btnDigitalTextSchriftart.TabIndex = 163
        Me.btnDigitalTextSchriftart.Text = "Schriftart"
        Me.btnDigitalTextSchriftart.UseVisualStyleBackColor = True
        '
        'tpAnalogUhr
        '
        Me.tpAnalogUhr.BackColor = System.Drawing.Color.Transparent
        Me.tpAnalogUhr.Controls.Add(Me.pnlEinstellungen1von3)
        Me.tpAnalogUhr.Controls.Add(Me.pnlEinstellungen3von3)
        Me.tpAnalogUhr.Controls.Add(Me.pnlEinstellungen2von3)
        Me.tpAnalogUhr.Location = New System.Drawing.Point(4, 22)
        Me.tpAnalogUhr.Name = "tpAnalogUhr"
        Me.tpAnalogUhr.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAnalogUhr.Size = New System.Drawing.Size(427, 463)
        Me.tpAnalogUhr.TabIndex = 1
        Me.tpAnalogUhr.Text = "Analoguhr"
        Me.tpAnalogUhr.UseVisualStyleBackColor = True
        '
        'pnlEinstellungen2von3
        '
        Me.pnlEinstellungen2von3.BackColor = System.Drawing.SystemColors.Control
        Me.pnlEinstellungen2von3.Controls.Add(Me.btnWeiter2)
        Me.pnlEinstellungen2von3.Controls.Add(Me.btnZurück1)
        Me.pnlEinstellungen2von3.Controls.Add(Me.grpAnalogHindergrundbild)
        Me.pnlEinstellungen2von3.Controls.Add(Me.grpAnalogEinstellungen)
        Me.pnlEinstellungen2von3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEinstellungen2von3.Location = New System.Drawing.Point(3, 3)
        Me.pnlEinstellungen2von3.Name = "pnlEinstellungen2von3"
        Me.pnlEinstellungen2von3.Size = New System.Drawing.Size(421, 457)
        Me.pnlEinstellungen2von3.TabIndex = 1
        Me.pnlEinstellungen2von3.Visible = False
        '
        'btnWeiter2
        '
        Me.btnWeiter2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWeiter2.Location = New System.Drawing.Point(334, 429)
        Me.btnWeiter2.Name = "btnWeiter2"
        Me.btnWeiter2.Size = New System.Drawing.Size(73, 23)
        Me.btnWeiter2.TabIndex = 226
        Me.btnWeiter2.Text = "Weiter >"
        Me.btnWeiter2.UseVisualStyleBackColor = True
        '
        'btnZurück1
        '
        Me.btnZurück1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZurück1.Location = New System.Drawing.Point(8, 429)
        Me.btnZurück1.Name = "btnZurück1"
        Me.btnZurück1.Size = New System.Drawing.Size(73, 23)
        Me.btnZurück1.TabIndex = 0
        Me.btnZurück1.Text = "< Zurück"
        Me.btnZurück1.UseVisualStyleBackColor = True
        '
        'grpAnalogHindergrundbild
        '
        Me.grpAnalogHindergrundbild.Controls.Add(Me.btnAnalogUhrBildClear)
        Me.grpAnalogHindergrundbild.Controls.Add(Me.btnAnalogHindergrundbildStandard)
        Me.grpAnalogHindergrundbild.Controls.Add(Me.chkAnalogHindergrundbild)
        Me.grpAnalogHindergrundbild.Controls.Add(Me.picboxAnalogHindergrundbild)
        Me.grpAnalogHindergrundbild.Controls.Add(Me.txtAnalogHindergrundbild)
        Me.grpAnalogHindergrundbild.Controls.Add(Me.btnSelectAnalogHindergrundbild)
        Me.grpAnalogHindergrundbild.Location = New System.Drawing.Point(8, 329)
        Me.grpAnalogHindergrundbild.Name = "grpAnalogHindergrundbild"
        Me.grpAnalogHindergrundbild.Size = New System.Drawing.Size(399, 94)
        Me.grpAnalogHindergrundbild.TabIndex = 225
        Me.grpAnalogHindergrundbild.TabStop = False
        Me.grpAnalogHindergrundbild.Text = "Hindergrundbild Auswählen"
        '
        'btnAnalogUhrBildClear
        '
        Me.btnAnalogUhrBildClear.Enabled = False
        Me.btnAnalogUhrBildClear.Location = New System.Drawing.Point(320, 46)
        Me.btnAnalogUhrBildClear.Name = "btnAnalogUhrBildClear"
        Me.btnAnalogUhrBildClear.Size = New System.Drawing.Size(34, 23)
        Me.btnAnalogUhrBildClear.TabIndex = 274
        Me.btnAnalogUhrBildClear.Text = "C"
        Me.btnAnalogUhrBildClear.UseVisualStyleBackColor = True
        '
        'btnAnalogHindergrundbildStandard
        '
        Me.btnAnalogHindergrundbildStandard.Enabled = False
        Me.btnAnalogHindergrundbildStandard.Location = New System.Drawing.Point(239, 20)
        Me.btnAnalogHindergrundbildStandard.Name = "btnAnalogHindergrundbildStandard"
        Me.btnAnalogHindergrundbildStandard.Size = New System.Drawing.Size(142, 23)
        Me.btnAnalogHindergrundbildStandard.TabIndex = 273
        Me.btnAnalogHindergrundbildStandard.Text = "Standard-Hindergrundbild"
        Me.btnAnalogHindergrundbildStandard.UseVisualStyleBackColor = True
        '
        'chkAnalogHindergrundbild
        '
        Me.chkAnalogHindergrundbild.AutoSize = True
        Me.chkAnalogHindergrundbild.Location = New System.Drawing.Point(17, 25)
        Me.chkAnalogHindergrundbild.Name = "chkAnalogHindergrundbild"
        Me.chkAnalogHindergrundbild.Size = New System.Drawing.Size(144, 17)
        Me.chkAnalogHindergrundbild.TabIndex = 272
        Me.chkAnalogHindergrundbild.Text = "Hintergrundbild aktvieren"
        Me.chkAnalogHindergrundbild.UseVisualStyleBackColor = True
        '
        'picboxAnalogHindergrundbild
        '
        Me.picboxAnalogHindergrundbild.Location = New System.Drawing.Point(363, 50)
        Me.picboxAnalogHindergrundbild.Name = "picboxAnalogHindergrundbild"
        Me.picboxAnalogHindergrundbild.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogHindergrundbild.TabIndex = 271
        Me.picboxAnalogHindergrundbild.TabStop = False
        Me.picboxAnalogHindergrundbild.Visible = False
        '
        'txtAnalogHindergrundbild
        '
        Me.txtAnalogHindergrundbild.Enabled = False
        Me.txtAnalogHindergrundbild.Location = New System.Drawing.Point(18, 49)
        Me.txtAnalogHindergrundbild.Name = "txtAnalogHindergrundbild"
        Me.txtAnalogHindergrundbild.ReadOnly = True
        Me.txtAnalogHindergrundbild.Size = New System.Drawing.Size(259, 20)
        Me.txtAnalogHindergrundbild.TabIndex = 270
        '
        'btnSelectAnalogHindergrundbild
        '
        Me.btnSelectAnalogHindergrundbild.Enabled = False
        Me.btnSelectAnalogHindergrundbild.Location = New System.Drawing.Point(283, 46)
        Me.btnSelectAnalogHindergrundbild.Name = "btnSelectAnalogHindergrundbild"
        Me.btnSelectAnalogHindergrundbild.Size = New System.Drawing.Size(34, 23)
        Me.btnSelectAnalogHindergrundbild.TabIndex = 269
        Me.btnSelectAnalogHindergrundbild.Text = "..."
        Me.btnSelectAnalogHindergrundbild.UseVisualStyleBackColor = True
        '
        'grpAnalogEinstellungen
        '
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogEinstellungenLöscheStyle)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogEinstellungenNeuerStytle)
        Me.grpAnalogEinstellungen.Controls.Add(Me.cmbAnalogEinstellungenStyle)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogStundenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogStundenzeigerLängeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogMinutenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogMinutenzeigerLängeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogSekundenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogSekundenzeigerLängeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogMittelpunktGröße)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogMittelpunktGrößeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogMinutenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogMinutenzeigerDickeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogStundenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogSekundenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.picboxAnalogRahmenDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogStundenzeigerDickeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogSekundenzeigerDickeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.btnAnalogRahmenDickeStandard)
        Me.grpAnalogEinstellungen.Controls.Add(Me.Label25)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogStundenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogMinutenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogMittepunktGröße)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogStundenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogMinutenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogMinutenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogSekundenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogSekundenzeigerLänge)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogStundenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogStundenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogMinutenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogSekundenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogSekundenzeigerDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogMittelpunktGröße)
        Me.grpAnalogEinstellungen.Controls.Add(Me.lblAnalogRahmenDicke)
        Me.grpAnalogEinstellungen.Controls.Add(Me.nudAnalogRahmenDicke)
        Me.grpAnalogEinstellungen.Location = New System.Drawing.Point(8, 7)
        Me.grpAnalogEinstellungen.Name = "grpAnalogEinstellungen"
        Me.grpAnalogEinstellungen.Size = New System.Drawing.Size(399, 316)
        Me.grpAnalogEinstellungen.TabIndex = 224
        Me.grpAnalogEinstellungen.TabStop = False
        Me.grpAnalogEinstellungen.Text = "Einstellungen"
        '
        'picboxAnalogEinstellungenLöscheStyle
        '
        Me.picboxAnalogEinstellungenLöscheStyle.BackColor = System.Drawing.SystemColors.Control
        Me.picboxAnalogEinstellungenLöscheStyle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picboxAnalogEinstellungenLöscheStyle.Image = My.Resources.Resources.Papierkorb
        Me.picboxAnalogEinstellungenLöscheStyle.Location = New System.Drawing.Point(315, 254)
        Me.picboxAnalogEinstellungenLöscheStyle.Name = "picboxAnalogEinstellungenLöscheStyle"
        Me.picboxAnalogEinstellungenLöscheStyle.Size = New System.Drawing.Size(26, 26)
        Me.picboxAnalogEinstellungenLöscheStyle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxAnalogEinstellungenLöscheStyle.TabIndex = 272
        Me.picboxAnalogEinstellungenLöscheStyle.TabStop = False
        '
        'btnAnalogEinstellungenNeuerStytle
        '
        Me.btnAnalogEinstellungenNeuerStytle.Location = New System.Drawing.Point(166, 257)
        Me.btnAnalogEinstellungenNeuerStytle.Name = "btnAnalogEinstellungenNeuerStytle"
        Me.btnAnalogEinstellungenNeuerStytle.Size = New System.Drawing.Size(143, 23)
        Me.btnAnalogEinstellungenNeuerStytle.TabIndex = 271
        Me.btnAnalogEinstellungenNeuerStytle.Text = "Neuer Style hinzufügen"
        Me.btnAnalogEinstellungenNeuerStytle.UseVisualStyleBackColor = True
        '
        'cmbAnalogEinstellungenStyle
        '
        Me.cmbAnalogEinstellungenStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnalogEinstellungenStyle.FormattingEnabled = True
        Me.cmbAnalogEinstellungenStyle.Location = New System.Drawing.Point(12, 257)
        Me.cmbAnalogEinstellungenStyle.Name = "cmbAnalogEinstellungenStyle"
        Me.cmbAnalogEinstellungenStyle.Size = New System.Drawing.Size(123, 21)
        Me.cmbAnalogEinstellungenStyle.TabIndex = 266
        '
        'picboxAnalogStundenzeigerLänge
        '
        Me.picboxAnalogStundenzeigerLänge.Location = New System.Drawing.Point(337, 212)
        Me.picboxAnalogStundenzeigerLänge.Name = "picboxAnalogStundenzeigerLänge"
        Me.picboxAnalogStundenzeigerLänge.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogStundenzeigerLänge.TabIndex = 263
        Me.picboxAnalogStundenzeigerLänge.TabStop = False
        '
        'btnAnalogStundenzeigerLängeStandard
        '
        Me.btnAnalogStundenzeigerLängeStandard.Location = New System.Drawing.Point(258, 208)
        Me.btnAnalogStundenzeigerLängeStandard.Name = "btnAnalogStundenzeigerLängeStandard"
        Me.btnAnalogStundenzeigerLängeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogStundenzeigerLängeStandard.TabIndex = 262
        Me.btnAnalogStundenzeigerLängeStandard.Text = "Standard"
        Me.btnAnalogStundenzeigerLängeStandard.UseVisualStyleBackColor = True
        '
        'picboxAnalogMinutenzeigerLänge
        '
        Me.picboxAnalogMinutenzeigerLänge.Location = New System.Drawing.Point(337, 186)
        Me.picboxAnalogMinutenzeigerLänge.Name = "picboxAnalogMinutenzeigerLänge"
        Me.picboxAnalogMinutenzeigerLänge.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogMinutenzeigerLänge.TabIndex = 261
        Me.picboxAnalogMinutenzeigerLänge.TabStop = False
        '
        'btnAnalogMinutenzeigerLängeStandard
        '
        Me.btnAnalogMinutenzeigerLängeStandard.Location = New System.Drawing.Point(258, 182)
        Me.btnAnalogMinutenzeigerLängeStandard.Name = "btnAnalogMinutenzeigerLängeStandard"
        Me.btnAnalogMinutenzeigerLängeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogMinutenzeigerLängeStandard.TabIndex = 260
        Me.btnAnalogMinutenzeigerLängeStandard.Text = "Standard"
        Me.btnAnalogMinutenzeigerLängeStandard.UseVisualStyleBackColor = True
        '
        'picboxAnalogSekundenzeigerLänge
        '
        Me.picboxAnalogSekundenzeigerLänge.Location = New System.Drawing.Point(337, 158)
        Me.picboxAnalogSekundenzeigerLänge.Name = "picboxAnalogSekundenzeigerLänge"
        Me.picboxAnalogSekundenzeigerLänge.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogSekundenzeigerLänge.TabIndex = 259
        Me.picboxAnalogSekundenzeigerLänge.TabStop = False
        '
        'btnAnalogSekundenzeigerLängeStandard
        '
        Me.btnAnalogSekundenzeigerLängeStandard.Location = New System.Drawing.Point(258, 154)
        Me.btnAnalogSekundenzeigerLängeStandard.Name = "btnAnalogSekundenzeigerLängeStandard"
        Me.btnAnalogSekundenzeigerLängeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogSekundenzeigerLängeStandard.TabIndex = 258
        Me.btnAnalogSekundenzeigerLängeStandard.Text = "Standard"
        Me.btnAnalogSekundenzeigerLängeStandard.UseVisualStyleBackColor = True
        '
        'picboxAnalogMittelpunktGröße
        '
        Me.picboxAnalogMittelpunktGröße.Location = New System.Drawing.Point(337, 131)
        Me.picboxAnalogMittelpunktGröße.Name = "picboxAnalogMittelpunktGröße"
        Me.picboxAnalogMittelpunktGröße.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogMittelpunktGröße.TabIndex = 257
        Me.picboxAnalogMittelpunktGröße.TabStop = False
        '
        'btnAnalogMittelpunktGrößeStandard
        '
        Me.btnAnalogMittelpunktGrößeStandard.Location = New System.Drawing.Point(258, 127)
        Me.btnAnalogMittelpunktGrößeStandard.Name = "btnAnalogMittelpunktGrößeStandard"
        Me.btnAnalogMittelpunktGrößeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogMittelpunktGrößeStandard.TabIndex = 256
        Me.btnAnalogMittelpunktGrößeStandard.Text = "Standard"
        Me.btnAnalogMittelpunktGrößeStandard.UseVisualStyleBackColor = True
        '
        'picboxAnalogMinutenzeigerDicke
        '
        Me.picboxAnalogMinutenzeigerDicke.Location = New System.Drawing.Point(337, 105)
        Me.picboxAnalogMinutenzeigerDicke.Name = "picboxAnalogMinutenzeigerDicke"
        Me.picboxAnalogMinutenzeigerDicke.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogMinutenzeigerDicke.TabIndex = 255
        Me.picboxAnalogMinutenzeigerDicke.TabStop = False
        '
        'btnAnalogMinutenzeigerDickeStandard
        '
        Me.btnAnalogMinutenzeigerDickeStandard.Location = New System.Drawing.Point(258, 101)
        Me.btnAnalogMinutenzeigerDickeStandard.Name = "btnAnalogMinutenzeigerDickeStandard"
        Me.btnAnalogMinutenzeigerDickeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogMinutenzeigerDickeStandard.TabIndex = 254
        Me.btnAnalogMinutenzeigerDickeStandard.Text = "Standard"
        Me.btnAnalogMinutenzeigerDickeStandard.UseVisualStyleBackColor = True
        '
        'picboxAnalogStundenzeigerDicke
        '
        Me.picboxAnalogStundenzeigerDicke.Location = New System.Drawing.Point(337, 77)
        Me.picboxAnalogStundenzeigerDicke.Name = "picboxAnalogStundenzeigerDicke"
        Me.picboxAnalogStundenzeigerDicke.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogStundenzeigerDicke.TabIndex = 253
        Me.picboxAnalogStundenzeigerDicke.TabStop = False
        '
        'picboxAnalogSekundenzeigerDicke
        '
        Me.picboxAnalogSekundenzeigerDicke.Location = New System.Drawing.Point(337, 46)
        Me.picboxAnalogSekundenzeigerDicke.Name = "picboxAnalogSekundenzeigerDicke"
        Me.picboxAnalogSekundenzeigerDicke.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogSekundenzeigerDicke.TabIndex = 252
        Me.picboxAnalogSekundenzeigerDicke.TabStop = False
        '
        'picboxAnalogRahmenDicke
        '
        Me.picboxAnalogRahmenDicke.Location = New System.Drawing.Point(337, 19)
        Me.picboxAnalogRahmenDicke.Name = "picboxAnalogRahmenDicke"
        Me.picboxAnalogRahmenDicke.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogRahmenDicke.TabIndex = 251
        Me.picboxAnalogRahmenDicke.TabStop = False
        '
        'btnAnalogStundenzeigerDickeStandard
        '
        Me.btnAnalogStundenzeigerDickeStandard.Location = New System.Drawing.Point(258, 73)
        Me.btnAnalogStundenzeigerDickeStandard.Name = "btnAnalogStundenzeigerDickeStandard"
        Me.btnAnalogStundenzeigerDickeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogStundenzeigerDickeStandard.TabIndex = 250
        Me.btnAnalogStundenzeigerDickeStandard.Text = "Standard"
        Me.btnAnalogStundenzeigerDickeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogSekundenzeigerDickeStandard
        '
        Me.btnAnalogSekundenzeigerDickeStandard.Location = New System.Drawing.Point(258, 44)
        Me.btnAnalogSekundenzeigerDickeStandard.Name = "btnAnalogSekundenzeigerDickeStandard"
        Me.btnAnalogSekundenzeigerDickeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogSekundenzeigerDickeStandard.TabIndex = 249
        Me.btnAnalogSekundenzeigerDickeStandard.Text = "Standard"
        Me.btnAnalogSekundenzeigerDickeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogRahmenDickeStandard
        '
        Me.btnAnalogRahmenDickeStandard.Location = New System.Drawing.Point(258, 15)
        Me.btnAnalogRahmenDickeStandard.Name = "btnAnalogRahmenDickeStandard"
        Me.btnAnalogRahmenDickeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogRahmenDickeStandard.TabIndex = 248
        Me.btnAnalogRahmenDickeStandard.Text = "Standard"
        Me.btnAnalogRahmenDickeStandard.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(10, 241)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 241
        Me.Label25.Text = "Style wählen:"
        '
        'lblAnalogStundenzeigerLänge
        '
        Me.lblAnalogStundenzeigerLänge.AutoSize = True
        Me.lblAnalogStundenzeigerLänge.Location = New System.Drawing.Point(9, 213)
        Me.lblAnalogStundenzeigerLänge.Name = "lblAnalogStundenzeigerLänge"
        Me.lblAnalogStundenzeigerLänge.Size = New System.Drawing.Size(118, 13)
        Me.lblAnalogStundenzeigerLänge.TabIndex = 240
        Me.lblAnalogStundenzeigerLänge.Text = "Stundenzeigerlänge (%)"
        '
        'lblAnalogMinutenzeigerDicke
        '
        Me.lblAnalogMinutenzeigerDicke.AutoSize = True
        Me.lblAnalogMinutenzeigerDicke.Location = New System.Drawing.Point(9, 106)
        Me.lblAnalogMinutenzeigerDicke.Name = "lblAnalogMinutenzeigerDicke"
        Me.lblAnalogMinutenzeigerDicke.Size = New System.Drawing.Size(99, 13)
        Me.lblAnalogMinutenzeigerDicke.TabIndex = 232
        Me.lblAnalogMinutenzeigerDicke.Text = "Minutenzeigerdicke"
        '
        'lblAnalogMittepunktGröße
        '
        Me.lblAnalogMittepunktGröße.AutoSize = True
        Me.lblAnalogMittepunktGröße.Location = New System.Drawing.Point(10, 132)
        Me.lblAnalogMittepunktGröße.Name = "lblAnalogMittepunktGröße"
        Me.lblAnalogMittepunktGröße.Size = New System.Drawing.Size(86, 13)
        Me.lblAnalogMittepunktGröße.TabIndex = 228
        Me.lblAnalogMittepunktGröße.Text = "Mittelpunktgröße"
        '
        'nudAnalogStundenzeigerLänge
        '
        Me.nudAnalogStundenzeigerLänge.Location = New System.Drawing.Point(167, 211)
        Me.nudAnalogStundenzeigerLänge.Name = "nudAnalogStundenzeigerLänge"
        Me.nudAnalogStundenzeigerLänge.Size = New System.Drawing.Size(71, 20)
        Me.nudAnalogStundenzeigerLänge.TabIndex = 239
        '
        'nudAnalogMinutenzeigerLänge
        '
        Me.nudAnalogMinutenzeigerLänge.Location = New System.Drawing.Point(167, 185)
        Me.nudAnalogMinutenzeigerLänge.Name = "nudAnalogMinutenzeigerLänge"
        Me.nudAnalogMinutenzeigerLänge.Size = New System.Drawing.Size(71, 20)
        Me.nudAnalogMinutenzeigerLänge.TabIndex = 238
        '
        'lblAnalogMinutenzeigerLänge
        '
        Me.lblAnalogMinutenzeigerLänge.AutoSize = True
        Me.lblAnalogMinutenzeigerLänge.Location = New System.Drawing.Point(9, 187)
        Me.lblAnalogMinutenzeigerLänge.Name = "lblAnalogMinutenzeigerLänge"
        Me.lblAnalogMinutenzeigerLänge.Size = New System.Drawing.Size(116, 13)
        Me.lblAnalogMinutenzeigerLänge.TabIndex = 237
        Me.lblAnalogMinutenzeigerLänge.Text = "Minutenzeigerlänge (%)"
        '
        'nudAnalogSekundenzeigerLänge
        '
        Me.nudAnalogSekundenzeigerLänge.Location = New System.Drawing.Point(167, 157)
        Me.nudAnalogSekundenzeigerLänge.Name = "nudAnalogSekundenzeigerLänge"
        Me.nudAnalogSekundenzeigerLänge.Size = New System.Drawing.Size(71, 20)
        Me.nudAnalogSekundenzeigerLänge.TabIndex = 236
        '
        'lblAnalogSekundenzeigerLänge
        '
        Me.lblAnalogSekundenzeigerLänge.AutoSize = True
        Me.lblAnalogSekundenzeigerLänge.Location = New System.Drawing.Point(9, 159)
        Me.lblAnalogSekundenzeigerLänge.Name = "lblAnalogSekundenzeigerLänge"
        Me.lblAnalogSekundenzeigerLänge.Size = New System.Drawing.Size(127, 13)
        Me.lblAnalogSekundenzeigerLänge.TabIndex = 235
        Me.lblAnalogSekundenzeigerLänge.Text = "Sekundenzeigerlänge (%)"
        '
        'lblAnalogStundenzeigerDicke
        '
        Me.lblAnalogStundenzeigerDicke.AutoSize = True
        Me.lblAnalogStundenzeigerDicke.Location = New System.Drawing.Point(10, 78)
        Me.lblAnalogStundenzeigerDicke.Name = "lblAnalogStundenzeigerDicke"
        Me.lblAnalogStundenzeigerDicke.Size = New System.Drawing.Size(101, 13)
        Me.lblAnalogStundenzeigerDicke.TabIndex = 234
        Me.lblAnalogStundenzeigerDicke.Text = "Stundenzeigerdicke"
        '
        'nudAnalogStundenzeigerDicke
        '
        Me.nudAnalogStundenzeigerDicke.Location = New System.Drawing.Point(167, 76)
        Me.nudAnalogStundenzeigerDicke.Name = "nudAnalogStundenzeigerDicke"
        Me.nudAnalogStundenzeigerDicke.Size = New System.Drawing.Size(71, 20)
        Me.nudAnalogStundenzeigerDicke.TabIndex = 233
        '
        'nudAnalogMinutenzeigerDicke
        '
        Me.nudAnalogMinutenzeigerDicke.Location = New System.Drawing.Point(167, 104)
        Me.nudAnalogMinutenzeigerDicke.Name = "nudAnalogMinutenzeigerDicke"
        Me.nudAnalogMinutenzeigerDicke.Size = New System.Drawing.Size(70, 20)
        Me.nudAnalogMinutenzeigerDicke.TabIndex = 231
        '
        'lblAnalogSekundenzeigerDicke
        '
        Me.lblAnalogSekundenzeigerDicke.AutoSize = True
        Me.lblAnalogSekundenzeigerDicke.Location = New System.Drawing.Point(10, 49)
        Me.lblAnalogSekundenzeigerDicke.Name = "lblAnalogSekundenzeigerDicke"
        Me.lblAnalogSekundenzeigerDicke.Size = New System.Drawing.Size(110, 13)
        Me.lblAnalogSekundenzeigerDicke.TabIndex = 230
        Me.lblAnalogSekundenzeigerDicke.Text = "Sekundenzeigerdicke"
        '
        'nudAnalogSekundenzeigerDicke
        '
        Me.nudAnalogSekundenzeigerDicke.Location = New System.Drawing.Point(166, 47)
        Me.nudAnalogSekundenzeigerDicke.Name = "nudAnalogSekundenzeigerDicke"
        Me.nudAnalogSekundenzeigerDicke.Size = New System.Drawing.Size(71, 20)
        Me.nudAnalogSekundenzeigerDicke.TabIndex = 229
        '
        'nudAnalogMittelpunktGröße
        '
        Me.nudAnalogMittelpunktGröße.Location = New System.Drawing.Point(167, 130)
        Me.nudAnalogMittelpunktGröße.Name = "nudAnalogMittelpunktGröße"
        Me.nudAnalogMittelpunktGröße.Size = New System.Drawing.Size(70, 20)
        Me.nudAnalogMittelpunktGröße.TabIndex = 227
        '
        'lblAnalogRahmenDicke
        '
        Me.lblAnalogRahmenDicke.AutoSize = True
        Me.lblAnalogRahmenDicke.Location = New System.Drawing.Point(10, 25)
        Me.lblAnalogRahmenDicke.Name = "lblAnalogRahmenDicke"
        Me.lblAnalogRahmenDicke.Size = New System.Drawing.Size(73, 13)
        Me.lblAnalogRahmenDicke.TabIndex = 225
        Me.lblAnalogRahmenDicke.Text = "Rahmendicke"
        '
        'nudAnalogRahmenDicke
        '
        Me.nudAnalogRahmenDicke.Location = New System.Drawing.Point(166, 18)
        Me.nudAnalogRahmenDicke.Name = "nudAnalogRahmenDicke"
        Me.nudAnalogRahmenDicke.Size = New System.Drawing.Size(71, 20)
        Me.nudAnalogRahmenDicke.TabIndex = 224
        '
        'pnlEinstellungen1von3
        '
        Me.pnlEinstellungen1von3.BackColor = System.Drawing.SystemColors.Control
        Me.pnlEinstellungen1von3.Controls.Add(Me.grpAlarmSound)
        Me.pnlEinstellungen1von3.Controls.Add(Me.grpAnalogUhrSichtbarkeit)
        Me.pnlEinstellungen1von3.Controls.Add(Me.btnWeiter1)
        Me.pnlEinstellungen1von3.Controls.Add(Me.grpAnalogFarben)
        Me.pnlEinstellungen1von3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEinstellungen1von3.Location = New System.Drawing.Point(3, 3)
        Me.pnlEinstellungen1von3.Name = "pnlEinstellungen1von3"
        Me.pnlEinstellungen1von3.Size = New System.Drawing.Size(421, 457)
        Me.pnlEinstellungen1von3.TabIndex = 0
        '
        'grpAlarmSound
        '
        Me.grpAlarmSound.Controls.Add(Me.btnSelectAnalogTest)
        Me.grpAlarmSound.Controls.Add(Me.btnAnalogUhrSoundClear)
        Me.grpAlarmSound.Controls.Add(Me.picboxAnalogAlarm)
        Me.grpAlarmSound.Controls.Add(Me.chkAnalogAlle60min)
        Me.grpAlarmSound.Controls.Add(Me.chkAnalogAlle45min)
        Me.grpAlarmSound.Controls.Add(Me.chkAnalogAlle30min)
        Me.grpAlarmSound.Controls.Add(Me.txtAnalogAlarm)
        Me.grpAlarmSound.Controls.Add(Me.btnSelectAnalogAlarm)
        Me.grpAlarmSound.Controls.Add(Me.chkAnalogAlle15min)
        Me.grpAlarmSound.Location = New System.Drawing.Point(8, 352)
        Me.grpAlarmSound.Name = "grpAlarmSound"
        Me.grpAlarmSound.Size = New System.Drawing.Size(399, 73)
        Me.grpAlarmSound.TabIndex = 226
        Me.grpAlarmSound.TabStop = False
        Me.grpAlarmSound.Text = "Alarm-Sound"
        '
        'btnSelectAnalogTest
        '
        Me.btnSelectAnalogTest.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelectAnalogTest.Location = New System.Drawing.Point(284, 41)
        Me.btnSelectAnalogTest.Name = "btnSelectAnalogTest"
        Me.btnSelectAnalogTest.Size = New System.Drawing.Size(37, 20)
        Me.btnSelectAnalogTest.TabIndex = 203
        Me.btnSelectAnalogTest.Text = "Test"
        Me.btnSelectAnalogTest.UseVisualStyleBackColor = True
        '
        'btnAnalogUhrSoundClear
        '
        Me.btnAnalogUhrSoundClear.Location = New System.Drawing.Point(324, 41)
        Me.btnAnalogUhrSoundClear.Name = "btnAnalogUhrSoundClear"
        Me.btnAnalogUhrSoundClear.Size = New System.Drawing.Size(25, 20)
        Me.btnAnalogUhrSoundClear.TabIndex = 199
        Me.btnAnalogUhrSoundClear.Text = "C"
        Me.btnAnalogUhrSoundClear.UseVisualStyleBackColor = True
        '
        'picboxAnalogAlarm
        '
        Me.picboxAnalogAlarm.Location = New System.Drawing.Point(359, 42)
        Me.picboxAnalogAlarm.Name = "picboxAnalogAlarm"
        Me.picboxAnalogAlarm.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogAlarm.TabIndex = 198
        Me.picboxAnalogAlarm.TabStop = False
        Me.picboxAnalogAlarm.Visible = False
        '
        'chkAnalogAlle60min
        '
        Me.chkAnalogAlle60min.AutoSize = True
        Me.chkAnalogAlle60min.Location = New System.Drawing.Point(265, 18)
        Me.chkAnalogAlle60min.Name = "chkAnalogAlle60min"
        Me.chkAnalogAlle60min.Size = New System.Drawing.Size(77, 17)
        Me.chkAnalogAlle60min.TabIndex = 197
        Me.chkAnalogAlle60min.Text = "Alle 60 min"
        Me.chkAnalogAlle60min.UseVisualStyleBackColor = True
        '
        'chkAnalogAlle45min
        '
        Me.chkAnalogAlle45min.AutoSize = True
        Me.chkAnalogAlle45min.Location = New System.Drawing.Point(183, 17)
        Me.chkAnalogAlle45min.Name = "chkAnalogAlle45min"
        Me.chkAnalogAlle45min.Size = New System.Drawing.Size(77, 17)
        Me.chkAnalogAlle45min.TabIndex = 196
        Me.chkAnalogAlle45min.Text = "Alle 45 min"
        Me.chkAnalogAlle45min.UseVisualStyleBackColor = True
        '
        'chkAnalogAlle30min
        '
        Me.chkAnalogAlle30min.AutoSize = True
        Me.chkAnalogAlle30min.Location = New System.Drawing.Point(99, 18)
        Me.chkAnalogAlle30min.Name = "chkAnalogAlle30min"
        Me.chkAnalogAlle30min.Size = New System.Drawing.Size(77, 17)
        Me.chkAnalogAlle30min.TabIndex = 195
        Me.chkAnalogAlle30min.Text = "Alle 30 min"
        Me.chkAnalogAlle30min.UseVisualStyleBackColor = True
        '
        'txtAnalogAlarm
        '
        Me.txtAnalogAlarm.Location = New System.Drawing.Point(13, 42)
        Me.txtAnalogAlarm.Name = "txtAnalogAlarm"
        Me.txtAnalogAlarm.ReadOnly = True
        Me.txtAnalogAlarm.Size = New System.Drawing.Size(237, 20)
        Me.txtAnalogAlarm.TabIndex = 194
        '
        'btnSelectAnalogAlarm
        '
        Me.btnSelectAnalogAlarm.Location = New System.Drawing.Point(256, 42)
        Me.btnSelectAnalogAlarm.Name = "btnSelectAnalogAlarm"
        Me.btnSelectAnalogAlarm.Size = New System.Drawing.Size(25, 19)
        Me.btnSelectAnalogAlarm.TabIndex = 193
        Me.btnSelectAnalogAlarm.Text = "..."
        Me.btnSelectAnalogAlarm.UseVisualStyleBackColor = True
        '
        'chkAnalogAlle15min
        '
        Me.chkAnalogAlle15min.AutoSize = True
        Me.chkAnalogAlle15min.Location = New System.Drawing.Point(15, 18)
        Me.chkAnalogAlle15min.Name = "chkAnalogAlle15min"
        Me.chkAnalogAlle15min.Size = New System.Drawing.Size(77, 17)
        Me.chkAnalogAlle15min.TabIndex = 191
        Me.chkAnalogAlle15min.Text = "Alle 15 min"
        Me.chkAnalogAlle15min.UseVisualStyleBackColor = True
        '
        'grpAnalogUhrSichtbarkeit
        '
        Me.grpAnalogUhrSichtbarkeit.Controls.Add(Me.chkAnalogDatumAnzeigen)
        Me.grpAnalogUhrSichtbarkeit.Controls.Add(Me.chkAnalogStundenstricheAnzeigen)
        Me.grpAnalogUhrSichtbarkeit.Controls.Add(Me.chkAnalogZeigerSchattenAnzeigen)
        Me.grpAnalogUhrSichtbarkeit.Controls.Add(Me.chkAnalogSekundenZeigerAnzeigen)
        Me.grpAnalogUhrSichtbarkeit.Location = New System.Drawing.Point(8, 7)
        Me.grpAnalogUhrSichtbarkeit.Name = "grpAnalogUhrSichtbarkeit"
        Me.grpAnalogUhrSichtbarkeit.Size = New System.Drawing.Size(399, 83)
        Me.grpAnalogUhrSichtbarkeit.TabIndex = 191
        Me.grpAnalogUhrSichtbarkeit.TabStop = False
        Me.grpAnalogUhrSichtbarkeit.Text = "Was möchten Sie sehen?"
        '
        'chkAnalogDatumAnzeigen
        '
        Me.chkAnalogDatumAnzeigen.AutoSize = True
        Me.chkAnalogDatumAnzeigen.Location = New System.Drawing.Point(18, 24)
        Me.chkAnalogDatumAnzeigen.Name = "chkAnalogDatumAnzeigen"
        Me.chkAnalogDatumAnzeigen.Size = New System.Drawing.Size(103, 17)
        Me.chkAnalogDatumAnzeigen.TabIndex = 160
        Me.chkAnalogDatumAnzeigen.Text = "Datum anzeigen"
        Me.chkAnalogDatumAnzeigen.UseVisualStyleBackColor = True
        '
        'chkAnalogStundenstricheAnzeigen
        '
        Me.chkAnalogStundenstricheAnzeigen.AutoSize = True
        Me.chkAnalogStundenstricheAnzeigen.Location = New System.Drawing.Point(18, 47)
        Me.chkAnalogStundenstricheAnzeigen.Name = "chkAnalogStundenstricheAnzeigen"
        Me.chkAnalogStundenstricheAnzeigen.Size = New System.Drawing.Size(143, 17)
        Me.chkAnalogStundenstricheAnzeigen.TabIndex = 159
        Me.chkAnalogStundenstricheAnzeigen.Text = "Stundenstriche anzeigen"
        Me.chkAnalogStundenstricheAnzeigen.UseVisualStyleBackColor = True
        '
        'chkAnalogZeigerSchattenAnzeigen
        '
        Me.chkAnalogZeigerSchattenAnzeigen.AutoSize = True
        Me.chkAnalogZeigerSchattenAnzeigen.Location = New System.Drawing.Point(174, 47)
        Me.chkAnalogZeigerSchattenAnzeigen.Name = "chkAnalogZeigerSchattenAnzeigen"
        Me.chkAnalogZeigerSchattenAnzeigen.Size = New System.Drawing.Size(143, 17)
        Me.chkAnalogZeigerSchattenAnzeigen.TabIndex = 161
        Me.chkAnalogZeigerSchattenAnzeigen.Text = "Zeigerschatten anzeigen"
        Me.chkAnalogZeigerSchattenAnzeigen.UseVisualStyleBackColor = True
        '
        'chkAnalogSekundenZeigerAnzeigen
        '
        Me.chkAnalogSekundenZeigerAnzeigen.AutoSize = True
        Me.chkAnalogSekundenZeigerAnzeigen.Location = New System.Drawing.Point(174, 24)
        Me.chkAnalogSekundenZeigerAnzeigen.Name = "chkAnalogSekundenZeigerAnzeigen"
        Me.chkAnalogSekundenZeigerAnzeigen.Size = New System.Drawing.Size(149, 17)
        Me.chkAnalogSekundenZeigerAnzeigen.TabIndex = 162
        Me.chkAnalogSekundenZeigerAnzeigen.Text = "Sekundenzeiger anzeigen"
        Me.chkAnalogSekundenZeigerAnzeigen.UseVisualStyleBackColor = True
        '
        'btnWeiter1
        '
        Me.btnWeiter1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWeiter1.Location = New System.Drawing.Point(334, 431)
        Me.btnWeiter1.Name = "btnWeiter1"
        Me.btnWeiter1.Size = New System.Drawing.Size(73, 23)
        Me.btnWeiter1.TabIndex = 0
        Me.btnWeiter1.Text = "Weiter >"
        Me.btnWeiter1.UseVisualStyleBackColor = True
        '
        'grpAnalogFarben
        '
        Me.grpAnalogFarben.Controls.Add(Me.cmbAnalogFarbenStyle)
        Me.grpAnalogFarben.Controls.Add(Me.picboxAnalogFarbeinstellungenLöscheStyle)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogFarbeinstellungenNeuerStytle)
        Me.grpAnalogFarben.Controls.Add(Me.Label5)
        Me.grpAnalogFarben.Controls.Add(Me.picboxAnalogSekundenzeigerFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogSekundenzeigerFarbeStandard)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogSekundenzeigerFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.picboxAnalogStundenzeigerFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogStundenzeigerFarbeStandard)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogStundenzeigerFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.picboxAnalogMinutenzeigerFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.btnMinutenzeigerFarbeStandard)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogMinutenzeigerFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.picboxAnalogMittelpunktFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogMittelpunktFarbeStandard)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogMittelpunktFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.picboxAnalogZiffernblatFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogZiffernblatFarbeStandard)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogZiffernblatFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.picboxAnalogRahmenFarbe)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogRahmenFarbeStandard)
        Me.grpAnalogFarben.Controls.Add(Me.btnAnalogRahmenFarbe)
        Me.grpAnalogFarben.Location = New System.Drawing.Point(8, 98)
        Me.grpAnalogFarben.Name = "grpAnalogFarben"
        Me.grpAnalogFarben.Size = New System.Drawing.Size(399, 248)
        Me.grpAnalogFarben.TabIndex = 192
        Me.grpAnalogFarben.TabStop = False
        Me.grpAnalogFarben.Text = "Farbeinstellungen"
        '
        'cmbAnalogFarbenStyle
        '
        Me.cmbAnalogFarbenStyle.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AnalogUhrFarbSettings", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbAnalogFarbenStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnalogFarbenStyle.FormattingEnabled = True
        Me.cmbAnalogFarbenStyle.Location = New System.Drawing.Point(18, 212)
        Me.cmbAnalogFarbenStyle.Name = "cmbAnalogFarbenStyle"
        Me.cmbAnalogFarbenStyle.Size = New System.Drawing.Size(158, 21)
        Me.cmbAnalogFarbenStyle.TabIndex = 227
        Me.cmbAnalogFarbenStyle.Text = My.MySettings.Default.AnalogUhrFarbSettings
        '
        'picboxAnalogFarbeinstellungenLöscheStyle
        '
        Me.picboxAnalogFarbeinstellungenLöscheStyle.BackColor = System.Drawing.SystemColors.Control
        Me.picboxAnalogFarbeinstellungenLöscheStyle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picboxAnalogFarbeinstellungenLöscheStyle.Image = My.Resources.Resources.Papierkorb
        Me.picboxAnalogFarbeinstellungenLöscheStyle.Location = New System.Drawing.Point(337, 207)
        Me.picboxAnalogFarbeinstellungenLöscheStyle.Name = "picboxAnalogFarbeinstellungenLöscheStyle"
        Me.picboxAnalogFarbeinstellungenLöscheStyle.Size = New System.Drawing.Size(26, 26)
        Me.picboxAnalogFarbeinstellungenLöscheStyle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxAnalogFarbeinstellungenLöscheStyle.TabIndex = 270
        Me.picboxAnalogFarbeinstellungenLöscheStyle.TabStop = False
        '
        'btnAnalogFarbeinstellungenNeuerStytle
        '
        Me.btnAnalogFarbeinstellungenNeuerStytle.Location = New System.Drawing.Point(188, 212)
        Me.btnAnalogFarbeinstellungenNeuerStytle.Name = "btnAnalogFarbeinstellungenNeuerStytle"
        Me.btnAnalogFarbeinstellungenNeuerStytle.Size = New System.Drawing.Size(143, 23)
        Me.btnAnalogFarbeinstellungenNeuerStytle.TabIndex = 269
        Me.btnAnalogFarbeinstellungenNeuerStytle.Text = "Neuer Style hinzufügen"
        Me.btnAnalogFarbeinstellungenNeuerStytle.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(15, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 236
        Me.Label5.Text = "Style wählen:"
        '
        'picboxAnalogSekundenzeigerFarbe
        '
        Me.picboxAnalogSekundenzeigerFarbe.Location = New System.Drawing.Point(265, 166)
        Me.picboxAnalogSekundenzeigerFarbe.Name = "picboxAnalogSekundenzeigerFarbe"
        Me.picboxAnalogSekundenzeigerFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogSekundenzeigerFarbe.TabIndex = 235
        Me.picboxAnalogSekundenzeigerFarbe.TabStop = False
        '
        'btnAnalogSekundenzeigerFarbeStandard
        '
        Me.btnAnalogSekundenzeigerFarbeStandard.Location = New System.Drawing.Point(188, 166)
        Me.btnAnalogSekundenzeigerFarbeStandard.Name = "btnAnalogSekundenzeigerFarbeStandard"
        Me.btnAnalogSekundenzeigerFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogSekundenzeigerFarbeStandard.TabIndex = 234
        Me.btnAnalogSekundenzeigerFarbeStandard.Text = "Standard"
        Me.btnAnalogSekundenzeigerFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogSekundenzeigerFarbe
        '
        Me.btnAnalogSekundenzeigerFarbe.Location = New System.Drawing.Point(18, 166)
        Me.btnAnalogSekundenzeigerFarbe.Name = "btnAnalogSekundenzeigerFarbe"
        Me.btnAnalogSekundenzeigerFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnAnalogSekundenzeigerFarbe.TabIndex = 233
        Me.btnAnalogSekundenzeigerFarbe.Text = "Sekundenzeiger"
        Me.btnAnalogSekundenzeigerFarbe.UseVisualStyleBackColor = True
        '
        'picboxAnalogStundenzeigerFarbe
        '
        Me.picboxAnalogStundenzeigerFarbe.Location = New System.Drawing.Point(265, 140)
        Me.picboxAnalogStundenzeigerFarbe.Name = "picboxAnalogStundenzeigerFarbe"
        Me.picboxAnalogStundenzeigerFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogStundenzeigerFarbe.TabIndex = 232
        Me.picboxAnalogStundenzeigerFarbe.TabStop = False
        '
        'btnAnalogStundenzeigerFarbeStandard
        '
        Me.btnAnalogStundenzeigerFarbeStandard.Location = New System.Drawing.Point(188, 137)
        Me.btnAnalogStundenzeigerFarbeStandard.Name = "btnAnalogStundenzeigerFarbeStandard"
        Me.btnAnalogStundenzeigerFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogStundenzeigerFarbeStandard.TabIndex = 231
        Me.btnAnalogStundenzeigerFarbeStandard.Text = "Standard"
        Me.btnAnalogStundenzeigerFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogStundenzeigerFarbe
        '
        Me.btnAnalogStundenzeigerFarbe.Location = New System.Drawing.Point(17, 137)
        Me.btnAnalogStundenzeigerFarbe.Name = "btnAnalogStundenzeigerFarbe"
        Me.btnAnalogStundenzeigerFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnAnalogStundenzeigerFarbe.TabIndex = 230
        Me.btnAnalogStundenzeigerFarbe.Text = "Stundenzeiger"
        Me.btnAnalogStundenzeigerFarbe.UseVisualStyleBackColor = True
        '
        'picboxAnalogMinutenzeigerFarbe
        '
        Me.picboxAnalogMinutenzeigerFarbe.Location = New System.Drawing.Point(266, 112)
        Me.picboxAnalogMinutenzeigerFarbe.Name = "picboxAnalogMinutenzeigerFarbe"
        Me.picboxAnalogMinutenzeigerFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogMinutenzeigerFarbe.TabIndex = 229
        Me.picboxAnalogMinutenzeigerFarbe.TabStop = False
        '
        'btnMinutenzeigerFarbeStandard
        '
        Me.btnMinutenzeigerFarbeStandard.Location = New System.Drawing.Point(188, 108)
        Me.btnMinutenzeigerFarbeStandard.Name = "btnMinutenzeigerFarbeStandard"
        Me.btnMinutenzeigerFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnMinutenzeigerFarbeStandard.TabIndex = 228
        Me.btnMinutenzeigerFarbeStandard.Text = "Standard"
        Me.btnMinutenzeigerFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogMinutenzeigerFarbe
        '
        Me.btnAnalogMinutenzeigerFarbe.Location = New System.Drawing.Point(18, 108)
        Me.btnAnalogMinutenzeigerFarbe.Name = "btnAnalogMinutenzeigerFarbe"
        Me.btnAnalogMinutenzeigerFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnAnalogMinutenzeigerFarbe.TabIndex = 227
        Me.btnAnalogMinutenzeigerFarbe.Text = "Minutenzeiger"
        Me.btnAnalogMinutenzeigerFarbe.UseVisualStyleBackColor = True
        '
        'picboxAnalogMittelpunktFarbe
        '
        Me.picboxAnalogMittelpunktFarbe.Location = New System.Drawing.Point(266, 83)
        Me.picboxAnalogMittelpunktFarbe.Name = "picboxAnalogMittelpunktFarbe"
        Me.picboxAnalogMittelpunktFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogMittelpunktFarbe.TabIndex = 226
        Me.picboxAnalogMittelpunktFarbe.TabStop = False
        '
        'btnAnalogMittelpunktFarbeStandard
        '
        Me.btnAnalogMittelpunktFarbeStandard.Location = New System.Drawing.Point(188, 79)
        Me.btnAnalogMittelpunktFarbeStandard.Name = "btnAnalogMittelpunktFarbeStandard"
        Me.btnAnalogMittelpunktFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogMittelpunktFarbeStandard.TabIndex = 225
        Me.btnAnalogMittelpunktFarbeStandard.Text = "Standard"
        Me.btnAnalogMittelpunktFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogMittelpunktFarbe
        '
        Me.btnAnalogMittelpunktFarbe.Location = New System.Drawing.Point(18, 79)
        Me.btnAnalogMittelpunktFarbe.Name = "btnAnalogMittelpunktFarbe"
        Me.btnAnalogMittelpunktFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnAnalogMittelpunktFarbe.TabIndex = 224
        Me.btnAnalogMittelpunktFarbe.Text = "Mittelpunkt"
        Me.btnAnalogMittelpunktFarbe.UseVisualStyleBackColor = True
        '
        'picboxAnalogZiffernblatFarbe
        '
        Me.picboxAnalogZiffernblatFarbe.Location = New System.Drawing.Point(266, 54)
        Me.picboxAnalogZiffernblatFarbe.Name = "picboxAnalogZiffernblatFarbe"
        Me.picboxAnalogZiffernblatFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogZiffernblatFarbe.TabIndex = 223
        Me.picboxAnalogZiffernblatFarbe.TabStop = False
        '
        'btnAnalogZiffernblatFarbeStandard
        '
        Me.btnAnalogZiffernblatFarbeStandard.Location = New System.Drawing.Point(188, 50)
        Me.btnAnalogZiffernblatFarbeStandard.Name = "btnAnalogZiffernblatFarbeStandard"
        Me.btnAnalogZiffernblatFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogZiffernblatFarbeStandard.TabIndex = 222
        Me.btnAnalogZiffernblatFarbeStandard.Text = "Standard"
        Me.btnAnalogZiffernblatFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogZiffernblatFarbe
        '
        Me.btnAnalogZiffernblatFarbe.Location = New System.Drawing.Point(18, 50)
        Me.btnAnalogZiffernblatFarbe.Name = "btnAnalogZiffernblatFarbe"
        Me.btnAnalogZiffernblatFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnAnalogZiffernblatFarbe.TabIndex = 221
        Me.btnAnalogZiffernblatFarbe.Text = "Ziffernblatt"
        Me.btnAnalogZiffernblatFarbe.UseVisualStyleBackColor = True
        '
        'picboxAnalogRahmenFarbe
        '
        Me.picboxAnalogRahmenFarbe.Location = New System.Drawing.Point(266, 24)
        Me.picboxAnalogRahmenFarbe.Name = "picboxAnalogRahmenFarbe"
        Me.picboxAnalogRahmenFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogRahmenFarbe.TabIndex = 220
        Me.picboxAnalogRahmenFarbe.TabStop = False
        '
        'btnAnalogRahmenFarbeStandard
        '
        Me.btnAnalogRahmenFarbeStandard.Location = New System.Drawing.Point(188, 21)
        Me.btnAnalogRahmenFarbeStandard.Name = "btnAnalogRahmenFarbeStandard"
        Me.btnAnalogRahmenFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogRahmenFarbeStandard.TabIndex = 219
        Me.btnAnalogRahmenFarbeStandard.Text = "Standard"
        Me.btnAnalogRahmenFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogRahmenFarbe
        '
        Me.btnAnalogRahmenFarbe.Location = New System.Drawing.Point(18, 21)
        Me.btnAnalogRahmenFarbe.Name = "btnAnalogRahmenFarbe"
        Me.btnAnalogRahmenFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnAnalogRahmenFarbe.TabIndex = 201
        Me.btnAnalogRahmenFarbe.Text = "Rahmen"
        Me.btnAnalogRahmenFarbe.UseVisualStyleBackColor = True
        '
        'pnlEinstellungen3von3
        '
        Me.pnlEinstellungen3von3.BackColor = System.Drawing.SystemColors.Control
        Me.pnlEinstellungen3von3.Controls.Add(Me.btnZurück2)
        Me.pnlEinstellungen3von3.Controls.Add(Me.grpAnalogUhrText)
        Me.pnlEinstellungen3von3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEinstellungen3von3.Location = New System.Drawing.Point(3, 3)
        Me.pnlEinstellungen3von3.Name = "pnlEinstellungen3von3"
        Me.pnlEinstellungen3von3.Size = New System.Drawing.Size(421, 457)
        Me.pnlEinstellungen3von3.TabIndex = 171
        Me.pnlEinstellungen3von3.Visible = False
        '
        'btnZurück2
        '
        Me.btnZurück2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZurück2.Location = New System.Drawing.Point(9, 420)
        Me.btnZurück2.Name = "btnZurück2"
        Me.btnZurück2.Size = New System.Drawing.Size(73, 23)
        Me.btnZurück2.TabIndex = 171
        Me.btnZurück2.Text = "< Zurück"
        Me.btnZurück2.UseVisualStyleBackColor = True
        '
        'grpAnalogUhrText
        '
        Me.grpAnalogUhrText.Controls.Add(Me.picboxAnalogTextSchriftart)
        Me.grpAnalogUhrText.Controls.Add(Me.picboxAnalogTextSchriftFarbe)
        Me.grpAnalogUhrText.Controls.Add(Me.btnAnalogTextSchriftartStandard)
        Me.grpAnalogUhrText.Controls.Add(Me.btnAnalogTextSchriftFarbeStandard)
        Me.grpAnalogUhrText.Controls.Add(Me.btnAnalogTextSchriftFarbe)
        Me.grpAnalogUhrText.Controls.Add(Me.btnAnaloglTextSchriftart)
        Me.grpAnalogUhrText.Location = New System.Drawing.Point(3, 14)
        Me.grpAnalogUhrText.Name = "grpAnalogUhrText"
        Me.grpAnalogUhrText.Size = New System.Drawing.Size(415, 91)
        Me.grpAnalogUhrText.TabIndex = 170
        Me.grpAnalogUhrText.TabStop = False
        Me.grpAnalogUhrText.Text = "Text"
        '
        'picboxAnalogTextSchriftart
        '
        Me.picboxAnalogTextSchriftart.Location = New System.Drawing.Point(276, 61)
        Me.picboxAnalogTextSchriftart.Name = "picboxAnalogTextSchriftart"
        Me.picboxAnalogTextSchriftart.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogTextSchriftart.TabIndex = 172
        Me.picboxAnalogTextSchriftart.TabStop = False
        '
        'picboxAnalogTextSchriftFarbe
        '
        Me.picboxAnalogTextSchriftFarbe.Location = New System.Drawing.Point(276, 26)
        Me.picboxAnalogTextSchriftFarbe.Name = "picboxAnalogTextSchriftFarbe"
        Me.picboxAnalogTextSchriftFarbe.Size = New System.Drawing.Size(16, 16)
        Me.picboxAnalogTextSchriftFarbe.TabIndex = 170
        Me.picboxAnalogTextSchriftFarbe.TabStop = False
        '
        'btnAnalogTextSchriftartStandard
        '
        Me.btnAnalogTextSchriftartStandard.Location = New System.Drawing.Point(197, 54)
        Me.btnAnalogTextSchriftartStandard.Name = "btnAnalogTextSchriftartStandard"
        Me.btnAnalogTextSchriftartStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogTextSchriftartStandard.TabIndex = 168
        Me.btnAnalogTextSchriftartStandard.Text = "Standard"
        Me.btnAnalogTextSchriftartStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogTextSchriftFarbeStandard
        '
        Me.btnAnalogTextSchriftFarbeStandard.Location = New System.Drawing.Point(197, 19)
        Me.btnAnalogTextSchriftFarbeStandard.Name = "btnAnalogTextSchriftFarbeStandard"
        Me.btnAnalogTextSchriftFarbeStandard.Size = New System.Drawing.Size(73, 23)
        Me.btnAnalogTextSchriftFarbeStandard.TabIndex = 166
        Me.btnAnalogTextSchriftFarbeStandard.Text = "Standard"
        Me.btnAnalogTextSchriftFarbeStandard.UseVisualStyleBackColor = True
        '
        'btnAnalogTextSchriftFarbe
        '
        Me.btnAnalogTextSchriftFarbe.Location = New System.Drawing.Point(16, 19)
        Me.btnAnalogTextSchriftFarbe.Name = "btnAnalogTextSchriftFarbe"
        Me.btnAnalogTextSchriftFarbe.Size = New System.Drawing.Size(158, 23)
        Me.btnAnalogTextSchriftFarbe.TabIndex = 164
        Me.btnAnalogTextSchriftFarbe.Text = "Schriftfarbe"
        Me.btnAnalogTextSchriftFarbe.UseVisualStyleBackColor = True
        '
        'btnAnaloglTextSchriftart
        '
        Me.btnAnaloglTextSchriftart.Location = New System.Drawing.Point(16, 52)
        Me.btnAnaloglTextSchriftart.Name = "btnAnaloglTextSchriftart"
        Me.btnAnaloglTextSchriftart.Size = New System.Drawing.Size(158, 23)
        Me.btnAnaloglTextSchriftart.TabIndex = 163
        Me.btnAnaloglTextSchriftart.Text = "Schriftart"
        Me.btnAnaloglTextSchriftart.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(360, 501)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(279, 501)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 23
        Me.btnAbbrechen.Text = "Abbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'tmrEingabenPrüfen
        '
        Me.tmrEingabenPrüfen.Enabled = True
        Me.tmrEingabenPrüfen.Interval = 650
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnEinstellungenZurücksetzen
        '
        Me.btnEinstellungenZurücksetzen.BackColor = System.Drawing.Color.Transparent
        Me.btnEinstellungenZurücksetzen.Location = New System.Drawing.Point(8, 501)
        Me.btnEinstellungenZurücksetzen.Name = "btnEinstellungenZurücksetzen"
        Me.btnEinstellungenZurücksetzen.Size = New System.Drawing.Size(121, 23)
        Me.btnEinstellungenZurücksetzen.TabIndex = 24
        Me.btnEinstellungenZurücksetzen.Text = "Alles Zurücksetzen"
        Me.btnEinstellungenZurücksetzen.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(450, 526)
        Me.Controls.Add(Me.btnEinstellungenZurücksetzen)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tbcPluginUhren)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Standard Plugin - Einstellungen"
        Me.tbcPluginUhren.ResumeLayout(False)
        Me.tpDigitalUhr.ResumeLayout(False)
        Me.grpDigitalHindergrund.ResumeLayout(False)
        Me.grpDigitalHindergrund.PerformLayout()
        CType(Me.picboxDigitalHindergrundbild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxDigitalHindergrundHintergrundfarbe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbDigitalText.ResumeLayout(False)
        Me.gpbDigitalText.PerformLayout()
        CType(Me.picboxDigitalTextLöscheStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxDigitalTextSchriftart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxDigitalTextHindergrundFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxDigitalTextSchriftFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAnalogUhr.ResumeLayout(False)
        Me.pnlEinstellungen2von3.ResumeLayout(False)
        Me.grpAnalogHindergrundbild.ResumeLayout(False)
        Me.grpAnalogHindergrundbild.PerformLayout()
        CType(Me.picboxAnalogHindergrundbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAnalogEinstellungen.ResumeLayout(False)
        Me.grpAnalogEinstellungen.PerformLayout()
        CType(Me.picboxAnalogEinstellungenLöscheStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogStundenzeigerLänge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogMinutenzeigerLänge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogSekundenzeigerLänge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogMittelpunktGröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogMinutenzeigerDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogStundenzeigerDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogSekundenzeigerDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogRahmenDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogStundenzeigerLänge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogMinutenzeigerLänge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogSekundenzeigerLänge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogStundenzeigerDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogMinutenzeigerDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogSekundenzeigerDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogMittelpunktGröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnalogRahmenDicke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEinstellungen1von3.ResumeLayout(False)
        Me.grpAlarmSound.ResumeLayout(False)
        Me.grpAlarmSound.PerformLayout()
        CType(Me.picboxAnalogAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAnalogUhrSichtbarkeit.ResumeLayout(False)
        Me.grpAnalogUhrSichtbarkeit.PerformLayout()
        Me.grpAnalogFarben.ResumeLayout(False)
        Me.grpAnalogFarben.PerformLayout()
        CType(Me.picboxAnalogFarbeinstellungenLöscheStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogSekundenzeigerFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogStundenzeigerFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogMinutenzeigerFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogMittelpunktFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogZiffernblatFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogRahmenFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEinstellungen3von3.ResumeLayout(False)
        Me.grpAnalogUhrText.ResumeLayout(False)
        CType(Me.picboxAnalogTextSchriftart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAnalogTextSchriftFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

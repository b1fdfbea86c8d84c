' Drives the clock setup dialog: it reads My.Settings and the style files under Designs\DigitalUhr
' and Designs\AnalogUhr into controls and backing fields, and read-only properties hand those
' fields out. Each style combo is paired with a hidden ListView mapping a style's Name to its
' file, so picking a size style reloads hand sizes through clsDesignEnginge and deleting a style
' finds the file. On load StartWerte_Intialsieren fills the digital side, then the analog side;
' the ...SichernOK methods copy control values back into the fields and store the chosen style
' names. Timer and view events keep path tick marks in step with the files on disk.
Imports System.IO

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

#Region "Private Forms Var"
    ''' <summary>
    ''' Each list maps a style name in Text to its file path in SubItems(1). lstAnalogFarbenStyles
    ''' holds the .dsc files, lstAnalogEinstellungenStyles the .dsng files and lstDigitalTextStyles
    ''' the .dtxt files.
    ''' </summary>
    Private WithEvents lstAnalogFarbenStyles As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
    Private WithEvents lstAnalogEinstellungenStyles As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
    Private WithEvents lstDigitalTextStyles As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
#End Region

    ''' <summary>
    ''' Fills the hand sizes from the chosen style. "Standard" uses fixed values, and any other name
    ''' is looked up in lstAnalogEinstellungenStyles. A name with no entry, such as
    ''' "Benutzerdefiniert", changes nothing. Each Value assignment raises ValueChanged, which clears
    ''' that field's image.
    ''' </summary>
    Private Sub cmbAnalogEinstellungenStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnalogEinstellungenStyle.SelectedIndexChanged
        ' The match is on the combo's Text, so it also runs for text set in code, as the Enter
        ' handlers do. Standard gives lengths 90, 84 and 75 for the second, minute and hour hands,
        ' and thicknesses 2, 4 and 7. Assigning a number outside a NumericUpDown's
        ' Minimum..Maximum throws ArgumentOutOfRangeException, so these constants must stay inside
        ' the designer ranges.
        Select Case cmbAnalogEinstellungenStyle.Text
            Case "Standard"
                nudAnalogSekundenzeigerLänge.Value = 90
                nudAnalogRahmenDicke.Value = 3
                nudAnalogSekundenzeigerDicke.Value = 2
                nudAnalogStundenzeigerDicke.Value = 7
                nudAnalogMinutenzeigerDicke.Value = 4
                nudAnalogMittelpunktGröße.Value = 3
                nudAnalogMinutenzeigerLänge.Value = 84
                nudAnalogStundenzeigerLänge.Value = 75
            Case Else
                Dim tmpStyle As ListViewItem
                Dim blnFoundStyle As Boolean = False
                Dim strGefundeneStylePfad As String = ""

                ' The first item with an equal Text wins, so when two files carry the same Name,
                ' whichever Directory.GetFiles listed first is used.
                For Each tmpStyle In lstAnalogEinstellungenStyles.Items
                    If tmpStyle.Text = cmbAnalogEinstellungenStyle.Text Then
                        blnFoundStyle = True
                        ' SubItems(1) holds the full path added by AnalogUhrWerte_Intialsieren;
                        ' index 0 is the name itself.
                        strGefundeneStylePfad = tmpStyle.SubItems(1).Text.Trim
                        Exit For
                    End If
                Next

                If blnFoundStyle = True Then
                    ' A new clsDesignEnginge is built from the stored path; its ...LängeProzent
                    ' values go to the length fields and the others to the thickness and size
                    ' fields.
                    Dim objDesign As New clsDesignEnginge(strGefundeneStylePfad)
                    nudAnalogSekundenzeigerLänge.Value = objDesign.AnalogUhrSekundenzeigerLängeProzent
                    nudAnalogRahmenDicke.Value = objDesign.AnalogUhrRahmenDicke
                    nudAnalogSekundenzeigerDicke.Value = objDesign.AnalogUhrSekundenzeigerDicke
                    nudAnalogStundenzeigerDicke.Value = objDesign.AnalogUhrStundenzeigerDicke
                    nudAnalogMinutenzeigerDicke.Value = objDesign.AnalogUhrMinutenzeigerDicke
                    nudAnalogMittelpunktGröße.Value = objDesign.AnalogUhrMittelpunktGroesse
                    nudAnalogMinutenzeigerLänge.Value = objDesign.AnalogUhrMinutenzeigerLängeProzent
                    nudAnalogStundenzeigerLänge.Value = objDesign.AnalogUhrStundenzeigerLängeProzent
                End If
        End Select
    End Sub

#Region "Digital Uhr"
#Region "Private Var"
#End Region

#Region "Public Var"
    ''' <summary>
    ''' These properties only hand out backing fields; DigitalUhrWerte_Intialsieren fills them from
    ''' My.Settings, and DigitalUhrWerteSichernOK updates the background path and display mode.
    ''' </summary>
    Public ReadOnly Property DigitalSchriftFarbe() As System.Drawing.Color
        Get
            Return m_DigitalSchriftFarbe
        End Get
    End Property

    Public ReadOnly Property DigitalHintergrundFarbe() As System.Drawing.Color
        Get
            Return m_DigitalHintergrundFarbe
        End Get
    End Property

    Public ReadOnly Property DigitalSchriftart() As System.Drawing.Font
        Get
            Return m_DigitalSchriftart
        End Get
    End Property

    Public ReadOnly Property DigitalHintergrundBild() As String
        Get
            Return m_DigitalHintergrundbildPfad
        End Get
    End Property

    ''' <summary>
    ''' Display mode code: 0 is "Normal", 1 "Strecken", 2 "Zoom", the same mapping in both
    ''' directions in DigitalUhrWerte_Intialsieren and DigitalUhrWerteSichernOK.
    ''' </summary>
    Public ReadOnly Property DigitalHindergrundAnzeige() As Integer
        Get
            Return m_DigitalHindergrundAnzeige
        End Get
    End Property

    Public ReadOnly Property DigitalHindergrundHintergrundfarbe() As System.Drawing.Color
        Get
            Return m_DigitalHindergrundHintergrundfarbe
        End Get
    End Property
#End Region


    Private Sub DigitalUhrWerte_Intialsieren()
        ' The combo and lstDigitalTextStyles are cleared together because they must stay in step.
        ' "Standard" and "Benutzerdefiniert" always come first, ahead of the file styles.
        cmbDigitalTextFarbenSytle.Items.Clear()
        lstDigitalTextStyles.Items.Clear()
        cmbDigitalTextFarbenSytle.Items.Add("Standard")
        cmbDigitalTextFarbenSytle.Items.Add("Benutzerdefiniert")
        'Seachr for Storedto Enviorement
        If Directory.Exists(Application.StartupPath & "\Designs\DigitalUhr\") = True Then  'Search for digital uhr first
            ' The extension in "*.dtxt" has four letters, so GetFiles matches it exactly and a
            ' name such as x.dtxt2 is not picked up.
            Dim strDigitalFiles() As String = Directory.GetFiles(Application.StartupPath & "\Designs\DigitalUhr\", "*.dtxt")
            For Each strDigitalFile As String In strDigitalFiles
                Try
                    ' A file that clsDesignEnginge cannot read is skipped by the empty Catch;
                    ' because the constructor runs before either Add, a failing file reaches
                    ' neither the combo nor the list, which keeps them in step.
                    Dim objDesign As New clsDesignEnginge(strDigitalFile)
                    cmbDigitalTextFarbenSytle.Items.Add(objDesign.Name)
                    Dim tmpitem As ListViewItem = lstDigitalTextStyles.Items.Add(objDesign.Name)
                    tmpitem.SubItems.Add(strDigitalFile)
                Catch
                End Try
            Next
        End If
        'Suche nach Style
        Dim tmpObject
        ' CStr turns each item back into its string; if the saved name is no longer offered, for
        ' example after its file was deleted, no item gets selected here.
        For Each tmpObject In cmbDigitalTextFarbenSytle.Items
            If CStr(tmpObject) = My.Settings.DigitalUhrStyle Then
                cmbDigitalTextFarbenSytle.SelectedItem = tmpObject
                Exit For
            End If
        Next

        'Intialsiert Digital Uhr Farbe Array
        m_DigitalSchriftFarbe = My.Settings.DigitalSchriftfarbe
        m_DigitalHintergrundFarbe = My.Settings.DigitalHintergrundfarbe
        m_DigitalSchriftart = My.Settings.DigitalSchriftart
        m_DigitalHintergrundbildPfad = My.Settings.DigitalHintergrundBild
        m_DigitalHindergrundHintergrundfarbe = My.Settings.DigitalHindergrundHintergrundfarbe
        m_DigitalHindergrundAnzeige = My.Settings.DigitalHindergrundWert

        'Markiert auswahl
        txtDigitalHindergrundbild.Text = My.Settings.DigitalHintergrundBild
        ' The box is only ever set here, never cleared, so a reload after a delete keeps it
        ' checked if it was checked before.
        If My.Settings.DigitalHintergrundBild <> "" Then
            chkDigitaHintergrundbild.Checked = True
        End If

        'Auswahl in combobox ausgeben 
        Select Case m_DigitalHindergrundAnzeige
            Case 0
                cmbDigitalHindergrundAnzeige.Text = "Normal"
            Case 1
                cmbDigitalHindergrundAnzeige.Text = "Strecken"
            Case 2
                cmbDigitalHindergrundAnzeige.Text = "Zoom"
        End Select

    End Sub
    ''' <summary>
    ''' Only the style name is written to My.Settings; the background path and display mode go into
    ''' the backing fields read by the properties.
    ''' </summary>
    Private Sub DigitalUhrWerteSichernOK()
        My.Settings.DigitalUhrStyle = cmbDigitalTextFarbenSytle.Text
        m_DigitalHintergrundbildPfad = txtDigitalHindergrundbild.Text
        ' Text that matches none of the three names leaves m_DigitalHindergrundAnzeige at its
        ' previous value.
        Select Case cmbDigitalHindergrundAnzeige.Text
            Case "Normal"
                m_DigitalHindergrundAnzeige = 0
            Case "Strecken"
                m_DigitalHindergrundAnzeige = 1
            Case "Zoom"
                m_DigitalHindergrundAnzeige = 2
        End Select
    End Sub
    ''' <summary>
    ''' Clears the tick images beside the digital colour and font fields; frmSetup_Load calls it
    ''' after the values are loaded.
    ''' </summary>
    Private Sub DigitalUhrHäckchenEntfernen()
        picboxDigitalTextSchriftFarbe.Image = Nothing
        picboxDigitalTextHindergrundFarbe.Image = Nothing
        picboxDigitalTextSchriftart.Image = Nothing
        picboxDigitalHindergrundHintergrundfarbe.Image = Nothing
    End Sub
#End Region


#Region "Anlaoge Uhr"

#Region "Private Var"

#End Region

#Region "Public Var"

    ''' <summary>
    ''' These properties return backing fields; AnalogUhrWerte_Intialsieren loads all of them from
    ''' My.Settings, and AnalogUhrWerteSichernOK overwrites the flags, alarm, sizes and background
    ''' path from the controls.
    ''' </summary>
    Public ReadOnly Property AnalogUhrDatum() As Boolean
        Get
            Return m_AnalogUhrDatum
        End Get
    End Property

    Public ReadOnly Property AnalogUhrStundenstriche() As Boolean
        Get
            Return m_AnalogUhrStundenstriche
        End Get
    End Property

    Public ReadOnly Property AnalogUhrZeigerSchatten() As Boolean
        Get
            Return m_AnalogUhrZeigerSchatten
        End Get
    End Property

    Public ReadOnly Property AnalogUhrSekundenZeiger() As Boolean
        Get
            Return m_AnalogUhrSekundenZeiger
        End Get
    End Property

    ''' <summary>
    ''' The colours, like the text font and colour, are loaded from My.Settings in
    ''' AnalogUhrWerte_Intialsieren; AnalogUhrWerteSichernOK does not assign them.
    ''' </summary>
    Public ReadOnly Property AnalogUhrRahmenFarbe() As Color
        Get
            Return m_AnalogUhrRahmenFarbe
        End Get
    End Property

    Public ReadOnly Property AnalogUhrZiffernblatFarbe() As Color
        Get
            Return m_AnalogUhrZiffernblatFarbe
        End Get
    End Property

    Public ReadOnly Property AnalogUhrMittelpunktFarbe() As Color
        Get
            Return m_AnalogMittelpunktFarbe
        End Get
    End Property

    Public ReadOnly Property AnalogUhrMinutenzeigerFarbe() As Color
        Get
            Return m_AnalogMinutenzeigerFarbe
        End Get
    End Property

    Public ReadOnly Property AnalogUhrStundenzeigerFarbe() As System.Drawing.Color
        Get
            Return m_AnalogStundenzeigerFarbe
        End Get
    End Property

    Public ReadOnly Property AnalogSekundenzeigerFarbe() As Color
        Get
            Return m_AnalogSekundenzeigerFarbe
        End Get
    End Property

    ''' <summary>
    ''' Each of the four quarter-hour flags mirrors one checkbox, chkAnalogAlle15min through
    ''' chkAnalogAlle60min.
    ''' </summary>
    Public ReadOnly Property AnalogAlle15min() As Boolean
        Get
            Return m_AnalogAlle15min
        End Get
    End Property

    Public ReadOnly Property AnalogAlle30min() As Boolean
        Get
            Return m_AnalogAlle30min
        End Get
    End Property

    Public ReadOnly Property AnalogAlle45min() As Boolean
        Get
            Return m_AnalogAlle45min
        End Get
    End Property

    Public ReadOnly Property AnalogAlle60min() As Boolean
        Get
            Return m_AnalogAlle60min
        End Get
    End Property

    ''' <summary>
    ''' Holds the text of txtAnalogAlarm as typed, which the tick handler tests as a file path.
    ''' </summary>
    Public ReadOnly Property AnalogAlarm() As String
        Get
            Return m_AnalogAlarm
        End Get
    End Property

    ''' <summary>
    ''' The thickness and size values come from NumericUpDown.Value, a Decimal, and are handed out
    ''' as Long.
    ''' </summary>
    Public ReadOnly Property AnalogRahmenDicke() As Long
        Get
            Return m_AnalogRahmenDicke
        End Get
    End Property

    Public ReadOnly Property AnalogSekundenzeigerDicke() As Long
        Get
            Return m_AnalogSekundenzeigerDicke
        End Get
    End Property

    Public ReadOnly Property AnalogStundenzeigerDicke() As Long
        Get
            Return m_AnalogStundenzeigerDicke
        End Get
    End Property

    Public ReadOnly Property AnalogMinutenzeigerDicke() As Long
        Get
            Return m_AnalogMinutenzeigerDicke
        End Get
    End Property

    Public ReadOnly Property AnalogMittelpunktGröße() As Long
        Get
            Return m_AnalogMittelpunktGröße
        End Get
    End Property

    ''' <summary>
    ''' Lengths come from a style's ...LängeProzent values or from the spin boxes; Standard sets 90,
    ''' 84 and 75.
    ''' </summary>
    Public ReadOnly Property AnalogSekundenzeigerLänge() As Double
        Get
            Return m_AnalogSekundenzeigerLänge
        End Get
    End Property

    Public ReadOnly Property AnalogMinutenzeigerLänge() As Double
        Get
            Return m_AnalogMinutenzeigerLänge
        End Get
    End Property

    Public ReadOnly Property AnalogStundenzeigerLänge() As Double
        Get
            Return m_AnalogStundenzeigerLänge
        End Get
    End Property

    ''' <summary>
    ''' Holds "none" rather than an empty string when no picture is set.
    ''' </summary>
    Public ReadOnly Property AnalogHindergrundBild() As String
        Get
            Return m_AnalogHindergrundBild
        End Get
    End Property

    Public ReadOnly Property AnalogUhrSchriftart() As Font
        Get
            Return m_AnlogUhrSchriftart
        End Get
    End Property
    Public ReadOnly Property AnalogUhrSchriftfarbe() As Color
        Get
            Return m_AnlogUhrSchriftfarbe
        End Get
    End Property
#End Region


    ''' <summary>
    ''' The two style names go straight to My.Settings, while every other value goes only into its
    ''' backing field.
    ''' </summary>
    Private Sub AnalogUhrWerteSichernOK()
        My.Settings.AnalogUhrUhrStyleRahmen = cmbAnalogEinstellungenStyle.Text
        My.Settings.AnalogUhrFarbSettings = cmbAnalogFarbenStyle.Text
        ' Each If/Else pair copies a checkbox's Checked into its flag, so after this call every
        ' flag matches its box.
        If chkAnalogDatumAnzeigen.Checked = True Then
            m_AnalogUhrDatum = True
        Else
            m_AnalogUhrDatum = False
        End If

        If chkAnalogStundenstricheAnzeigen.Checked = True Then
            m_AnalogUhrStundenstriche = True
        Else
            m_AnalogUhrStundenstriche = False
        End If

        If chkAnalogSekundenZeigerAnzeigen.Checked = True Then
            m_AnalogUhrSekundenZeiger = True
        Else
            m_AnalogUhrSekundenZeiger = False
        End If

        If chkAnalogZeigerSchattenAnzeigen.Checked = True Then
            m_AnalogUhrZeigerSchatten = True
        Else
            m_AnalogUhrZeigerSchatten = False
        End If

        If chkAnalogAlle15min.Checked = True Then
            m_AnalogAlle15min = True
        Else
            m_AnalogAlle15min = False
        End If

        If chkAnalogAlle30min.Checked = True Then
            m_AnalogAlle30min = True
        Else
            m_AnalogAlle30min = False
        End If

        If chkAnalogAlle45min.Checked = True Then
            m_AnalogAlle45min = True
        Else
            m_AnalogAlle45min = False
        End If

        If chkAnalogAlle60min.Checked = True Then
            m_AnalogAlle60min = True
        Else
            m_AnalogAlle60min = False
        End If

        ' The alarm text is copied as typed, whether or not its tick shows that the file exists.
        m_AnalogAlarm = txtAnalogAlarm.Text
        ' Each Value is a Decimal, converted on assignment to the backing field.
        m_AnalogRahmenDicke = nudAnalogRahmenDicke.Value
        m_AnalogSekundenzeigerDicke = nudAnalogSekundenzeigerDicke.Value
        m_AnalogStundenzeigerDicke = nudAnalogStundenzeigerDicke.Value
        m_AnalogMinutenzeigerDicke = nudAnalogMinutenzeigerDicke.Value
        m_AnalogMittelpunktGröße = nudAnalogMittelpunktGröße.Value
        m_AnalogSekundenzeigerLänge = nudAnalogSekundenzeigerLänge.Value
        m_AnalogMinutenzeigerLänge = nudAnalogMinutenzeigerLänge.Value
        m_AnalogStundenzeigerLänge = nudAnalogStundenzeigerLänge.Value
        ' An empty box is stored as "none"; AnalogUhrWerte_Intialsieren treats "none" as no
        ' picture and then does not copy it into the box.
        If txtAnalogHindergrundbild.Text = "" Then
            m_AnalogHindergrundBild = "none"
        Else
            m_AnalogHindergrundBild = txtAnalogHindergrundbild.Text
        End If
    End Sub

    ''' <summary>
    ''' Both combos get "Standard" and "Benutzerdefiniert" first, then one entry per readable style
    ''' file with the matching name and path in the hidden lists; after that the saved values go
    ''' into the fields and controls.
    ''' </summary>
    Private Sub AnalogUhrWerte_Intialsieren()
        lstAnalogFarbenStyles.Items.Clear()
        cmbAnalogEinstellungenStyle.Items.Clear()
        cmbAnalogEinstellungenStyle.Items.Add("Standard")
        cmbAnalogEinstellungenStyle.Items.Add("Benutzerdefiniert")
        lstAnalogEinstellungenStyles.Items.Clear()
        cmbAnalogFarbenStyle.Items.Clear()
        cmbAnalogFarbenStyle.Items.Add("Standard")
        cmbAnalogFarbenStyle.Items.Add("Benutzerdefiniert")

        'Seachr for Storedto Enviorement
        If Directory.Exists(Application.StartupPath & "\Designs\AnalogUhr") = True Then

            ' The .dsng files are size styles and feed cmbAnalogEinstellungenStyle and
            ' lstAnalogEinstellungenStyles.
            Dim strAnalogFiles() As String = Directory.GetFiles(Application.StartupPath & "\Designs\AnalogUhr", "*.dsng")
            For Each strAnalogFile As String In strAnalogFiles
                'Prüft jede Datei in Directory
                Try
                    Dim objDesign As New clsDesignEnginge(strAnalogFile)
                    cmbAnalogEinstellungenStyle.Items.Add(objDesign.Name)
                    Dim tmpitem As ListViewItem = lstAnalogEinstellungenStyles.Items.Add(objDesign.Name)
                    tmpitem.SubItems.Add(strAnalogFile)
                Catch
                End Try
            Next
        End If

        If Directory.Exists(Application.StartupPath & "\Designs\AnalogUhr") = True Then

            ' Because "dsc" has three letters, GetFiles also matches longer extensions that start
            ' with it, such as ".dscx".
            Dim strAnalogFiles() As String = Directory.GetFiles(Application.StartupPath & "\Designs\AnalogUhr", "*.dsc")
            For Each strAnalogFile As String In strAnalogFiles
                'Prüft jede Datei in Directory
                Try
                    Dim objDesign As New clsDesignEnginge(strAnalogFile)
                    cmbAnalogFarbenStyle.Items.Add(objDesign.Name)
                    Dim tmpitem As ListViewItem = lstAnalogFarbenStyles.Items.Add(objDesign.Name)
                    tmpitem.SubItems.Add(strAnalogFile)
                Catch
                End Try
            Next
        End If

        'Search for style
        Dim tmpObject
        ' Selecting the saved size style raises SelectedIndexChanged, which may load that style's
        ' sizes; the assignments from My.Settings further down then overwrite the spin boxes, so
        ' the saved sizes win over the style file.
        For Each tmpObject In cmbAnalogEinstellungenStyle.Items
            If CStr(tmpObject) = My.Settings.AnalogUhrUhrStyleRahmen Then
                cmbAnalogEinstellungenStyle.SelectedItem = tmpObject
                Exit For
            End If
        Next

        'Intialsiert Analog Uhr Farbe Array
        m_AnalogUhrDatum = My.Settings.AnalogUhrDatumInClock
        ' Each flag is read first and then copied into its checkbox, so flag and box agree after
        ' loading.
        If m_AnalogUhrDatum = True Then
            chkAnalogDatumAnzeigen.Checked = True
        Else
            chkAnalogDatumAnzeigen.Checked = False
        End If

        m_AnalogUhrStundenstriche = My.Settings.AnalogUhrStundenstriche
        If m_AnalogUhrStundenstriche = True Then
            chkAnalogStundenstricheAnzeigen.Checked = True
        Else
            chkAnalogStundenstricheAnzeigen.Checked = False
        End If
        m_AnalogUhrSekundenZeiger = My.Settings.AnalogUhrSekundenZeiger
        If m_AnalogUhrSekundenZeiger = True Then
            chkAnalogSekundenZeigerAnzeigen.Checked = True
        Else
            chkAnalogSekundenZeigerAnzeigen.Checked = False
        End If

        m_AnalogUhrZeigerSchatten = My.Settings.AnalogUhrZeigerSchatten
        If m_AnalogUhrZeigerSchatten = True Then
            chkAnalogZeigerSchattenAnzeigen.Checked = True
        Else
            chkAnalogZeigerSchattenAnzeigen.Checked = False
        End If

        m_AnalogUhrRahmenFarbe = My.Settings.AnalogUhrRahmenFarbe
        m_AnalogUhrZiffernblatFarbe = My.Settings.AnalogUhrZiffernblatFarbe
        m_AnalogMittelpunktFarbe = My.Settings.AnalogUhrMittelpunktFarbe
        m_AnalogMinutenzeigerFarbe = My.Settings.AnalogUhrMinutenzeigerFarbe
        m_AnalogStundenzeigerFarbe = My.Settings.AnalogUhrStundenzeigerFarbe
        m_AnalogSekundenzeigerFarbe = My.Settings.AnalogUhrSekundenzeigerFarbe

        m_AnalogAlle15min = My.Settings.AnalogUhrAlle15min
        If m_AnalogAlle15min = True Then
            chkAnalogAlle15min.Checked = True
        Else
            chkAnalogAlle15min.Checked = False
        End If

        m_AnalogAlle30min = My.Settings.AnalogUhrAlle30min
        If m_AnalogAlle30min = True Then
            chkAnalogAlle30min.Checked = True
        Else
            chkAnalogAlle30min.Checked = False
        End If

        m_AnalogAlle45min = My.Settings.AnalogUhrAlle45min
        ' Reads through the AnalogAlle45min property, which returns the field just set.
        If AnalogAlle45min = True Then
            chkAnalogAlle45min.Checked = True
        Else
            chkAnalogAlle45min.Checked = False
        End If

        m_AnalogAlle60min = My.Settings.AnalogUhrAlle60min
        If m_AnalogAlle60min = True Then
            chkAnalogAlle60min.Checked = True
        Else
            chkAnalogAlle60min.Checked = False
        End If

        m_AnalogAlarm = My.Settings.AnalogUhrAlarm
        txtAnalogAlarm.Text = My.Settings.AnalogUhrAlarm

        ' Each assignment raises ValueChanged and clears the matching tick image; a stored value
        ' outside a box's Minimum..Maximum throws ArgumentOutOfRangeException.
        nudAnalogRahmenDicke.Value = My.Settings.AnalogUhrRahmenDicke
        nudAnalogSekundenzeigerDicke.Value = My.Settings.AnalogUhrSekundenzeigerDicke
        nudAnalogStundenzeigerDicke.Value = My.Settings.AnalogUhrStundenzeigerDicke
        nudAnalogMinutenzeigerDicke.Value = My.Settings.AnalogUhrMinutenzeigerDicke
        nudAnalogMittelpunktGröße.Value = My.Settings.AnalogUhrMittelpunktGröße

        nudAnalogSekundenzeigerLänge.Value = My.Settings.AnalogUhrSekundenzeigerLänge
        nudAnalogMinutenzeigerLänge.Value = My.Settings.AnalogUhrMinutenzeigerLänge
        nudAnalogStundenzeigerLänge.Value = My.Settings.AnalogUhrStundenzeigerLänge

        ' For "none" neither the text box nor the checkbox is touched, so they keep what they held
        ' before.
        If My.Settings.AnalogUhrHindergrundbild <> "none" Then
            txtAnalogHindergrundbild.Text = My.Settings.AnalogUhrHindergrundbild
        End If

        If My.Settings.AnalogUhrHindergrundbild <> "none" Then
            chkAnalogHindergrundbild.Checked = True
        End If
        ' The text font and colour are held only in fields; no control shows them here.
        m_AnlogUhrSchriftart = My.Settings.AnalogUhrSchriftart
        m_AnlogUhrSchriftfarbe = My.Settings.AnalogUhrSchriftfarbe

    End Sub

    ''' <summary>
    ''' Clears every analog tick image, for colours, thicknesses, lengths and text alike;
    ''' frmSetup_Load runs it last so loading leaves no marks.
    ''' </summary>
    Private Sub AnalogUhrHäckchenEntfernen()
        picboxAnalogRahmenFarbe.Image = Nothing
        picboxAnalogZiffernblatFarbe.Image = Nothing
        picboxAnalogMittelpunktFarbe.Image = Nothing
        picboxAnalogMinutenzeigerFarbe.Image = Nothing
        picboxAnalogStundenzeigerFarbe.Image = Nothing
        picboxAnalogSekundenzeigerFarbe.Image = Nothing

        picboxAnalogRahmenDicke.Image = Nothing
        picboxAnalogSekundenzeigerDicke.Image = Nothing
        picboxAnalogStundenzeigerDicke.Image = Nothing
        picboxAnalogMinutenzeigerDicke.Image = Nothing
        picboxAnalogMittelpunktGröße.Image = Nothing

        picboxAnalogSekundenzeigerLänge.Image = Nothing
        picboxAnalogMinutenzeigerLänge.Image = Nothing
        picboxAnalogStundenzeigerLänge.Image = Nothing

        picboxAnalogTextSchriftFarbe.Image = Nothing
        picboxAnalogTextSchriftart.Image = Nothing
    End Sub
#End Region

#Region "OK / Cancel / Apply"
#Region "Private Var"
#End Region

#Region "Public Var"
    ''' <summary>
    ''' StartWerte_Intialsieren resets this to False each time the form loads.
    ''' </summary>
    Public ReadOnly Property ÄnderungenGespeichert() As Boolean
        Get
            Return m_ÄnderungenGespeichert
        End Get
    End Property

    ''' <summary>
    ''' Holds a usPluginUhr.Vorgang value as an Integer; StartWerte_Intialsieren sets it to
    ''' Abbrechen.
    ''' </summary>
    Public ReadOnly Property WelcherVorgang() As Integer
        Get
            Return m_WelcherVorgang
        End Get
    End Property
#End Region
#End Region


#Region "Init"
    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any handler or init
    ''' method touches them.
    ''' </summary>
    Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
#End Region

#Region "Private Anmerkungen"
    ''' <summary>
    ''' Resets the saved flag and the mode to Abbrechen before loading both clocks.
    ''' </summary>
    Private Sub StartWerte_Intialsieren()
        m_ÄnderungenGespeichert = False
        m_WelcherVorgang = usPluginUhr.Vorgang.Abbrechen
        DigitalUhrWerte_Intialsieren()
        AnalogUhrWerte_Intialsieren()
    End Sub

    ''' <summary>
    ''' The order matters: btnZurück1_Click runs before the values load, then only the first
    ''' settings panel stays visible, and the tick images are cleared last so nothing set while
    ''' loading leaves a mark.
    ''' </summary>
    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbcPluginUhren.SelectedTab = tpDigitalUhr
        btnZurück1_Click(sender, e)
        StartWerte_Intialsieren()
        pnlEinstellungen1von3.Visible = True
        pnlEinstellungen2von3.Visible = False
        pnlEinstellungen3von3.Visible = False
        DigitalUhrHäckchenEntfernen()
        AnalogUhrHäckchenEntfernen()
    End Sub

    ''' <summary>
    ''' Keeps btnOK's test live: the mark beside each path field shows the tick while its text
    ''' names an existing file, and is hidden otherwise. The dialog, its tabs and the first analog
    ''' page run it as they come into view, so the marks are right before the first tick.
    ''' </summary>
    Private Sub tmrEingabenPrüfen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEingabenPrüfen.Tick, Me.Shown, tbcPluginUhren.Enter, pnlEinstellungen1von3.Paint
        PfadMarkieren(txtDigitalHindergrundbild, picboxDigitalHindergrundbild)
        PfadMarkieren(txtAnalogHindergrundbild, picboxAnalogHindergrundbild)
        PfadMarkieren(txtAnalogAlarm, picboxAnalogAlarm)
    End Sub

    ''' <summary>
    ''' The shared ok image is assigned once, when the box has none, and afterwards only visibility
    ''' changes. File.Exists returns False for an empty or malformed path instead of throwing, so an
    ''' empty text box just hides the mark.
    ''' </summary>
    Private Sub PfadMarkieren(ByVal txtPfad As TextBox, ByVal picboxMarke As PictureBox)
        If picboxMarke.Image Is Nothing Then
            picboxMarke.Image = My.Resources.ok_16_16
        End If
        picboxMarke.Visible = File.Exists(txtPfad.Text)
    End Sub

#Region "Analog Uhr"
    ''' <summary>
    ''' Focusing any size field marks the style as custom. If that selects the "Benutzerdefiniert"
    ''' entry, SelectedIndexChanged runs. Unless a style file carries that name, it finds nothing in
    ''' lstAnalogEinstellungenStyles and leaves the current values untouched.
    ''' </summary>
    Private Sub nudAnalogStundenzeigerDicke_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogStundenzeigerDicke.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    ''' <summary>
    ''' Any new value, whether typed, taken from a style or loaded from the settings, removes this
    ''' field's tick.
    ''' </summary>
    Private Sub nudAnalogStundenzeigerDicke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogStundenzeigerDicke.ValueChanged
        picboxAnalogStundenzeigerDicke.Image = Nothing
    End Sub

    ''' <summary>
    ''' Works like the other Enter handlers: focusing the field switches the size style to
    ''' "Benutzerdefiniert".
    ''' </summary>
    Private Sub nudAnalogMinutenzeigerDicke_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogMinutenzeigerDicke.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub nudAnalogMinutenzeigerDicke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogMinutenzeigerDicke.ValueChanged
        picboxAnalogMinutenzeigerDicke.Image = Nothing
    End Sub

    Private Sub nudAnalogMittelpunktGröße_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogMittelpunktGröße.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub nudAnalogMittelpunktGröße_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogMittelpunktGröße.ValueChanged
        picboxAnalogMittelpunktGröße.Image = Nothing
    End Sub

    Private Sub nudAnalogSekundenzeigerLänge_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogSekundenzeigerLänge.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    ''' <summary>
    ''' The handler's name lacks "Analog", but the Handles clause binds it to
    ''' nudAnalogSekundenzeigerLänge.
    ''' </summary>
    Private Sub nudSekundenzeigerLänge_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogSekundenzeigerLänge.ValueChanged
        picboxAnalogSekundenzeigerLänge.Image = Nothing
    End Sub

    Private Sub nudAnalogRahmenDicke_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogRahmenDicke.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub nudAnalogRahmenDicke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogRahmenDicke.ValueChanged
        picboxAnalogRahmenDicke.Image = Nothing
    End Sub

    Private Sub nudAnalogSekundenzeigerDicke_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogSekundenzeigerDicke.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub nudAnalogSekundenzeigerDicke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogSekundenzeigerDicke.ValueChanged
        picboxAnalogSekundenzeigerDicke.Image = Nothing
    End Sub

    Private Sub nudAnalogMinutenzeigerLänge_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogMinutenzeigerLänge.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub nudAnalogMinutenzeigerLänge_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogMinutenzeigerLänge.ValueChanged
        picboxAnalogMinutenzeigerLänge.Image = Nothing
    End Sub

    Private Sub nudAnalogStundenzeigerLänge_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogStundenzeigerLänge.Enter
        cmbAnalogEinstellungenStyle.Text = "Benutzerdefiniert"
    End Sub

    Private Sub nudAnalogStundenzeigerLänge_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAnalogStundenzeigerLänge.ValueChanged
        picboxAnalogStundenzeigerLänge.Image = Nothing
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' The sender picks the set; the colour set is the default, so only the other two need
    ''' branches.
    ''' </summary>
    Private Sub picboxAnalogFarbeinstellungenLöscheStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picboxAnalogFarbeinstellungenLöscheStyle.Click, picboxAnalogEinstellungenLöscheStyle.Click, picboxDigitalTextLöscheStyle.Click
        ' Each waste bin deletes the style chosen in the combo beside it: colours (.dsc), sizes
        ' (.dsng) or digital text (.dtxt).
        Dim cmbStyle As ComboBox = cmbAnalogFarbenStyle
        ' {0} takes the combo's text; for a colour style named "Nacht" the fallback path is
        ' StartupPath\Designs\AnalogUhr\Nacht.dsc.
        Dim strStyleDatei As String = "AnalogUhr\{0}.dsc"
        Dim lstStyles As ListView = lstAnalogFarbenStyles
        If sender Is picboxAnalogEinstellungenLöscheStyle Then
            cmbStyle = cmbAnalogEinstellungenStyle
            strStyleDatei = "AnalogUhr\{0}.dsng"
            lstStyles = lstAnalogEinstellungenStyles
        ElseIf sender Is picboxDigitalTextLöscheStyle Then
            cmbStyle = cmbDigitalTextFarbenSytle
            strStyleDatei = "DigitalUhr\{0}.dtxt"
            lstStyles = lstDigitalTextStyles
        End If
        ' The two fixed entries have no file behind them, so they are refused before any path is
        ' built.
        If cmbStyle.Text = "Benutzerdefiniert" Or cmbStyle.Text = "Standard" Then
            MessageBox.Show("Diese Styles kann man nicht löschen!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Only Yes goes on; any other answer leaves the file in place.
            If MessageBox.Show("Möchten Sie das Style """ & cmbStyle.Text & """ löschen?", "Style löschen", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim strStylePath As String
                ' The path kept in the hidden list wins, as the file name may differ from the Name
                ' read from it. A style saved since the dialog opened is not listed there yet, so
                ' its path is built from the shown style name.
                strStylePath = Application.StartupPath & "\Designs\" & String.Format(strStyleDatei, cmbStyle.Text)
                For Each tmpStyle As ListViewItem In lstStyles.Items
                    If tmpStyle.Text = cmbStyle.Text Then
                        strStylePath = tmpStyle.SubItems(1).Text.Trim
                        Exit For
                    End If
                Next
                ' A missing file, for example one removed outside the dialog, gets a message, and
                ' the lists stay as they are.
                If File.Exists(strStylePath) = True Then
                    Try
                        File.Delete(strStylePath)
                        ' This rebuilds the style lists of that clock from disk, but it also
                        ' reloads every field, checkbox and size from My.Settings, so unsaved
                        ' edits on its tab are lost. Standard is set afterwards because the
                        ' deleted name is no longer in the list.
                        If cmbStyle Is cmbDigitalTextFarbenSytle Then
                            DigitalUhrWerte_Intialsieren()
                        Else
                            AnalogUhrWerte_Intialsieren()
                        End If
                        ' If this changes the selected index of the analog size combo, its handler
                        ' loads the fixed Standard sizes into the spin boxes.
                        cmbStyle.Text = "Standard"
                    Catch
                        ' Any exception from the delete or from the reload lands here, so this
                        ' message can also appear after the file is already gone but the reload
                        ' failed.
                        MessageBox.Show("Fehler beim löschen der Datei!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    MessageBox.Show("Die Datei wurde nicht gefunden!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub
End Class

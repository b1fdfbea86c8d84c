' Shows a digital and an analog clock on two tab pages and keeps their look in My.Settings. A
' timer tick updates the digital label, repaints the analog box and checks the quarter-hour
' chimes. The Paint handler draws the hands each time over a dial bitmap that it builds once and
' caches in bmp. Settings flow one way: frmSetup, then AnalogUhrSpeichern/DigitalUhrSpeichern into
' My.Settings, then the Laden methods into the m_ fields through property setters, which repaint
' the box. The frmSetup instance is shared by the dialog and by DigitalUhrLaden.
Imports System.Drawing.Drawing2D
Imports System.IO
Public Class usPluginUhr


    ''' <summary>
    ''' Results of the setup dialog, read back from setup.WelcherVorgang in EinstellungenAnzeigen.
    ''' </summary>
    Public Enum Vorgang
        Abbrechen
        OK
        Zurücksetzen
    End Enum
    ''' <summary>
    ''' Cached dial face, used as the picture box background. While it is Nothing the next Paint
    ''' rebuilds it. The AnalogUhrStundenstriche setter is the only code here that resets it.
    ''' </summary>
    Dim bmp As Bitmap = Nothing

    Dim LastAlertMin As Long

    Private m_AnalogUhrAlarm As String


    Private m_DatumInClock As Boolean
    Private m_Stundenstriche As Boolean
    Private m_ZiffernblattFarbe As Color
    Private m_RahmenFarbe As Color


    Private m_StundenzeigerDicke As Long
    Private m_SekundenzeigerDicke As Long
    Private m_RahmenDicke As Long
    Private m_MittelpunktGroesse As Long
    Private m_MinutenzeigerDicke As Long

    ''' <summary>
    ''' Hand lengths as a percentage of the radius. Paint computes length = Width * percent / 200,
    ''' so 100 reaches the edge of the box.
    ''' </summary>
    Private m_SekundenzeigerLängeProzent As Double
    Private m_MinutenzeigerLängeProzent As Double
    Private m_StundenzeigerLängeProzent As Double

    Private m_zeigerschatten As Boolean
    Private m_SekundenZeiger As Boolean
    Private m_MittelpunktFarbe As Color
    Private m_SekundenzeigerFarbe As Color
    Private m_MinutenzeigerFarbe As Color
    Private m_StundenzeigerFarbe As Color
    Private m_Hindergrundbild As String
    ''' <summary>
    ''' When False, Paint treats the background path as relative to Application.StartupPath. Nothing
    ''' in AnalogUhrLaden changes it, so stored paths are used as given.
    ''' </summary>
    Private m_HindergrundbildAbsoluterPfad As Boolean = True
    Private m_AnalogUhrSchriftart As Font


    Private m_AnalogUhrSchrifarbe As Color

    Private m_Alle15min As Boolean
    Private m_Alle30min As Boolean
    Private m_Alle45min As Boolean
    Private m_Alle60min As Boolean

    ''' <summary>
    ''' A single dialog instance that lives as long as the control. Its fields keep their values
    ''' between openings, and DigitalUhrLaden writes into its checkbox.
    ''' </summary>
    Private setup As New frmSetup


    ''' <summary>
    ''' Reads My.Settings directly, not the m_Alle fields. A chime plays only on a tick whose clock
    ''' reading falls in second 0 of minute 15, 30, 45 or 0. If several ticks land in that second,
    ''' it plays for each of them.
    ''' </summary>
    Private Sub AnalogUhrZeitAlarm()
        If My.Settings.AnalogUhrAlarm = "" Then
            Exit Sub
        End If


        ' The four checks are independent. At minute 0 only the 60-minute flag applies, and at
        ' minute 30 only the 30-minute flag.
        If My.Settings.AnalogUhrAlle15min Then
            If Now.Minute = 15 And Now.Second = 0 Then

                ' Once this runs, any later runtime error in this Sub moves on to the next
                ' statement. A missing or unreadable sound file therefore stays silent and raises
                ' nothing.
                On Error Resume Next
                My.Computer.Audio.Play(My.Settings.AnalogUhrAlarm)
            End If
        End If
        If My.Settings.AnalogUhrAlle30min Then
            If Now.Minute = 30 And Now.Second = 0 Then


                On Error Resume Next
                My.Computer.Audio.Play(My.Settings.AnalogUhrAlarm)
            End If
        End If
        If My.Settings.AnalogUhrAlle45min Then
            If Now.Minute = 45 And Now.Second = 0 Then


                On Error Resume Next
                My.Computer.Audio.Play(My.Settings.AnalogUhrAlarm)
            End If
        End If
        If My.Settings.AnalogUhrAlle60min Then
            If Now.Minute = 0 And Now.Second = 0 Then

                On Error Resume Next
                My.Computer.Audio.Play(My.Settings.AnalogUhrAlarm)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on each Invalidate from the timer and from the setters. It takes the hand geometry from
    ''' the current time, builds the dial bitmap if none is cached, then draws in this order: date
    ''' text, hand shadows, hands, centre dot. Later drawing covers earlier drawing.
    ''' </summary>
    Private Sub picboxAnalogUhr_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picboxAnalogUhr.Paint

        ' A local copy, so adding the StartupPath prefix below never changes m_Hindergrundbild.
        Dim hindergrundbild As String = m_Hindergrundbild

        ' The time is read once, so all three hands and the date agree. Minutes carry the seconds
        ' and hours carry the minutes, so the hands sweep smoothly. At 3:30:00 Stunden is 3.5.
        Dim today As DateTime = DateTime.Now
        Dim Sekunden As Double = today.Second
        Dim Minuten As Double = today.Minute + Sekunden / 60.0
        Dim Stunden As Double = today.Hour + Minuten / 60.0


        ' Subtracting 15 turns the zero angle from 3 o'clock to 12 o'clock, and π/30 per second
        ' gives 6°. Screen y grows downward, so 0 s gives sin = -1, which points up. With 45 s the
        ' angle is π and the tip is left of centre. Width 240 at 90 percent gives a 108 px hand.
        ' Both coordinates are centred on Width/2, so the tips match the Height/2 start point only
        ' when the box is square.
        Dim sekundenX As Double = sender.Width / 2 + Math.Cos((Sekunden - 15) * Math.PI / 30) * sender.Width * m_SekundenzeigerLängeProzent / 200
        Dim sekundenY As Double = sender.Width / 2 + Math.Sin((Sekunden - 15) * Math.PI / 30) * sender.Width * m_SekundenzeigerLängeProzent / 200

        Dim penSekundenZeigerfarbe As New Pen(m_SekundenzeigerFarbe)

        Dim minutenX As Double = sender.Width / 2 + Math.Cos((Minuten - 15) * Math.PI / 30) * sender.Width * m_MinutenzeigerLängeProzent / 200
        Dim minutenY As Double = sender.Width / 2 + Math.Sin((Minuten - 15) * Math.PI / 30) * sender.Width * m_MinutenzeigerLängeProzent / 200
        Dim penMinutenZeigerFarbe As New Pen(m_MinutenzeigerFarbe)

        ' Hours use 30° steps (π/6), with 3 subtracted to start at the top. At 3.5 hours the angle
        ' is π/12, so the hand points 15° below the 3 o'clock direction.
        Dim stundenX As Double = sender.Width / 2 + Math.Cos((Stunden - 3) * Math.PI / 6) * sender.Width * m_StundenzeigerLängeProzent / 200
        Dim stundenY As Double = sender.Width / 2 + Math.Sin((Stunden - 3) * Math.PI / 6) * sender.Width * m_StundenzeigerLängeProzent / 200
        Dim penStundenzeigerFarbe As New Pen(m_StundenzeigerFarbe)

        ' Shadows use translucent black (alpha 90) and are one pixel thinner than their hands.
        ' They are drawn 2 px right and down, so the real hand covers most of each shadow.
        Dim SchattenpenSekundenZeigerfarbe As New Pen(Color.FromArgb(90, 0, 0, 0))
        Dim SchattenpenMinutenZeigerfarbe As New Pen(Color.FromArgb(90, 0, 0, 0))
        Dim SchattenpenStundenZeigerfarbe As New Pen(Color.FromArgb(90, 0, 0, 0))


        penSekundenZeigerfarbe.Width = m_SekundenzeigerDicke
        penMinutenZeigerFarbe.Width = m_MinutenzeigerDicke
        penStundenzeigerFarbe.Width = m_StundenzeigerDicke


        ' A thickness of 1 gives a 0-width shadow pen, which GDI+ draws as a one-pixel line.
        SchattenpenSekundenZeigerfarbe.Width = m_SekundenzeigerDicke - 1
        SchattenpenMinutenZeigerfarbe.Width = m_MinutenzeigerDicke - 1
        SchattenpenStundenZeigerfarbe.Width = m_StundenzeigerDicke - 1

        penSekundenZeigerfarbe.StartCap = LineCap.Round
        penSekundenZeigerfarbe.EndCap = LineCap.Round
        penMinutenZeigerFarbe.StartCap = LineCap.Round
        penMinutenZeigerFarbe.EndCap = LineCap.Round
        penStundenzeigerFarbe.StartCap = LineCap.Round
        penStundenzeigerFarbe.EndCap = LineCap.Round


        SchattenpenSekundenZeigerfarbe.StartCap = LineCap.Round
        SchattenpenSekundenZeigerfarbe.EndCap = LineCap.Round
        SchattenpenMinutenZeigerfarbe.StartCap = LineCap.Round
        SchattenpenMinutenZeigerfarbe.EndCap = LineCap.Round
        SchattenpenStundenZeigerfarbe.StartCap = LineCap.Round
        SchattenpenStundenZeigerfarbe.EndCap = LineCap.Round

        'Glättung setzen
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality

        'Bitmap mehrfach erzeugen verhindern
        If bmp Is Nothing Then

            ' The text "none" selects the painted face. Any other value is taken as an image path,
            ' and the painted face is used again if that file does not exist.
            If hindergrundbild = "none" Then

                ' The bitmap takes the box's current size. If the box is resized later, the face
                ' is not rebuilt until bmp is reset.
                bmp = New Bitmap(CInt(sender.Width), CInt(sender.Height))
                Dim g As Graphics = Graphics.FromImage(bmp)


                ' The outer ellipse is inset 1 px so its edge stays inside the bitmap. The inner
                ' one is inset by m_RahmenDicke + 1, which leaves a ring m_RahmenDicke px wide. Width
                ' 240 and frame thickness 5 give a dial at (6, 6) sized 228 x 228.
                Dim pinsel As New SolidBrush(m_RahmenFarbe)
                g.FillEllipse(pinsel, 1, 1, sender.Width - 2, sender.Height - 2)
                pinsel.Color = m_ZiffernblattFarbe
                g.FillEllipse(pinsel, m_RahmenDicke + 1, m_RahmenDicke + 1, sender.Width - ((m_RahmenDicke + 1) * 2), sender.Height - ((m_RahmenDicke + 1) * 2))
                If m_Stundenstriche Then

                    'Bild manipulieren
                    'Stunden Die dicken striche
                    For stunde As Long = 0 To 12 Step 3

                        ' Step 3 runs stunde through 0, 3, 6, 9, 12, and 12 lands on the same spot
                        ' as 0. The thick marks run from 98 to 80 percent of the radius; for width
                        ' 240 that is 117.6 px to 96 px from the centre.
                        Dim aussenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                        Dim aussenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                        Dim innenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 80 / 200
                        Dim innenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 80 / 200
                        Dim Strich As New Pen(Color.Black)
                        Strich.Width = 4
                        Strich.EndCap = LineCap.Round
                        g.DrawLine(Strich, CLng(aussenX), CLng(aussenY), CLng(innenX), CLng(innenY))
                        Strich.Dispose()
                    Next stunde
                    ' Step 1 draws thin marks at all 13 values from 0 to 12, on top of the thick
                    ' ones as well. They run from 98 to 85 percent of the radius, which is 117.6
                    ' px to 102 px for width 240. CLng rounds each end to a whole pixel.
                    For stunde As Long = 0 To 12 Step 1

                        Dim aussenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                        Dim aussenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                        Dim innenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 85 / 200
                        Dim innenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 85 / 200
                        Dim Strich As New Pen(Color.Black)
                        Strich.Width = 2
                        Strich.EndCap = LineCap.Round
                        g.DrawLine(Strich, CLng(aussenX), CLng(aussenY), CLng(innenX), CLng(innenY))
                        Strich.Dispose()
                    Next stunde
                End If
                pinsel.Dispose()
                g.Dispose()

            Else

                'Bild manipulieren
                If Not m_HindergrundbildAbsoluterPfad Then
                    ' Only a path relative to the program folder gets the prefix. "img\a.png"
                    ' becomes StartupPath\img\a.png.
                    hindergrundbild = Application.StartupPath & "\" & hindergrundbild
                End If

                If File.Exists(hindergrundbild) Then
                    Dim bild As Image = Image.FromFile(Path.GetFullPath(hindergrundbild))
                    ' GetThumbnailImage scales the image to exactly the box size and ignores its
                    ' aspect ratio. The source image is disposed right away, since only the scaled
                    ' copy is kept.
                    bmp = bild.GetThumbnailImage(sender.Width, sender.Height, Nothing, IntPtr.Zero)
                    bild.Dispose()
                Else
                    ' The fallback when the file is missing. It repeats the "none" drawing, so a
                    ' change to one branch has to be made in both.
                    bmp = New Bitmap(CInt(sender.Width), CInt(sender.Height))
                    Dim g As Graphics = Graphics.FromImage(bmp)
                    Dim pinsel As New SolidBrush(m_RahmenFarbe)
                    g.FillEllipse(pinsel, 1, 1, sender.Width - 2, sender.Height - 2)
                    pinsel.Color = m_ZiffernblattFarbe
                    g.FillEllipse(pinsel, m_RahmenDicke + 1, m_RahmenDicke + 1, sender.Width - ((m_RahmenDicke + 1) * 2), sender.Height - ((m_RahmenDicke + 1) * 2))

                    If m_Stundenstriche Then

                        For stunde As Long = 0 To 12 Step 3

                            Dim aussenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                            Dim aussenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                            Dim innenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 80 / 200
                            Dim innenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 80 / 200
                            Dim Strich As New Pen(Color.Black)
                            Strich.Width = 4
                            Strich.EndCap = LineCap.Round
                            g.DrawLine(Strich, CLng(aussenX), CLng(aussenY), CLng(innenX), CLng(innenY))
                            Strich.Dispose()
                        Next stunde
                        For stunde As Long = 0 To 12 Step 1

                            Dim aussenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                            Dim aussenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 98 / 200
                            Dim innenX As Double = sender.Width / 2 + Math.Cos((stunde - 3) * Math.PI / 6) * sender.Width * 85 / 200
                            Dim innenY As Double = sender.Width / 2 + Math.Sin((stunde - 3) * Math.PI / 6) * sender.Width * 85 / 200
                            Dim Strich As New Pen(Color.Black)
                            Strich.Width = 2
                            Strich.EndCap = LineCap.Round
                            g.DrawLine(Strich, CLng(aussenX), CLng(aussenY), CLng(innenX), CLng(innenY))
                            Strich.Dispose()
                        Next stunde

                    End If
                    pinsel.Dispose()
                    g.Dispose()
                End If
            End If
            ' The face replaced after a reload is released once the new one is built.
            If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        End If

        ' Assigned on every paint. After the first build this is the same cached object, so no new
        ' image is created per tick.
        sender.BackgroundImage = bmp


        ' The date and weekday are drawn on e.Graphics each paint, not into bmp, so they follow
        ' date changes without a rebuild.
        If m_DatumInClock Then


            ' Indexed by DayOfWeek, which counts from Sunday = 0, so the array has to start with
            ' Sonntag.
            Dim tagederwoche As String() = {"Sonntag", "Montag", "Dienstag", "Mittwoch", "Donnerstag", "Freitag", "Samstag"}
            Dim datum As String = today.ToShortDateString
            Dim tag As String = tagederwoche(today.DayOfWeek)
            Dim stringgroesse As System.Drawing.SizeF = e.Graphics.MeasureString(datum, m_AnalogUhrSchriftart)
            Dim stringlinks As Long

            ' Centred horizontally and then moved 5 px right. Assigning the Double to a Long
            ' rounds it to a whole pixel.
            stringlinks = ((sender.Width - stringgroesse.Width) / 2) + 5


            ' The date sits one fifth of the height below the middle, and the weekday (next block)
            ' Height/14 below it. With height 240 and a 20 px line, the date top is 110 + 48 = 158
            ' and the weekday top is about 127.
            Dim stringoben As Long = (sender.Height - stringgroesse.Height) / 2 + sender.height / 5
            Dim brushDatum As SolidBrush = New SolidBrush(Color.Black)

            brushDatum.Color = m_AnalogUhrSchrifarbe

            e.Graphics.DrawString(datum, m_AnalogUhrSchriftart, brushDatum, stringlinks, stringoben)


            stringgroesse = e.Graphics.MeasureString(tag, m_AnalogUhrSchriftart)
            stringlinks = ((sender.Width - stringgroesse.Width) / 2) + 5
            stringoben = (sender.Height - stringgroesse.Height) / 2 + sender.Height / 14

            e.Graphics.DrawString(tag, m_AnalogUhrSchriftart, brushDatum, stringlinks, stringoben)
            brushDatum.Dispose()
        End If

        ' Shadows come before the hands so the hands cover them. The second-hand shadow is only
        ' drawn when the second hand itself is shown.
        If m_zeigerschatten Then
            If m_SekundenZeiger Then
                e.Graphics.DrawLine(SchattenpenSekundenZeigerfarbe, CLng(sender.Width / 2) + 2, CLng(sender.height / 2) + 2, CLng(sekundenX) + 2, CLng(sekundenY) + 2)
            End If

            e.Graphics.DrawLine(SchattenpenMinutenZeigerfarbe, CLng(sender.Width / 2) + 2, CLng(sender.height / 2) + 2, CLng(minutenX) + 2, CLng(minutenY) + 2)
            e.Graphics.DrawLine(SchattenpenStundenZeigerfarbe, CLng(sender.Width / 2) + 2, CLng(sender.height / 2) + 2, CLng(stundenX) + 2, CLng(stundenY) + 2)
        End If

        ' The second hand is optional. The minute and hour hands are always drawn.
        If m_SekundenZeiger Then
            e.Graphics.DrawLine(penSekundenZeigerfarbe, CLng(sender.Width / 2), CLng(sender.height / 2), CLng(sekundenX), CLng(sekundenY))
        End If


        ' The hour hand is drawn after the minute hand, so it lies on top where the two cross.
        e.Graphics.DrawLine(penMinutenZeigerFarbe, CLng(sender.Width / 2), CLng(sender.height / 2), CLng(minutenX), CLng(minutenY))
        e.Graphics.DrawLine(penStundenzeigerFarbe, CLng(sender.Width / 2), CLng(sender.height / 2), CLng(stundenX), CLng(stundenY))

        ' The dot is centred with radius m_MittelpunktGroesse. Width 240 and size 4 give an 8 x 8
        ' circle at (116, 116).
        Dim brushMittelpunkt As New SolidBrush(m_MittelpunktFarbe)
        e.Graphics.FillEllipse(brushMittelpunkt, sender.Width / 2 - m_MittelpunktGroesse, sender.Height / 2 - m_MittelpunktGroesse, (m_MittelpunktGroesse * 2), (m_MittelpunktGroesse * 2))

        ' Pens and brushes are created on every paint and released here. The Font and the cached
        ' bmp belong to the control and are kept.
        penSekundenZeigerfarbe.Dispose()
        penMinutenZeigerFarbe.Dispose()
        penStundenzeigerFarbe.Dispose()
        SchattenpenSekundenZeigerfarbe.Dispose()
        SchattenpenMinutenZeigerfarbe.Dispose()
        SchattenpenStundenZeigerfarbe.Dispose()
        brushMittelpunkt.Dispose()

    End Sub

    ''' <summary>
    ''' Entering a tab stores which clock was last shown and saves at once, so the choice is kept
    ''' across restarts.
    ''' </summary>
    Private Sub tpDigitalUhr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpDigitalUhr.Enter
        My.Settings.TabPageDirekt = False
        My.Settings.Save()
    End Sub

    Private Sub tpAnalogUhr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpAnalogUhr.Enter
        My.Settings.TabPageDirekt = True
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Fires when the tab control's TabIndex property changes, not on selection. It reselects the
    ''' tab stored by the two Enter handlers.
    ''' </summary>
    Private Sub tbcUhren_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcUhren.TabIndexChanged
        If My.Settings.TabPageDirekt Then
            tbcUhren.SelectTab(tpAnalogUhr)
        Else
            tbcUhren.SelectTab(tpDigitalUhr)
        End If
    End Sub

#Region "Eigenschaftsnamen"

    ''' <summary>
    ''' The Try only wraps a field read. A Nothing font set here reaches MeasureString and
    ''' DrawString in Paint unchanged.
    ''' </summary>
    Private Property AnalogUhrSchriftart() As Font
        Get
            Try
                Return m_AnalogUhrSchriftart
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Get
        Set(ByVal value As Font)
            m_AnalogUhrSchriftart = value
        End Set
    End Property
    Private Property AnalogUhrSchrifarbe() As Color
        Get
            Return m_AnalogUhrSchrifarbe
        End Get
        Set(ByVal value As Color)
            m_AnalogUhrSchrifarbe = value
        End Set
    End Property


    ''' <summary>
    ''' A String-typed property over a Boolean field. Values go through VB's implicit String/Boolean
    ''' conversion in both directions, so an assigned value has to convert to a Boolean.
    ''' </summary>
    Private Property AnalogUhrDatumInClock() As String
        Get
            Return m_DatumInClock
        End Get
        Set(ByVal value As String)
            m_DatumInClock = value
            Me.picboxAnalogUhr.Invalidate()

        End Set
    End Property
    ''' <summary>
    ''' Also String over Boolean. Clearing bmp makes the next Paint rebuild the face. AnalogUhrLaden
    ''' always sets this property, so every settings load redraws the dial with the current colours
    ''' and frame thickness.
    ''' </summary>
    Private Property AnalogUhrStundenstriche() As String
        Get
            Return m_Stundenstriche
        End Get
        Set(ByVal value As String)
            bmp = Nothing
            m_Stundenstriche = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Trims the path and repaints, but does not clear bmp. A new image shows only once the cached
    ''' face is rebuilt.
    ''' </summary>
    Private Property AnalogUhrHindergrundbild() As String
        Get
            Return m_Hindergrundbild
        End Get
        Set(ByVal value As String)
            m_Hindergrundbild = value.Trim

            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrZeigerschatten() As Boolean
        Get
            Return m_zeigerschatten
        End Get
        Set(ByVal value As Boolean)
            m_zeigerschatten = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrSekundenZeiger() As Boolean
        Get
            Return m_SekundenZeiger
        End Get
        Set(ByVal value As Boolean)
            m_SekundenZeiger = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrHindergrundbildAbsoluterPfad() As Boolean
        Get
            Return m_HindergrundbildAbsoluterPfad
        End Get
        Set(ByVal value As Boolean)
            m_HindergrundbildAbsoluterPfad = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property


    Private Property AnalogUhrZiffernblatFarbe() As Color
        Get
            Return m_ZiffernblattFarbe
        End Get
        Set(ByVal value As Color)
            m_ZiffernblattFarbe = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrMittelpunktFarbe() As Color
        Get
            Return m_MittelpunktFarbe
        End Get
        Set(ByVal value As Color)
            m_MittelpunktFarbe = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrSekundenzeigerFarbe() As Color
        Get
            Return m_SekundenzeigerFarbe
        End Get
        Set(ByVal value As Color)
            m_SekundenzeigerFarbe = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrMinutenzeigerFarbe() As Color
        Get
            Return m_MinutenzeigerFarbe
        End Get
        Set(ByVal value As Color)
            m_MinutenzeigerFarbe = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrStundenzeigerFarbe() As Color
        Get
            Return m_StundenzeigerFarbe
        End Get
        Set(ByVal value As Color)
            m_StundenzeigerFarbe = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Negative values are ignored and the old thickness is kept. 0 is accepted and gives a face
    ''' with no visible frame ring.
    ''' </summary>
    Private Property AnalogUhrRahmenDicke() As Long
        Get
            Return m_RahmenDicke
        End Get
        Set(ByVal value As Long)
            If value > -1 Then
                m_RahmenDicke = value
                Me.picboxAnalogUhr.Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same rule as the frame thickness: negative values are ignored and 0 hides the centre dot.
    ''' </summary>
    Private Property AnalogUhrMittelpunktGroesse() As Long
        Get
            Return m_MittelpunktGroesse
        End Get
        Set(ByVal value As Long)
            If value > -1 Then
                m_MittelpunktGroesse = value
                Me.picboxAnalogUhr.Invalidate()
            End If
        End Set
    End Property
    Private Property AnalogUhrSekundenzeigerDicke() As Long
        Get
            Return m_SekundenzeigerDicke
        End Get
        Set(ByVal value As Long)
            m_SekundenzeigerDicke = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrMinutenzeigerDicke() As Long
        Get
            Return m_MinutenzeigerDicke
        End Get
        Set(ByVal value As Long)
            m_MinutenzeigerDicke = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrStundenzeigerDicke() As Long
        Get
            Return m_StundenzeigerDicke
        End Get
        Set(ByVal value As Long)
            m_StundenzeigerDicke = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrSekundenzeigerLängeProzent() As Double
        Get
            Return m_SekundenzeigerLängeProzent
        End Get
        Set(ByVal value As Double)
            m_SekundenzeigerLängeProzent = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrMinutenzeigerLängeProzent() As Double
        Get
            Return m_MinutenzeigerLängeProzent
        End Get
        Set(ByVal value As Double)
            m_MinutenzeigerLängeProzent = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Declared as Long over a Double field, so each assignment is rounded to a whole percent
    ''' before it is stored. 62.5 becomes 62 under VB's round-half-to-even rule.
    ''' </summary>
    Private Property AnalogUhrStundenzeigerLängeProzent() As Long
        Get
            Return m_StundenzeigerLängeProzent
        End Get
        Set(ByVal value As Long)
            m_StundenzeigerLängeProzent = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    Private Property AnalogUhrRahmenFarbe() As Color
        Get
            Return m_RahmenFarbe
        End Get
        Set(ByVal value As Color)
            m_RahmenFarbe = value
            Me.picboxAnalogUhr.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Stores the flag and does not repaint, since nothing is drawn for it.
    ''' </summary>
    Private Property AnalogUhrAlle15min() As Boolean
        Get
            Return m_Alle15min
        End Get
        Set(ByVal value As Boolean)
            m_Alle15min = value
        End Set
    End Property
    Private Property AnalogUhrAlle30min() As Boolean
        Get
            Return m_Alle30min
        End Get
        Set(ByVal value As Boolean)
            m_Alle30min = value
        End Set
    End Property
    Private Property AnalogUhrAlle45min() As Boolean
        Get
            Return m_Alle45min
        End Get
        Set(ByVal value As Boolean)
            m_Alle45min = value
        End Set
    End Property
    Private Property AnalogUhrAlle60min() As Boolean
        Get
            Return m_Alle60min
        End Get
        Set(ByVal value As Boolean)
            m_Alle60min = value
        End Set
    End Property
    Private Property AnalogUhrAlarm() As String
        Get
            Return m_AnalogUhrAlarm
        End Get
        Set(ByVal value As String)
            m_AnalogUhrAlarm = value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' The second assignment overwrites the first, so the position comes from the tab control's
    ''' outer width. Width 300 with a 120 px label gives Left = 90.
    ''' </summary>
    Private Sub DigitalUhrZentrieren()
        With lblDigitalUhr
            .Left = (tbcUhren.ClientRectangle.Width - .Width) / 2
            .Left = tbcUhren.Width / 2 - .Width / 2
        End With
    End Sub

    ''' <summary>
    ''' Each tick moves the whole display forward. The label shows 24-hour HH:mm, the analog box
    ''' repaints, and the chime check runs, so how often the chimes are checked depends on the timer
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        'Digitaluhr
        lblDigitalUhr.Text = Now.ToString("HH:mm")

        'Analoguhr
        Me.picboxAnalogUhr.Invalidate()

        AnalogUhrZeitAlarm()
    End Sub

    ''' <summary>
    ''' UserPaint is set before InitializeComponent, so the style is already in place when the child
    ''' controls are created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.SetStyle(ControlStyles.UserPaint, True)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The Update flag makes Upgrade run only once. Upgrade brings in values stored by the
    ''' application's previous version, and the flag is then saved as True. Loading comes after
    ''' this, so it reads the upgraded values.
    ''' </summary>
    Public Sub usPluginUhr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not My.Settings.Update Then
            My.Settings.Upgrade()
            My.Settings.Update = True
            My.Settings.Save()
        End If
        EinstellungenLaden()
    End Sub

    ''' <summary>
    ''' Blocks until the modal dialog closes, then acts on setup.WelcherVorgang. Abbrechen does
    ''' nothing. OK saves and reloads only if the dialog reports saved changes. Zurücksetzen
    ''' restores the settings defaults and reloads without saving the dialog values.
    ''' </summary>
    Public Sub EinstellungenAnzeigen(Optional ByVal Parameter() As Object = Nothing)
        'Einstellungsdialog wird aufgerufen
        setup.ShowDialog()
        'Änderungen übernehmen:

        If Not setup.WelcherVorgang = Vorgang.Abbrechen Then

            ' Save has to come before load. EinstellungenLaden reads only My.Settings, so without
            ' the save the dialog values would never show.
            If setup.ÄnderungenGespeichert Then
                If setup.WelcherVorgang = Vorgang.OK Then
                    'es wurden Änderungen durchgeführt
                    EinstellungenSpeichern()

                    EinstellungenLaden()


                End If
            End If

            ' Reset replaces every setting with its default, and this reset state is persisted by
            ' the next Save call made anywhere in the class.
            If setup.WelcherVorgang = Vorgang.Zurücksetzen Then

                My.Settings.Reset()
                EinstellungenLaden()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each part calls My.Settings.Save itself, so the digital values are on disk before the analog
    ''' ones are written.
    ''' </summary>
    Private Sub EinstellungenSpeichern()
        'Digitaluhr
        DigitalUhrSpeichern()

        'AnalogUhr
        AnalogUhrSpeichern()
    End Sub
    Private Sub EinstellungenLaden()
        'DigitalUhr
        DigitalUhrLaden()

        'AnalogUhr
        AnalogUhrLaden()
    End Sub

    ''' <summary>
    ''' Applies font, colours, background image and layout to the digital tab from My.Settings, then
    ''' centres the label against the tab control.
    ''' </summary>
    Private Sub DigitalUhrLaden()
        lblDigitalUhr.Font = My.Settings.DigitalSchriftart
        lblDigitalUhr.ForeColor = My.Settings.DigitalSchriftfarbe
        lblDigitalUhr.BackColor = My.Settings.DigitalHintergrundfarbe

        tpDigitalUhr.BackColor = My.Settings.DigitalHindergrundHintergrundfarbe


        ' The image is set only when the path is not empty and the file exists. A missing file
        ' leaves the current image in place unless the checkbox test below clears it.
        If Not My.Settings.DigitalHintergrundBild = "" Then
            If File.Exists(My.Settings.DigitalHintergrundBild) Then
                setup.chkDigitaHintergrundbild.Checked = True
                tpDigitalUhr.BackgroundImage = Image.FromFile(Path.GetFullPath(My.Settings.DigitalHintergrundBild))
            End If
        Else
            tpDigitalUhr.BackgroundImage = Nothing
            tpDigitalUhr.Refresh()
        End If
        ' The setup checkbox decides in the end. Because the code above only ever sets it to True,
        ' once it is checked it stays checked for later loads unless the dialog clears it.
        If Not setup.chkDigitaHintergrundbild.Checked Then
            tpDigitalUhr.BackgroundImage = Nothing
        End If
        ' 0 tiles, 1 stretches and 2 zooms the image. Any other value leaves the previous layout
        ' unchanged.
        Select Case My.Settings.DigitalHindergrundWert
            Case 0
                tpDigitalUhr.BackgroundImageLayout = ImageLayout.Tile
            Case 1
                tpDigitalUhr.BackgroundImageLayout = ImageLayout.Stretch
            Case 2
                tpDigitalUhr.BackgroundImageLayout = ImageLayout.Zoom
        End Select
        DigitalUhrZentrieren()
    End Sub

    ''' <summary>
    ''' Copies every digital value from the dialog, including its saved-changes flag, and writes
    ''' them all in one Save.
    ''' </summary>
    Private Sub DigitalUhrSpeichern()
        My.Settings.DigitalSchriftfarbe = setup.DigitalSchriftFarbe
        My.Settings.DigitalHintergrundfarbe = setup.DigitalHintergrundFarbe
        My.Settings.DigitalSchriftart = setup.DigitalSchriftart
        My.Settings.DigitalHintergrundBild = setup.DigitalHintergrundBild
        My.Settings.DigitalHindergrundWert = setup.DigitalHindergrundAnzeige
        My.Settings.ÄnderungenGespeichert = setup.ÄnderungenGespeichert
        My.Settings.DigitalHindergrundHintergrundfarbe = setup.DigitalHindergrundHintergrundfarbe
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Each assignment goes through a property setter, so most of them trigger a repaint. Painting
    ''' happens later on the message loop, by which time all fields are set.
    ''' </summary>
    Private Sub AnalogUhrLaden()

        AnalogUhrDatumInClock = My.Settings.AnalogUhrDatumInClock
        ' This setter clears bmp, so the face is rebuilt with the colours and frame thickness
        ' loaded around it.
        AnalogUhrStundenstriche = My.Settings.AnalogUhrStundenstriche
        AnalogUhrSekundenZeiger = My.Settings.AnalogUhrSekundenZeiger
        AnalogUhrZeigerschatten = My.Settings.AnalogUhrZeigerSchatten
        AnalogUhrRahmenFarbe = My.Settings.AnalogUhrRahmenFarbe
        AnalogUhrZiffernblatFarbe = My.Settings.AnalogUhrZiffernblatFarbe
        AnalogUhrMittelpunktFarbe = My.Settings.AnalogUhrMittelpunktFarbe
        AnalogUhrMinutenzeigerFarbe = My.Settings.AnalogUhrMinutenzeigerFarbe
        AnalogUhrStundenzeigerFarbe = My.Settings.AnalogUhrStundenzeigerFarbe
        AnalogUhrSekundenzeigerFarbe = My.Settings.AnalogUhrSekundenzeigerFarbe



        AnalogUhrAlle15min = My.Settings.AnalogUhrAlle15min
        AnalogUhrAlle30min = My.Settings.AnalogUhrAlle30min
        AnalogUhrAlle45min = My.Settings.AnalogUhrAlle45min
        AnalogUhrAlle60min = My.Settings.AnalogUhrAlle60min
        AnalogUhrAlarm = My.Settings.AnalogUhrAlarm


        ' The frame thickness and centre size setters drop negative stored values and keep the
        ' previous field values.
        AnalogUhrRahmenDicke = My.Settings.AnalogUhrRahmenDicke
        AnalogUhrSekundenzeigerDicke = My.Settings.AnalogUhrSekundenzeigerDicke
        AnalogUhrStundenzeigerDicke = My.Settings.AnalogUhrStundenzeigerDicke
        AnalogUhrMinutenzeigerDicke = My.Settings.AnalogUhrMinutenzeigerDicke
        AnalogUhrMittelpunktGroesse = My.Settings.AnalogUhrMittelpunktGröße

        AnalogUhrSekundenzeigerLängeProzent = My.Settings.AnalogUhrSekundenzeigerLänge

        AnalogUhrMinutenzeigerLängeProzent = My.Settings.AnalogUhrMinutenzeigerLänge
        AnalogUhrStundenzeigerLängeProzent = My.Settings.AnalogUhrStundenzeigerLänge

        ' An empty setting is replaced by the default face image under StartupPath\Plugins\img.
        ' That path is saved back, so later loads take the Else branch.
        If My.Settings.AnalogUhrHindergrundbild = "" Then
            AnalogUhrHindergrundbild = Application.StartupPath & "\" & "Plugins\img\" & "ziffernblatt.png"
            My.Settings.AnalogUhrHindergrundbild = AnalogUhrHindergrundbild
            My.Settings.Save()
        Else
            AnalogUhrHindergrundbild = My.Settings.AnalogUhrHindergrundbild
        End If

        ' The font and text colour setters do not repaint. They take effect on the next timer
        ' tick.
        AnalogUhrSchriftart = My.Settings.AnalogUhrSchriftart
        AnalogUhrSchrifarbe = My.Settings.AnalogUhrSchriftfarbe

    End Sub

    ''' <summary>
    ''' Copies every analog value from the dialog into My.Settings, including the chime flags and
    ''' sound path read by AnalogUhrZeitAlarm. Nothing takes effect until AnalogUhrLaden reads it
    ''' back.
    ''' </summary>
    Private Sub AnalogUhrSpeichern()
        My.Settings.AnalogUhrDatumInClock = setup.AnalogUhrDatum
        My.Settings.AnalogUhrStundenstriche = setup.AnalogUhrStundenstriche
        My.Settings.AnalogUhrSekundenZeiger = setup.AnalogUhrSekundenZeiger
        My.Settings.AnalogUhrZeigerSchatten = setup.AnalogUhrZeigerSchatten
        My.Settings.AnalogUhrRahmenFarbe = setup.AnalogUhrRahmenFarbe
        My.Settings.AnalogUhrZiffernblatFarbe = setup.AnalogUhrZiffernblatFarbe
        My.Settings.AnalogUhrMittelpunktFarbe = setup.AnalogUhrMittelpunktFarbe
        My.Settings.AnalogUhrMinutenzeigerFarbe = setup.AnalogUhrMinutenzeigerFarbe
        My.Settings.AnalogUhrStundenzeigerFarbe = setup.AnalogUhrStundenzeigerFarbe
        My.Settings.AnalogUhrSekundenzeigerFarbe = setup.AnalogSekundenzeigerFarbe
        My.Settings.AnalogUhrAlle15min = setup.AnalogAlle15min
        My.Settings.AnalogUhrAlle30min = setup.AnalogAlle30min
        My.Settings.AnalogUhrAlle45min = setup.AnalogAlle45min
        My.Settings.AnalogUhrAlle60min = setup.AnalogAlle60min
        My.Settings.AnalogUhrAlarm = setup.AnalogAlarm
        My.Settings.AnalogUhrRahmenDicke = setup.AnalogRahmenDicke
        My.Settings.AnalogUhrSekundenzeigerDicke = setup.AnalogSekundenzeigerDicke
        My.Settings.AnalogUhrStundenzeigerDicke = setup.AnalogStundenzeigerDicke
        My.Settings.AnalogUhrMinutenzeigerDicke = setup.AnalogMinutenzeigerDicke
        My.Settings.AnalogUhrMittelpunktGröße = setup.AnalogMittelpunktGröße
        My.Settings.AnalogUhrSekundenzeigerLänge = setup.AnalogSekundenzeigerLänge
        My.Settings.AnalogUhrMinutenzeigerLänge = setup.AnalogMinutenzeigerLänge
        My.Settings.AnalogUhrStundenzeigerLänge = setup.AnalogStundenzeigerLänge
        My.Settings.AnalogUhrHindergrundbild = setup.AnalogHindergrundBild

        My.Settings.AnalogUhrSchriftart = setup.AnalogUhrSchriftart
        My.Settings.AnalogUhrSchriftfarbe = setup.AnalogUhrSchriftfarbe
        ' A single Save at the end persists all analog values together.
        My.Settings.Save()

    End Sub

End Class

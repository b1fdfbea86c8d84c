' Holds one clock design as text fields: analog colours, analog sizes and hand lengths, and
' digital colours and font. The constructor fills them either from a file or from My.Settings, and
' the properties convert between the stored strings and Color, Long, Double or Font on every
' access. A file holds the name line and then the lines of one group, chosen by extension: .dsc
' for colours, .dsng for sizes, .dtxt for the digital display. Save writes that same layout back
' in the same order, so a saved file loads line for line, while fields of the other groups stay
' Nothing after a file load.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO

Public Class clsDesignEnginge
    ''' <summary>
    ''' Set only from the first file line or through Name; the settings branch of the constructor
    ''' leaves it Nothing.
    ''' </summary>
    Private m_name As String
    ''' <summary>
    ''' Colours are kept as the decimal text of a 32-bit ARGB value, e.g. opaque red (A=255, R=255,
    ''' G=0, B=0) gives ToArgb = -65536, stored as "-65536".
    ''' </summary>
    Private m_AnalogUhrRahmenFarbe As String
    Private m_AnalogUhrZiffernblatFarbe As String
    Private m_AnalogUhrMittelpunktFarbe As String
    Private m_AnalogUhrMinutenzeigerFarbe As String
    Private m_AnalogUhrStundenzeigerFarbe As String
    Private m_AnalogUhrSekundenzeigerFarbe As String
    ''' <summary>
    ''' Sizes and hand percentages are also text; the Long and Double properties below convert them
    ''' implicitly on each Get and Set, which needs Option Strict Off.
    ''' </summary>
    Private m_AnalogUhrRahmenDicke As String
    Private m_AnalogUhrSekundenzeigerDicke As String
    Private m_AnalogUhrStundenzeigerDicke As String
    Private m_AnalogUhrMinutenzeigerDicke As String
    Private m_AnalogUhrMittelpunktGroesse As String
    Private m_AnalogUhrSekundenzeigerLängeProzent As String
    Private m_AnalogUhrMinutenzeigerLängeProzent As String
    Private m_AnalogUhrStundenzeigerLängeProzent As String
    Private m_DigitalSchriftFarbe As String
    Private m_DigitalHintergrundFarbe As String
    ''' <summary>
    ''' Holds the string form that the Font TypeConverter reads and writes.
    ''' </summary>
    Private m_DigitalSchriftart As String
    ''' <summary>
    ''' Shared by both DigitalUhrSchriftart accessors and fetched again on each access.
    ''' </summary>
    Private tc As TypeConverter

    ''' <summary>
    ''' "&lt;NONE&gt;" marks that no file was given; a named file that does not exist also falls
    ''' through to the settings branch, with no error.
    ''' </summary>
    Public Sub New(Optional ByVal FN As String = "<NONE>")
        If FN <> "<NONE>" And File.Exists(FN) Then
            ' FileShare.None keeps other opens of the file out until the Finally block closes it.
            Dim objFs As New FileStream(FN, FileMode.Open, FileAccess.Read, FileShare.None)
            Dim r As New StreamReader(objFs)
            Try
                ' The first line is always the name, whatever the extension. Each further ReadLine
                ' needs its line: in a file shorter than its group, Trim runs on the Nothing
                ' returned at end of file and throws, and Finally still closes the file.
                m_name = r.ReadLine.Trim
                ' The extension is the text after the last dot, lowercased and trimmed, so
                ' "Blau.DSC" matches "dsc"; with no dot LastIndexOf gives -1, the whole name is
                ' compared, and an unknown extension reads only the name line.
                If FN.Substring(FN.LastIndexOf(".") + 1).ToLower.Trim = "dsc" Then
                    m_AnalogUhrRahmenFarbe = r.ReadLine.Trim
                    m_AnalogUhrZiffernblatFarbe = r.ReadLine.Trim
                    m_AnalogUhrMittelpunktFarbe = r.ReadLine.Trim
                    m_AnalogUhrMinutenzeigerFarbe = r.ReadLine.Trim
                    m_AnalogUhrStundenzeigerFarbe = r.ReadLine.Trim
                    m_AnalogUhrSekundenzeigerFarbe = r.ReadLine.Trim
                ElseIf FN.Substring(FN.LastIndexOf(".") + 1).ToLower.Trim = "dsng" Then
                    m_AnalogUhrRahmenDicke = r.ReadLine.Trim
                    m_AnalogUhrSekundenzeigerDicke = r.ReadLine.Trim
                    m_AnalogUhrStundenzeigerDicke = r.ReadLine.Trim
                    m_AnalogUhrMinutenzeigerDicke = r.ReadLine.Trim
                    m_AnalogUhrMittelpunktGroesse = r.ReadLine.Trim
                    m_AnalogUhrSekundenzeigerLängeProzent = r.ReadLine.Trim
                    m_AnalogUhrMinutenzeigerLängeProzent = r.ReadLine.Trim
                    m_AnalogUhrStundenzeigerLängeProzent = r.ReadLine.Trim
                ElseIf FN.Substring(FN.LastIndexOf(".") + 1).ToLower.Trim = "dtxt" Then
                    m_DigitalSchriftFarbe = r.ReadLine.Trim
                    m_DigitalHintergrundFarbe = r.ReadLine.Trim
                    m_DigitalSchriftart = r.ReadLine.Trim
                End If
            Finally
                r.Close()
                objFs.Close()
            End Try
        Else
            ' ToArgb returns an Integer that is stored as its decimal text, the same form a .dsc
            ' file holds.
            m_AnalogUhrRahmenFarbe = My.Settings.AnalogUhrRahmenFarbe.ToArgb
            m_AnalogUhrZiffernblatFarbe = My.Settings.AnalogUhrZiffernblatFarbe.ToArgb
            m_AnalogUhrMittelpunktFarbe = My.Settings.AnalogUhrMittelpunktFarbe.ToArgb
            m_AnalogUhrMinutenzeigerFarbe = My.Settings.AnalogUhrMinutenzeigerFarbe.ToArgb
            m_AnalogUhrStundenzeigerFarbe = My.Settings.AnalogUhrStundenzeigerFarbe.ToArgb
            m_AnalogUhrSekundenzeigerFarbe = My.Settings.AnalogUhrSekundenzeigerFarbe.ToArgb
            m_AnalogUhrRahmenDicke = My.Settings.AnalogUhrRahmenDicke
            m_AnalogUhrSekundenzeigerDicke = My.Settings.AnalogUhrSekundenzeigerDicke
            m_AnalogUhrStundenzeigerDicke = My.Settings.AnalogUhrStundenzeigerDicke
            m_AnalogUhrMinutenzeigerDicke = My.Settings.AnalogUhrMinutenzeigerDicke
            ' The setting name is spelled differently from the field name.
            m_AnalogUhrMittelpunktGroesse = My.Settings.AnalogUhrMittelpunktGröße
            m_AnalogUhrSekundenzeigerLängeProzent = My.Settings.AnalogUhrSekundenzeigerLänge
            m_AnalogUhrMinutenzeigerLängeProzent = My.Settings.AnalogUhrMinutenzeigerLänge
            m_AnalogUhrStundenzeigerLängeProzent = My.Settings.AnalogUhrStundenzeigerLänge
            m_DigitalSchriftFarbe = My.Settings.DigitalSchriftfarbe.ToArgb
            m_DigitalHintergrundFarbe = My.Settings.DigitalHintergrundfarbe.ToArgb
            m_DigitalSchriftart = My.Settings.DigitalSchriftart.ToString
        End If
    End Sub

    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal Value As String)
            m_name = Value
        End Set
    End Property

#Region "Eigenschaften analoge Uhr"
    ''' <summary>
    ''' Die Farbe des Uhrrahmens der analogen Uhr
    ''' </summary>
    Public Property AnalogUhrRahmenFarbe() As Color
        Get
            ' CLng parses the stored text and the result goes to FromArgb, e.g. "-65536" gives
            ' opaque red; text that is not a number throws InvalidCastException.
            Return Color.FromArgb(CLng(m_AnalogUhrRahmenFarbe))
        End Get
        Set(ByVal Value As Color)
            ' The Setters store the ARGB integer as text, so a later Save writes exactly this
            ' number.
            Me.m_AnalogUhrRahmenFarbe = Value.ToArgb
        End Set
    End Property

    ''' <summary>
    ''' Die Farbe des Ziffernblatts
    ''' </summary>
    Public Property AnalogUhrZiffernblatFarbe() As Color
        Get
            Return Color.FromArgb(CLng(m_AnalogUhrZiffernblatFarbe))
        End Get
        Set(ByVal Value As Color)
            m_AnalogUhrZiffernblatFarbe = Value.ToArgb
        End Set
    End Property

    ''' <summary>
    '''Die Farbe des Mittelpunktes
    ''' </summary>
    Public Property AnalogUhrMittelpunktFarbe() As Color
        Get
            Return Color.FromArgb(CLng(m_AnalogUhrMittelpunktFarbe))
        End Get
        Set(ByVal Value As Color)
            m_AnalogUhrMittelpunktFarbe = Value.ToArgb
        End Set
    End Property

    ''' <summary>
    '''Die Farbe des Minutenzeigers
    ''' </summary>
    Public Property AnalogUhrMinutenzeigerFarbe() As Color
        Get
            Return Color.FromArgb(CLng(m_AnalogUhrMinutenzeigerFarbe))
        End Get
        Set(ByVal Value As Color)
            m_AnalogUhrMinutenzeigerFarbe = Value.ToArgb
        End Set
    End Property

    ''' <summary>
    '''Die Farbe des Stundnezeigers
    ''' </summary>
    Public Property AnalogUhrStundenzeigerFarbe() As Color
        Get
            Return Color.FromArgb(CLng(m_AnalogUhrStundenzeigerFarbe))
        End Get
        Set(ByVal Value As Color)
            m_AnalogUhrStundenzeigerFarbe = Value.ToArgb
        End Set
    End Property

    ''' <summary>
    '''Die Farbe des Sekundenzeigers
    ''' </summary>
    Public Property AnalogUhrSekundenzeigerFarbe() As Color
        Get
            Return Color.FromArgb(CLng(m_AnalogUhrSekundenzeigerFarbe))
        End Get
        Set(ByVal Value As Color)
            m_AnalogUhrSekundenzeigerFarbe = Value.ToArgb
        End Set
    End Property

    ''' <summary>
    '''Die Dicke des Uhrenrahmens
    ''' </summary>
    Public Property AnalogUhrRahmenDicke() As Long
        Get
            ' The stored text is converted to Long on every read; text that is not a number throws
            ' InvalidCastException.
            Return m_AnalogUhrRahmenDicke
        End Get
        Set(ByVal Value As Long)
            m_AnalogUhrRahmenDicke = Value
        End Set
    End Property

    ''' <summary>
    '''Die Dicke des Sekungenzeigers
    ''' </summary>
    Public Property AnalogUhrSekundenzeigerDicke() As Long
        Get
            Return m_AnalogUhrSekundenzeigerDicke
        End Get
        Set(ByVal Value As Long)
            m_AnalogUhrSekundenzeigerDicke = Value
        End Set
    End Property

    ''' <summary>
    '''Die Dicke des Stundenzeigers
    ''' </summary>
    Public Property AnalogUhrStundenzeigerDicke() As Long
        Get
            Return m_AnalogUhrStundenzeigerDicke
        End Get
        Set(ByVal Value As Long)
            m_AnalogUhrStundenzeigerDicke = Value
        End Set
    End Property

    ''' <summary>
    '''Die Dicke des Minutenzeigers
    ''' </summary>
    Public Property AnalogUhrMinutenzeigerDicke() As Long
        Get
            Return m_AnalogUhrMinutenzeigerDicke
        End Get
        Set(ByVal Value As Long)
            m_AnalogUhrMinutenzeigerDicke = Value
        End Set
    End Property

    ''' <summary>
    '''Die Größe des Mittelpunktes der Analogen Uhr
    ''' </summary>
    Public Property AnalogUhrMittelpunktGroesse() As Long
        Get
            Return m_AnalogUhrMittelpunktGroesse
        End Get
        Set(ByVal Value As Long)
            m_AnalogUhrMittelpunktGroesse = Value
        End Set
    End Property

    ''' <summary>
    '''Die Länge des Sekundenzeigers in Prozent
    ''' </summary>
    Public Property AnalogUhrSekundenzeigerLängeProzent() As Double
        Get
            ' The conversion to Double uses the current culture, so a value written as "85,5"
            ' under a German culture reads as 85.5 there but not under an English one.
            Return m_AnalogUhrSekundenzeigerLängeProzent
        End Get
        Set(ByVal Value As Double)
            ' The Double becomes text through the current culture, and that text is what Save
            ' writes to a .dsng file.
            m_AnalogUhrSekundenzeigerLängeProzent = Value
        End Set
    End Property

    ''' <summary>
    '''Die Länge des Minuntenzeigers in Prozent
    ''' </summary>
    Public Property AnalogUhrMinutenzeigerLängeProzent() As Double
        Get
            Return m_AnalogUhrMinutenzeigerLängeProzent
        End Get
        Set(ByVal Value As Double)
            m_AnalogUhrMinutenzeigerLängeProzent = Value
        End Set
    End Property

    ''' <summary>
    '''Die Länge des Stundenzeigers in Prozent
    ''' </summary>
    Public Property AnalogUhrStundenzeigerLängeProzent() As Double
        Get
            Return m_AnalogUhrStundenzeigerLängeProzent
        End Get
        Set(ByVal Value As Double)
            m_AnalogUhrStundenzeigerLängeProzent = Value
        End Set
    End Property
#End Region

#Region "Eigenschften digitale Uhr"
    ''' <summary>
    ''' Uses the same ARGB text scheme as the analog colours; a .dtxt file holds this value on its
    ''' second line.
    ''' </summary>
    Public Property DigitalUhrSchriftFarbe() As Color
        Get
            Return Color.FromArgb(CLng(m_DigitalSchriftFarbe))
        End Get
        Set(ByVal Value As Color)
            m_DigitalSchriftFarbe = Value.ToArgb
        End Set
    End Property

    Public Property DigitalUhrHindergrundFarbe() As Color
        Get
            Return Color.FromArgb(CLng(m_DigitalHintergrundFarbe))
        End Get
        Set(ByVal Value As Color)
            m_DigitalHintergrundFarbe = Value.ToArgb
        End Set
    End Property

    Public Property DigitalUhrSchriftart() As Font
        Get
            tc = TypeDescriptor.GetConverter(GetType(Font))
            ' Parses the stored string into a new Font on each Get; the Object result is converted
            ' implicitly to Font.
            Return tc.ConvertFromString(m_DigitalSchriftart)
        End Get
        Set(ByVal Value As Font)
            tc = TypeDescriptor.GetConverter(GetType(Font))
            ' Stores the converter's string form, which the Getter above parses back and Save
            ' writes as the last .dtxt line.
            m_DigitalSchriftart = tc.ConvertToString(Value)
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Writes the name line and then the group chosen by extension, mirroring the constructor's
    ''' read order; any other extension writes only the name.
    ''' </summary>
    Public Sub Save(ByVal FileName As String, Optional ByVal Overwrite As Boolean = False)
        ' An existing file without Overwrite returns silently, so the caller gets no sign that
        ' nothing was written.
        If File.Exists(FileName) And Not Overwrite Then
            Exit Sub
        End If
        ' FileMode.Create truncates an existing file, so the old lines are lost even if later
        ' writes fail.
        Dim objFs As New FileStream(FileName, FileMode.Create, FileAccess.Write, FileShare.None)
        Dim w As New StreamWriter(objFs)
        ' A Nothing name writes an empty line, which the constructor reads back as an empty
        ' string.
        w.WriteLine(m_name)
        If FileName.Substring(FileName.LastIndexOf(".") + 1).ToLower.Trim = "dsc" Then
            w.WriteLine(m_AnalogUhrRahmenFarbe)
            w.WriteLine(m_AnalogUhrZiffernblatFarbe)
            w.WriteLine(m_AnalogUhrMittelpunktFarbe)
            w.WriteLine(m_AnalogUhrMinutenzeigerFarbe)
            w.WriteLine(m_AnalogUhrStundenzeigerFarbe)
            w.WriteLine(m_AnalogUhrSekundenzeigerFarbe)
        ElseIf FileName.Substring(FileName.LastIndexOf(".") + 1).ToLower.Trim = "dsng" Then
            w.WriteLine(m_AnalogUhrRahmenDicke)
            w.WriteLine(m_AnalogUhrSekundenzeigerDicke)
            w.WriteLine(m_AnalogUhrStundenzeigerDicke)
            w.WriteLine(m_AnalogUhrMinutenzeigerDicke)
            w.WriteLine(m_AnalogUhrMittelpunktGroesse)
            w.WriteLine(m_AnalogUhrSekundenzeigerLängeProzent)
            w.WriteLine(m_AnalogUhrMinutenzeigerLängeProzent)
            w.WriteLine(m_AnalogUhrStundenzeigerLängeProzent)
        ElseIf FileName.Substring(FileName.LastIndexOf(".") + 1).ToLower.Trim = "dtxt" Then
            w.WriteLine(m_DigitalSchriftFarbe)
            w.WriteLine(m_DigitalHintergrundFarbe)
            w.WriteLine(m_DigitalSchriftart)
        End If
        ' Closing the writer flushes its buffer; without it the buffered lines could be lost and
        ' the file left short.
        w.Close()
        objFs.Close()
    End Sub
End Class

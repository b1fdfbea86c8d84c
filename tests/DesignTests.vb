''' <summary>Style files: the name on the first line, then the group that the extension names.</summary>
Public Class DesignTests
    Inherits UhrTest

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path, so runs cannot see one
    ''' another's files; every test deletes it again at its end.
    ''' </summary>
    Private ReadOnly ordner As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(ordner)
    End Sub

    ''' <summary>
    ''' Builds a style named Probe that changes one value in each group (frame colour, second-hand
    ''' thickness, hour-hand length, digital font), saves it under Probe plus the given extension
    ''' and returns that path, so the extension alone decides which group reaches the file.
    ''' </summary>
    Private Function Gespeichert(ByVal endung As String) As String
        Dim style As New clsDesignEnginge()
        style.Name = "Probe"
        style.AnalogUhrRahmenFarbe = Color.Red
        style.AnalogUhrSekundenzeigerDicke = 1
        ' A fractional percentage checks that the size group keeps decimals through a save and a
        ' load.
        style.AnalogUhrStundenzeigerLängeProzent = 70.5
        style.DigitalUhrSchriftart = New Font("Arial", 20)
        Dim datei As String = Path.Combine(ordner, "Probe" & endung)
        style.Save(datei)
        Return datei
    End Function

    <Fact>
    Public Sub Style_WirdGespeichertUndGelesen()
        ' All three are loaded from the same style, and each loaded object is checked only on the
        ' group of its extension: the changed values come back, and the untouched ones (white
        ' dial, hour hand 7, minute length 84, black text) keep the defaults.
        Dim farben As New clsDesignEnginge(Gespeichert(".dsc"))
        Dim grössen As New clsDesignEnginge(Gespeichert(".dsng"))
        Dim text As New clsDesignEnginge(Gespeichert(".dtxt"))
        Assert.Equal("Probe", farben.Name)
        Assert.Equal(Color.Red.ToArgb, farben.AnalogUhrRahmenFarbe.ToArgb)
        Assert.Equal(Color.White.ToArgb, farben.AnalogUhrZiffernblatFarbe.ToArgb)
        Assert.Equal(1, grössen.AnalogUhrSekundenzeigerDicke)
        Assert.Equal(7, grössen.AnalogUhrStundenzeigerDicke)
        Assert.Equal(70.5, grössen.AnalogUhrStundenzeigerLängeProzent)
        Assert.Equal(84, grössen.AnalogUhrMinutenzeigerLängeProzent)
        Assert.Equal(20.0F, text.DigitalUhrSchriftart.Size)
        Assert.Equal(Color.Black.ToArgb, text.DigitalUhrSchriftFarbe.ToArgb)
        ' A file shorter than its group fails to load, and is not left open: it can be saved anew.
        Dim kurz As String = Path.Combine(ordner, "Kurz.dsc")
        File.WriteAllLines(kurz, {"Kurz", "-65536"})
        Assert.Throws(Of NullReferenceException)(Function() New clsDesignEnginge(kurz))
        ' The overwrite flag is needed because Kurz.dsc exists; the save succeeding shows that the
        ' failed load did not keep the file open.
        farben.Save(kurz, True)
        Assert.Equal("Probe", New clsDesignEnginge(kurz).Name)
        Directory.Delete(ordner, True)
    End Sub

    <Fact>
    Public Sub Style_SchreibtUndLiestNurDieGruppeDerEndung()
        ' The line counts are the name plus 6 colour lines for .dsc, 8 size lines for .dsng and 3
        ' text lines for .dtxt.
        Assert.Equal(7, File.ReadAllLines(Gespeichert(".dsc")).Length)
        Assert.Equal(9, File.ReadAllLines(Gespeichert(".dsng")).Length)
        Assert.Equal(4, File.ReadAllLines(Gespeichert(".dtxt")).Length)
        Assert.Equal({"Probe"}, File.ReadAllLines(Gespeichert(".txt")))
        ' A group that the extension does not name is not read, so its values stay zero rather
        ' than taking the settings' values.
        Assert.Equal(0, New clsDesignEnginge(Path.Combine(ordner, "Probe.dsc")).AnalogUhrRahmenDicke)
        Assert.Equal(0, New clsDesignEnginge(Path.Combine(ordner, "Probe.dtxt")).AnalogUhrRahmenFarbe.ToArgb)
        Directory.Delete(ordner, True)
    End Sub

    <Fact>
    Public Sub Style_OhneDateiKommenDieWerteAusDenEinstellungen()
        ' Changed settings are the fallback for a style built without a file and for one whose
        ' file is missing; UhrTest resets them after the test.
        Einstellungen.AnalogUhrRahmenDicke = 9
        Einstellungen.DigitalSchriftfarbe = Color.Red
        For Each style As clsDesignEnginge In {New clsDesignEnginge(), New clsDesignEnginge(Path.Combine(ordner, "fehlt.dsng"))}
            Assert.Null(style.Name)
            Assert.Equal(9, style.AnalogUhrRahmenDicke)
            Assert.Equal(Color.Red.ToArgb, style.DigitalUhrSchriftFarbe.ToArgb)
        Next
        Directory.Delete(ordner, True)
    End Sub

    <Fact>
    Public Sub Style_ÜberschreibtEineDateiNurMitOverwrite()
        Dim datei As String = Path.Combine(ordner, "Probe.dsc")
        File.WriteAllText(datei, "alt")
        Dim style As New clsDesignEnginge()
        style.Name = "Neu"
        ' Without the overwrite flag, Save leaves an existing file as it is.
        style.Save(datei)
        Assert.Equal("alt", File.ReadAllText(datei))
        style.Save(datei, True)
        Assert.Equal("Neu", File.ReadAllLines(datei)(0))
        Directory.Delete(ordner, True)
    End Sub
End Class

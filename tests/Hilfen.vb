Imports System.Globalization

<CollectionDefinition("Uhr")>
Public Class UhrSammlung
    Implements ICollectionFixture(Of Programmordner)
End Class

''' <summary>
''' The test host is the program that loads the plug-in, so for the run its folder
''' (Application.StartupPath) holds a fresh copy of the plug-in's images and style folders, as the
''' example's does.
''' </summary>
Public Class Programmordner
    Implements IDisposable

    Private ReadOnly ordner As String() = {"Plugins", "Designs"}
    Private ReadOnly fremd As Boolean = Application.StartupPath.TrimEnd("/"c) <> AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)

    Public Sub New()
        If Not fremd Then Return
        Dispose()
        For Each name As String In ordner
            Dim quelle As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
            For Each datei As String In Directory.GetFiles(quelle, "*", SearchOption.AllDirectories)
                Dim kopie As String = Path.Combine(Application.StartupPath, name) & datei.Substring(quelle.Length)
                Directory.CreateDirectory(Path.GetDirectoryName(kopie))
                File.Copy(datei, kopie)
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each name As String In ordner
            Dim ziel As String = Path.Combine(Application.StartupPath, name)
            If fremd AndAlso Directory.Exists(ziel) Then Directory.Delete(ziel, True)
        Next
    End Sub
End Class

''' <summary>
''' Each test starts from the default settings and leaves them so. It hosts the clock in a window
''' as the example program does, and answers the modal boxes that the clock opens.
''' </summary>
<Collection("Uhr")>
Public MustInherit Class UhrTest
    Implements IDisposable

    Friend ReadOnly Einstellungen As Global.EigeneUhr.My.MySettings = Global.EigeneUhr.My.MySettings.Default
    Private ReadOnly fenster As New List(Of Form)
    Private Shared fehler As Exception
    Private Shared ReadOnly wartende As New List(Of Timer)

    Protected Sub New()
        Zurücksetzen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("FAKETIME", "+0")
        For Each t As Timer In wartende
            t.Dispose()
        Next
        wartende.Clear()
        For Each f As Form In fenster
            f.Dispose()
        Next
        Zurücksetzen()
    End Sub

    Private Sub Zurücksetzen()
        ' Mono resets only the settings that were read before.
        Dim gelesen As Boolean = Einstellungen.Update
        Einstellungen.Reset()
    End Sub

    Protected Function UhrStarten() As usPluginUhr
        Einstellungen.Save()
        Dim f As New Form With {.ClientSize = New Size(290, 330)}
        Dim uhr As New usPluginUhr With {.Dock = DockStyle.Fill}
        f.Controls.Add(uhr)
        fenster.Add(f)
        f.Show()
        Application.DoEvents()
        Return uhr
    End Function

    ''' <summary>
    ''' Opens the settings dialog as the host does and lets bedienung work in it. What bedienung
    ''' leaves open is closed with Abbrechen.
    ''' </summary>
    Protected Shared Sub Einstellen(ByVal uhr As usPluginUhr, ByVal bedienung As Action(Of frmSetup))
        ' A box that no answer closes would stop the run: it is closed and reported.
        Dim notbremse As New Timer With {.Interval = 10000}
        wartende.Add(notbremse)
        AddHandler notbremse.Tick, Sub()
                                       Dim offen As Form = Oberste()
                                       If offen Is Nothing Then Return
                                       fehler = If(fehler, New TimeoutException("Unbeantwortet: " & offen.Text))
                                       offen.Close()
                                   End Sub
        notbremse.Start()
        Antworten(Sub(f)
                      Dim setup As frmSetup = DirectCast(f, frmSetup)
                      Try
                          bedienung(setup)
                      Finally
                          If setup.Visible Then setup.btnAbbrechen.PerformClick()
                      End Try
                  End Sub)
        uhr.EinstellungenAnzeigen()
        notbremse.Dispose()
        If fehler IsNot Nothing Then
            Dim ex As Exception = fehler
            fehler = Nothing
            Throw New Exception(ex.Message, ex)
        End If
    End Sub

    ''' <summary>
    ''' Lets aktion answer the next modal box that opens above the one open now. A failing
    ''' aktion closes its box, and Einstellen reports the failure.
    ''' </summary>
    Protected Shared Sub Antworten(ByVal aktion As Action(Of Form))
        Dim vorher As Form = Oberste()
        Dim t As New Timer With {.Interval = 50}
        wartende.Add(t)
        AddHandler t.Tick, Sub()
                               Dim f As Form = Oberste()
                               If f Is Nothing OrElse f Is vorher Then Return
                               t.Dispose()
                               Try
                                   aktion(f)
                               Catch ex As Exception
                                   fehler = If(fehler, ex)
                                   f.Close()
                               End Try
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Oberste() As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
    End Function

    ''' <summary>Shows the page of the analog tab that holds the controls a test uses, as a user must.</summary>
    Protected Shared Sub AnalogSeite(ByVal setup As frmSetup, ByVal seite As Integer)
        setup.tbcPluginUhren.SelectedTab = setup.tpAnalogUhr
        If seite > 1 Then setup.btnWeiter1.PerformClick()
        If seite > 2 Then setup.btnWeiter2.PerformClick()
    End Sub

    ''' <summary>Answers the next message box with antwort and counts it in gezählt.</summary>
    Protected Shared Sub Meldung(ByVal gezählt As List(Of String), Optional ByVal antwort As DialogResult = DialogResult.OK)
        Antworten(Sub(box)
                      gezählt.Add(box.Text)
                      box.DialogResult = antwort
                  End Sub)
    End Sub

    ''' <summary>Types name into the next InputBox and confirms it; Nothing cancels it.</summary>
    Protected Shared Sub Eingeben(ByVal name As String)
        Antworten(Sub(box)
                      If name Is Nothing Then
                          box.CancelButton.PerformClick()
                          Return
                      End If
                      box.Controls.OfType(Of TextBox)().Single().Text = name
                      box.AcceptButton.PerformClick()
                  End Sub)
    End Sub

    Protected Shared Sub FarbeWählen(ByVal setup As frmSetup, ByVal farbe As Color)
        Antworten(Sub(box)
                      setup.ColorDialog1.Color = farbe
                      box.DialogResult = DialogResult.OK
                  End Sub)
    End Sub

    Protected Shared Sub SchriftWählen(ByVal setup As frmSetup, ByVal schrift As Font)
        Antworten(Sub(box)
                      setup.FontDialog1.Font = schrift
                      box.DialogResult = DialogResult.OK
                  End Sub)
    End Sub

    ''' <summary>Types datei into the file name field of the next file dialog and opens it.</summary>
    Protected Shared Sub DateiWählen(ByVal datei As String)
        Antworten(Sub(box)
                      box.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = datei
                      box.AcceptButton.PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, such as a waste-bin picture.</summary>
    Protected Shared Sub Klicken(ByVal ziel As Control)
        Klicker.Klicken(ziel)
    End Sub

    Private Class Klicker
        Inherits Control

        Shared Sub Klicken(ByVal ziel As Control)
            Call New Klicker().InvokeOnClick(ziel, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Lets the window's timers run for about ms milliseconds.</summary>
    Protected Shared Sub Warten(ByVal ms As Integer)
        For i As Integer = 1 To ms \ 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' Sets the test host's clock through libfaketime (see test.runsettings), so that Now is just
    ''' after zeit from here on; Dispose sets it back.
    ''' </summary>
    Protected Shared Sub UhrStellen(ByVal zeit As DateTime)
        Environment.SetEnvironmentVariable("FAKETIME", "+0")
        ' 50 ms later, so that rounding cannot land in the second before.
        Dim abstand As Double = (zeit - Now).TotalSeconds + 0.05
        Environment.SetEnvironmentVariable("FAKETIME", abstand.ToString("+0.000;-0.000", CultureInfo.InvariantCulture))
    End Sub

    Protected Shared Function Bild(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, "Plugins", "img", name)
    End Function

    Protected Shared Function Style(ByVal datei As String) As String
        Return Path.GetFullPath(Application.StartupPath & "\Designs\" & datei)
    End Function
End Class

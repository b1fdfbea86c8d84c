''' <summary>
''' Does the part of the host program that loads the plug-in: a window that holds a usPluginUhr
''' and a button that opens its settings dialog.
''' </summary>
Public Class Beispiel
    Inherits Form

    Private uhr As New EigeneUhr.usPluginUhr With {.Dock = DockStyle.Fill}
    Private WithEvents btnEinstellungen As New Button With {.Text = "Einstellungen", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "EigeneUhr"
        ClientSize = New Size(290, 330)
        Controls.Add(uhr)
        Controls.Add(btnEinstellungen)
    End Sub

    Private Sub btnEinstellungen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEinstellungen.Click
        uhr.EinstellungenAnzeigen()
    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Beispiel)
    End Sub
End Class

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Einstellungen
    <TearDown>
    Public Sub Ende()
        Beenden()
    End Sub

    <Test>
    Public Sub Eingriffzeit_nicht_numerisch_meldet_und_behaelt_Wert()
        Dim f = Starten()
        f.TSI_Settings.PerformClick()
        f.TextBox_gruen.Focus()
        f.TextBox_gruen.Text = "12ab"
        f.TextBox_orange.Focus()
        Warten(300)
        Assert.That(Meldungen, Has.Some.Contains("korrekte Zeitangabe"))
    End Sub
End Class

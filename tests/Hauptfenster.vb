<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Hauptfenster
    <TearDown>
    Public Sub Ende()
        Beenden()
    End Sub

    <Test>
    Public Sub Menue_zeigt_je_einen_Bildschirm()
        Dim f = Starten()
        Dim bildschirme As Control() = {f.Status, f.Prozess_anlegen, f.Diagramme, f.Verbindungen_Panel, f.Settings, f.Raltedor_PRE_Table}
        Dim menue As ToolStripMenuItem() = {f.TSI_Status, f.TSI_Prozess, f.TSI_Diagramme, f.TSI_Com, f.TSI_Settings, f.TSI_Raltedor_PRE}
        Assert.That(f.Status.Visible)
        For i = 0 To 5
            menue(i).PerformClick()
            Warten(50)
            For j = 0 To 5
                Assert.That(bildschirme(j).Visible, [Is].EqualTo(i = j), menue(i).Name & " / " & bildschirme(j).Name)
            Next
        Next
        Assert.That(Meldungen, [Is].Empty)
    End Sub
End Class

''' <summary>
''' UI tests of the main window, each on a fresh database: every menu item must show exactly its own
''' screen, the connections list must scroll far enough to reveal the Start button of unit 24, and
''' closing Form1 must set formload_aktiv to 1 in several components. Every test starts through
''' Starten and closes through Beenden in TearDown.
''' </summary>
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
                ' For click i, screen j must be visible exactly when i = j.
                Assert.That(bildschirme(j).Visible, [Is].EqualTo(i = j), menue(i).Name & " / " & bildschirme(j).Name)
            Next
        Next
        Assert.That(Meldungen, [Is].Empty)
    End Sub

    <Test>
    Public Sub Com_Liste_rollt_bis_zur_Unit_24()
        Dim f = Starten()
        f.TSI_Prozess.PerformClick()
        f.TSI_Com.PerformClick()
        Warten(100)
        Dim liste = f.Com_Verbindungen
        Assert.That(liste.HorizontalScroll.Visible)
        ' Maximum - LargeChange + 1 is the highest Value a user can reach by scrolling.
        liste.HorizontalScroll.Value = liste.HorizontalScroll.Maximum - liste.HorizontalScroll.LargeChange + 1
        Warten(100)
        Dim knopf = f.Cc_comport24.Start
        Assert.That(liste.ClientRectangle.Contains(New Rectangle(liste.PointToClient(knopf.PointToScreen(Point.Empty)), knopf.Size)))
    End Sub

    <Test>
    Public Sub Schliessen_sperrt_weitere_Schreibzugriffe_der_Bausteine()
        Dim f = Starten()
        Assert.That(f.Display_Com_Port1.formload_aktiv, [Is].EqualTo(0))
        f.Close()
        Assert.That({f.Display_Com_Port1.formload_aktiv, f.Display_Com_Port4.formload_aktiv, f.Imort_export1.formload_aktiv}, [Is].All.EqualTo(1))
    End Sub
End Class

''' <summary>
''' Gleichrichter-Jobs mit der KSQ-Attrappe an /dev/ttyUSB1..3, durch Form1 und Cc_comport1.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class CcComport_Tests
    <TearDown>
    Public Sub Ende()
        Beenden()
        Geraete.Stoppen()
    End Sub

    Private Function Verbinden(f As WindowsApplication1.Form1, port As String, Optional name As String = "") As comport3.cc_comport
        f.Timer1.Interval = 200
        f.Timer_GUI.Interval = 200
        f.TSI_Com.PerformClick()
        f.Cc_comport1.CB_Comports.Text = port
        f.Cc_comport1.TextBox2.Text = name
        f.Cc_comport1.Start.PerformClick()
        Warten(1500)
        f.TSI_Status.PerformClick()
        Return f.Cc_comport1
    End Function

    ''' <summary>
    ''' Lädt ein 3-Schritt-Programm auf Kanal 1 wie Form1.Daten_senden es füllt (hinter der
    ''' Lizenzprüfung, daher direkt an cc_comport).
    ''' </summary>
    Private Sub Programm_laden(cc As comport3.cc_comport)
        cc.daten_uebertragen(0) = 1
        cc.flaeche(0) = 1000
        cc.programm_name = "PLAN_A    "
        cc.Auftrag_name = "FA4711    "
        For z = 0 To 2
            cc.daten_set(0, 0, z) = 500 * (z + 1)
            cc.daten_set(0, 1, z) = 500 * (z + 1)
            cc.daten_set(0, 2, z) = 20 * (z + 1)
            cc.daten_set(0, 3, z) = 7500
        Next
        cc.daten_senden_negativ()
        Warten(1500)
    End Sub

    <Test>
    Public Sub Verbinden_zeigt_Unit_und_Trennen_nimmt_sie_weg_Wahl_bleibt_nach_Neustart()
        Dim port = KSQ(1, 12345, 1210)
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        Dim cc = Verbinden(f, port, "Bad 1")
        Assert.That(cc.Start.Enabled, [Is].False)
        Assert.That(f.Einzeluebersicht1.Enabled, [Is].True)
        Assert.That(f.Einzeluebersicht1.L_Typnummer.Text, [Is].EqualTo("1210"))
        Assert.That(f.Einzeluebersicht1.L_Bezeichnung.Text, [Is].EqualTo("Bad 1"))
        Assert.That(f.Unit_1.Text, Does.Contain("SN: 12345"))
        Assert.That(f.Diagramme11.A_1.Text, Does.StartWith("Bad 1"))
        Beenden()
        f = Starten(db)
        Warten(1500)
        Assert.That(f.Cc_comport1.Start.Enabled, [Is].False)
        Assert.That(f.Cc_comport1.CB_Comports.Text, [Is].EqualTo(port))
        Assert.That(f.Cc_comport1.TextBox2.Text, [Is].EqualTo("Bad 1"))
        f.TSI_Com.PerformClick()
        f.Cc_comport1.Stopp.PerformClick()
        Warten(500)
        Assert.That(f.Einzeluebersicht1.Enabled, [Is].False)
        Assert.That(f.Unit_1.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub Abfrage_zeigt_Werte_und_Ausfall_der_Unit()
        Dim port = Leitung(2, "/tmp/ksq2")
        Dim unit = Attrappe("ksq/bin/Debug/net48/ksq_stub.exe", "/tmp/ksq2 23456 1210")
        Dim f = Starten()
        Dim cc = Verbinden(f, port)
        Assert.That(cc.no_data, [Is].EqualTo(0))
        Assert.That(f.Diagramme11.Temperatur.Text, [Is].EqualTo("25"))
        unit.Kill()
        Warten(1500)
        Assert.That(cc.no_data, [Is].EqualTo(1))
        Assert.That(f.Einzeluebersicht1.BackColor, [Is].EqualTo(Color.Coral))
        Attrappe("ksq/bin/Debug/net48/ksq_stub.exe", "/tmp/ksq2 23456 1210")
        Warten(1500)
        Assert.That(cc.no_data, [Is].EqualTo(0))
        Assert.That(f.Einzeluebersicht1.BackColor, [Is].Not.EqualTo(Color.Coral))
    End Sub

    <Test>
    Public Sub Programm_erreicht_Unit_und_GO_startet_es()
        Dim port = KSQ(3, 34567, 1210)
        Dim f = Starten()
        Dim cc = Verbinden(f, port)
        Programm_laden(cc)
        Assert.That(cc.daten_uebertragen_busy(0), [Is].EqualTo(0).Or.EqualTo(2))
        Dim felder = cc.daten.Split("&"c)
        Assert.That(felder(30).Trim(), [Is].EqualTo("PLAN_A"))
        Assert.That(felder(34).Trim(), [Is].EqualTo("FA4711"))
        Assert.That(felder(38), [Is].EqualTo("4"))
        Assert.That(f.Einzeluebersicht1.B_Startbutton1.Text, [Is].EqualTo("GO"))
        f.Timer3.Interval = 300
        f.Einzeluebersicht1.B_Startbutton1.PerformClick()
        Warten(1500)
        Assert.That(f.Diagramme11.Chart1.Series("I-1").Points.Last().YValues(0), [Is].GreaterThan(0))
        Dim rest1 = CInt(cc.daten.Split("&"c)(6))
        Assert.That(cc.daten.Split("&"c)(38), [Is].EqualTo("0"))
        Warten(2000)
        Assert.That(CInt(cc.daten.Split("&"c)(6)), [Is].LessThan(rest1))
        Assert.That(CInt(cc.daten.Split("&"c)(2)), [Is].GreaterThan(0))
    End Sub

    <Test>
    Public Sub HOPP_ueberspringt_Seite_eines_Positivprogramms()
        Dim port = KSQ(4, 45678, 1210)
        Dim f = Starten()
        Dim cc = Verbinden(f, port)
        cc.daten_uebertragen(0) = 1
        cc.positiv_Stromplan = "PLAN_P"
        cc.positiv_Fertigungsauftrag1 = "FA_P"
        cc.positiv_Belegen_Seiten = "2"
        For b = 0 To 1
            cc.positiv_Belegen_Stromdichte(b) = "1000"
            cc.positiv_Belegen_Vorgabezeit(b) = "100"
            cc.positiv_Belegen_Wiederholungen(b) = "1"
        Next
        cc.daten_senden_positiv("Prozesseditor")
        Warten(1500)
        Assert.That(cc.daten.Split("&"c)(38), [Is].EqualTo("4"))
        Assert.That(cc.daten.Split("&"c)(30).Trim(), [Is].EqualTo("PLAN_P"))
        Assert.That(cc.daten.Split("&"c)(42), [Is].EqualTo("310"))
        Assert.That(cc.daten.Split("&"c)(64), [Is].EqualTo("1"))
        Assert.That(f.Einzeluebersicht1.B_Hopp_1.Text, [Is].EqualTo(">>>"))
        f.Einzeluebersicht1.B_Hopp_1.PerformClick()
        Warten(1500)
        Assert.That(cc.daten.Split("&"c)(64), [Is].EqualTo("2"))
    End Sub

    <Test>
    Public Sub Loeschen_nach_Bestaetigung_leert_den_Kanal()
        Dim port = KSQ(5, 56789, 1210)
        Dim f = Starten()
        Dim cc = Verbinden(f, port)
        Programm_laden(cc)
        f.TSI_Prozess.PerformClick()
        If Not f.Prozsseditor2.Unit1.Visible Then f.Prozsseditor2.B_Prozess_anlegen_uebergeben.PerformClick()
        Warten(300)
        f.Prozsseditor2.Unit1.B_loeschen1.PerformClick()
        Warten(1500)
        Assert.That(Meldungen, Has.Some.Contains("gelöscht werden"))
        Assert.That(cc.daten.Split("&"c)(38), [Is].EqualTo("3"))
    End Sub

    <Test>
    Public Sub Betriebsart_umschalten_und_Farben_folgen()
        Dim port = KSQ(6, 67890, 1210)
        Dim f = Starten()
        Dim cc = Verbinden(f, port)
        f.TSI_Com.PerformClick()
        cc.B_KSQ_Betrieb.PerformClick()
        Warten(1500)
        Assert.That(cc.daten.Split("&"c)(23), [Is].EqualTo("2"))
        Assert.That(cc.B_KSQ_Betrieb.BackColor, [Is].EqualTo(Color.LightGreen))
        cc.B_maueller_Betrieb.PerformClick()
        Warten(1500)
        Assert.That(cc.daten.Split("&"c)(23), [Is].EqualTo("0"))
        Assert.That(cc.B_maueller_Betrieb.BackColor, [Is].EqualTo(Color.LightGreen))
    End Sub

    <Test>
    Public Sub Log_schreibt_Zeile_je_Unit_und_Lizenz_ist_rot()
        Dim port = KSQ(7, 78901, 1210)
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        Dim cc = Verbinden(f, port, "Bad 7")
        Assert.That(cc.Lizenz.BackColor, [Is].EqualTo(Color.Red))
        f.Timer2.Interval = 500
        Warten(1200)
        Assert.That(CInt(Sql(db, "select count(*) from Log0 where Seriennummer = 78901 and Typnummer = 1210 and Bezeichnung = 'Bad 7'")), [Is].GreaterThan(0))
    End Sub
End Class

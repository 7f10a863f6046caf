''' <summary>
''' Gleichrichter-Jobs mit der KSQ-Attrappe an /dev/ttyUSB1..7, durch Form1 und Cc_comport1.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class CcComport_Tests
    ''' <summary>
    ''' The form is ended before Geraete.Stoppen kills the socat lines and stubs. Stoppen then
    ''' empties its process list, so each test starts with fresh devices and the next test's Einheit
    ''' can reuse port numbers.
    ''' </summary>
    <TearDown>
    Public Sub Ende()
        Beenden()
        Geraete.Stoppen()
    End Sub

    <Test>
    Public Sub Verbinden_zeigt_Unit_und_Trennen_nimmt_sie_weg_Wahl_bleibt_nach_Neustart()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        ' Einheit connects Cc_comport1 to a stub on /dev/ttyUSB1 with serial 12345 and type 1210.
        ' It returns once field 1 of the reply reads "1210" and the status page is shown again, so
        ' a disabled Start button here means the port is open.
        Dim cc = Einheit(f, 1, 12345, 1210, "Bad 1")
        Assert.That(cc.Start.Enabled, [Is].False)
        Assert.That(f.Einzeluebersicht1.Enabled, [Is].True)
        Assert.That(f.Einzeluebersicht1.L_Typnummer.Text, [Is].EqualTo("1210"))
        Assert.That(f.Einzeluebersicht1.L_Bezeichnung.Text, [Is].EqualTo("Bad 1"))
        Assert.That(f.Einzeluebersicht1.L_Seriennummer.Text, [Is].EqualTo("12345"))
        'Mono zeichnet keine Beschriftung, deren Zeile nicht ganz hineinpasst
        Dim u = f.Einzeluebersicht1
        ' All five labels are measured against Label1's font height in one assertion.
        Assert.That({u.Label1, u.Label2, u.Label3, u.Label4, u.Label5}.Select(Function(l) l.Height), [Is].All.AtLeast(u.Label1.Font.Height))
        Assert.That(f.Unit_1.Text, Does.Contain("SN: 12345"))
        Assert.That(f.Diagramme11.A_1.Text, Does.StartWith("Bad 1"))
        ' The stub and its line keep running across the restart, since they are only stopped in
        ' TearDown. The same database must then bring back port, name and an open connection on
        ' its own.
        Beenden()
        f = Starten(db)
        Warten(1500)
        Assert.That(f.Cc_comport1.Start.Enabled, [Is].False)
        Assert.That(f.Cc_comport1.CB_Comports.Text, [Is].EqualTo("/dev/ttyUSB1"))
        Assert.That(f.Cc_comport1.TextBox2.Text, [Is].EqualTo("Bad 1"))
        ' The Com page is opened first so that Stopp is clicked on the page that holds it.
        ' Disconnecting must disable the overview and hide the Unit_1 entry within 500 ms.
        f.TSI_Com.PerformClick()
        f.Cc_comport1.Stopp.PerformClick()
        Warten(500)
        Assert.That(f.Einzeluebersicht1.Enabled, [Is].False)
        Assert.That(f.Unit_1.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub Abfrage_zeigt_Werte_und_Ausfall_der_Unit()
        Dim f = Starten()
        Dim cc = Einheit(f, 2, 23456, 1210)
        Assert.That(cc.no_data, [Is].EqualTo(0))
        Assert.That(f.Diagramme11.Temperatur.Text, [Is].EqualTo("25"))
        ' Killing only the stub leaves the socat line open, so the unit simply stops answering.
        ' no_data goes from 0 to 1 and the overview turns coral.
        KSQ_Attrappe.Kill()
        Warten(1500)
        Assert.That(cc.no_data, [Is].EqualTo(1))
        Assert.That(f.Einzeluebersicht1.BackColor, [Is].EqualTo(Color.Coral))
        ' The restart uses the same arguments KSQ would pass (device side /tmp/ksq2, serial,
        ' type), so the same unit reappears and no_data returns to 0.
        Attrappe("ksq/bin/Debug/net48/ksq_stub.exe", "/tmp/ksq2 23456 1210")
        Warten(1500)
        Assert.That(cc.no_data, [Is].EqualTo(0))
        Assert.That(f.Einzeluebersicht1.BackColor, [Is].Not.EqualTo(Color.Coral))
    End Sub

    <Test>
    Public Sub Programm_erreicht_Unit_und_GO_startet_es()
        Dim f = Starten()
        Dim cc = Einheit(f, 3, 34567, 1210)
        Programm_laden(cc)
        ' After a load, daten_uebertragen_busy(0) is accepted as either 0 or 2.
        Assert.That(cc.daten_uebertragen_busy(0), [Is].EqualTo(0).Or.EqualTo(2))
        ' daten holds the last reply as "&"-separated fields. Fields 30 and 34 are space-padded,
        ' hence Trim. Field 38 reads "4" after a load and must drop to "0" after GO.
        Dim felder = cc.daten.Split("&"c)
        Assert.That(felder(30).Trim(), [Is].EqualTo("PLAN_A"))
        Assert.That(felder(34).Trim(), [Is].EqualTo("FA4711"))
        Assert.That(felder(38), [Is].EqualTo("4"))
        Assert.That(f.Einzeluebersicht1.B_Startbutton1.Text, [Is].EqualTo("GO"))
        ' Timer3 is shortened to 300 ms so several of its ticks fall inside the following waits.
        f.Timer3.Interval = 300
        f.Einzeluebersicht1.B_Startbutton1.PerformClick()
        Assert.That(Warten_auf(Function() Feld(cc, 38) = "0"), cc.daten)
        Assert.That(Warten_auf(Function() f.Diagramme11.Chart1.Series("I-1").Points.Last().YValues(0) > 0))
        ' Field 6 is read once and must be lower 2 s later, while field 2 must be above zero.
        Dim rest1 = CInt(Feld(cc, 6))
        Warten(2000)
        Assert.That(CInt(cc.daten.Split("&"c)(6)), [Is].LessThan(rest1))
        Assert.That(CInt(cc.daten.Split("&"c)(2)), [Is].GreaterThan(0))
    End Sub

    <Test>
    Public Sub HOPP_ueberspringt_Seite_eines_Positivprogramms()
        Dim f = Starten()
        Dim cc = Einheit(f, 4, 45678, 1210)
        ' Two sides of 100 s each and no embedding time. The test expects field 42 "310" and field
        ' 64, the current side, to be "1".
        Positiv_laden(cc, 2, 100, 0)
        Warten(1500)
        Assert.That(cc.daten.Split("&"c)(38), [Is].EqualTo("4"))
        Assert.That(cc.daten.Split("&"c)(30).Trim(), [Is].EqualTo("PLAN7"))
        Assert.That(cc.daten.Split("&"c)(42), [Is].EqualTo("310"))
        Assert.That(cc.daten.Split("&"c)(64), [Is].EqualTo("1"))
        Assert.That(f.Einzeluebersicht1.B_Hopp_1.Text, [Is].EqualTo(">>>"))
        ' The ">>>" button moves field 64 from "1" to "2" without waiting out the 100 s of the
        ' first side.
        f.Einzeluebersicht1.B_Hopp_1.PerformClick()
        Warten(1500)
        Assert.That(cc.daten.Split("&"c)(64), [Is].EqualTo("2"))
    End Sub

    <Test>
    Public Sub Loeschen_nach_Bestaetigung_leert_den_Kanal()
        Dim f = Starten()
        Dim cc = Einheit(f, 5, 56789, 1210)
        Programm_laden(cc)
        f.TSI_Prozess.PerformClick()
        ' Unit1 of the process editor only becomes visible after the transfer button, so it is
        ' pressed only when Unit1 is hidden.
        If Not f.Prozsseditor2.Unit1.Visible Then f.Prozsseditor2.B_Prozess_anlegen_uebergeben.PerformClick()
        Warten(300)
        f.Prozsseditor2.Unit1.B_loeschen1.PerformClick()
        Warten(1500)
        ' Deleting asks for confirmation, and that message must contain "gelöscht werden".
        ' Afterwards field 38 is expected to read "3".
        Assert.That(Meldungen, Has.Some.Contains("gelöscht werden"))
        Assert.That(cc.daten.Split("&"c)(38), [Is].EqualTo("3"))
    End Sub

    <Test>
    Public Sub Betriebsart_umschalten_und_Farben_folgen()
        Dim f = Starten()
        Dim cc = Einheit(f, 6, 67890, 1210)
        f.TSI_Com.PerformClick()
        cc.B_KSQ_Betrieb.PerformClick()
        Warten(1500)
        ' Field 23 follows the operating mode: "2" for KSQ mode, "0" for manual. The button of the
        ' active mode turns LightGreen.
        Assert.That(cc.daten.Split("&"c)(23), [Is].EqualTo("2"))
        Assert.That(cc.B_KSQ_Betrieb.BackColor, [Is].EqualTo(Color.LightGreen))
        cc.B_maueller_Betrieb.PerformClick()
        Warten(1500)
        Assert.That(cc.daten.Split("&"c)(23), [Is].EqualTo("0"))
        Assert.That(cc.B_maueller_Betrieb.BackColor, [Is].EqualTo(Color.LightGreen))
    End Sub

    ' Mono sperrt das Hauptfenster, solange ein modales Fenster offen ist
    <Test>
    Public Sub Modales_Fenster_zeigt_und_loggt_keine_unverbundenen_Units()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        ' Only Cc_comport1 is connected. Cc_comport2 stays unconnected and serves as the unit that
        ' must not be shown, recoloured or logged.
        Einheit(f, 8, 89012, 1210)
        Dim farben = {f.Cc_comport2.Lizenz.BackColor, f.Cc_comport2.B_maueller_Betrieb.BackColor}
        ' A 300 ms log interval lets Timer2 tick several times while the dialog is open.
        f.Timer2.Interval = 300
        Dim fenster As New Modales_Fenster
        Dim gesperrt, sichtbar As Boolean
        Dim zu As New Timer With {.Interval = 1500}
        ' The tick stops its own timer first, so it runs once, 1.5 s after ShowDialog. It records
        ' the main window's state while the dialog still blocks it, then closes the dialog, which
        ' lets ShowDialog return.
        AddHandler zu.Tick, Sub()
                                zu.Stop()
                                gesperrt = Not f.Enabled
                                sichtbar = f.Einzeluebersicht2.Visible Or f.Prozsseditor2.Unit2.Visible
                                fenster.Close()
                            End Sub
        zu.Start()
        fenster.ShowDialog()
        Warten(500)
        Assert.That(gesperrt)
        ' Einzeluebersicht2 is checked both during the dialog and after it closes.
        Assert.That(sichtbar Or f.Einzeluebersicht2.Visible, [Is].False)
        Assert.That({f.Cc_comport2.Lizenz.BackColor, f.Cc_comport2.B_maueller_Betrieb.BackColor}, [Is].EqualTo(farben))
        ' Log0 gains rows for the connected unit while Log1 stays empty.
        Assert.That(CInt(Sql(db, "select count(*) from Log0")), [Is].GreaterThan(0))
        Assert.That(CInt(Sql(db, "select count(*) from Log1")), [Is].EqualTo(0))
    End Sub

    ' eigene Klasse: der Meldungs-Timer nimmt ein Fenster vom Typ Form für einen Datei-Dialog
    Private Class Modales_Fenster
        Inherits Form
    End Class

    <Test>
    Public Sub Log_schreibt_Zeile_je_Unit_und_Lizenz_ist_rot()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        Dim cc = Einheit(f, 7, 78901, 1210, "Bad 7")
        Assert.That(cc.Lizenz.BackColor, [Is].EqualTo(Color.Red))
        ' A 500 ms interval and a 1200 ms wait leave room for at least two log ticks. The query
        ' then demands a row carrying this unit's serial, type and name.
        f.Timer2.Interval = 500
        Warten(1200)
        Assert.That(CInt(Sql(db, "select count(*) from Log0 where Seriennummer = 78901 and Typnummer = 1210 and Bezeichnung = 'Bad 7'")), [Is].GreaterThan(0))
    End Sub
End Class

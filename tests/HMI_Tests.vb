''' <summary>
''' HMI-Panels an Display_Com_Port1: Panel-Attrappe an
''' /dev/ttyUSB21 (Panel 010, 011), KSQ-Attrappe an /dev/ttyUSB20, beide aus dem Test gestartet.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class HMI_Tests
    <TearDown>
    Public Sub Ende()
        ' HMI_Beenden runs before Stoppen so the running send cycle of Display_Com_Port1 can
        ' finish before Form1 closes. When no form is open, it skips the wait and only calls
        ' Beenden.
        HMI_Beenden()
        Stoppen()
    End Sub

    Private Function Zeigt(name As String, wert As String, Optional sekunden As Integer = 20) As Boolean
        ' Polls panel 010's display file on link 21 for up to sekunden seconds. ContainsKey is
        ' checked first because Anzeige returns an empty dictionary while the file is missing or
        ' unreadable, and indexing an absent name would throw instead of letting the wait go on.
        Return Warten_auf(Function() Anzeige(21, "010").ContainsKey(name) AndAlso Anzeige(21, "010")(name) = wert, sekunden)
    End Function

    <Test>
    Public Sub Refresh_listet_die_Leitungen()
        Dim f = Starten()
        Panels(21, "10")
        ' HMI_Bildschirm opens the connections view through the Com menu and
        ' B_Verbindungen_anzeigen before the port buttons are clicked.
        HMI_Bildschirm(f)
        f.Display_Com_Port1.B_Refresh.PerformClick()
        Assert.That(f.Display_Com_Port1.CB_Comports.Items, Has.Member("/dev/ttyUSB21"))
    End Sub

    <Test>
    Public Sub Start_Stopp_gespeichert_und_nach_Neustart_wiederhergestellt()
        Dim db = Neue_Datenbank()
        Panels(21, "10")
        Dim f = Starten(db)
        HMI_Bildschirm(f)
        f.Display_Com_Port1.B_Refresh.PerformClick()
        ' Port and baud rate are chosen by item text, so both strings must match the combo box
        ' entries exactly.
        f.Display_Com_Port1.CB_Comports.SelectedItem = "/dev/ttyUSB21"
        f.Display_Com_Port1.CB_Baudrate.SelectedItem = "38400"
        f.Display_Com_Port1.B_Start.PerformClick()
        Assert.That(Warten_auf(Function() f.Display_Com_Port1.SerialPort1.IsOpen))
        ' The program closes and restarts on the same db file, so everything checked after the
        ' restart must come from comport_config, not from the old form.
        HMI_Beenden()
        f = Starten(db)
        Dim d = f.Display_Com_Port1
        ' The port must reopen on its own after the restart, and B_Start is expected to be
        ' disabled while it is open.
        Assert.That(Warten_auf(Function() d.SerialPort1.IsOpen), "nach Neustart offen")
        Assert.That({d.SerialPort1.PortName, d.SerialPort1.BaudRate.ToString, d.B_Start.Enabled.ToString}, [Is].EqualTo({"/dev/ttyUSB21", "38400", "False"}))
        ' A new Form1 instance shows its start screen again, so the connections view has to be
        ' opened once more before B_Stopp is clicked.
        HMI_Bildschirm(f)
        d.B_Stopp.PerformClick()
        Assert.That(d.SerialPort1.IsOpen, [Is].False)
        ' Stopping keeps port and baud rate in the row and only sets Geoeffnet to 0. SQLite's ||
        ' joins the three columns into one string for a single comparison.
        Assert.That(Sql(db, "select Comport || ' ' || Baudrate || ' ' || Geoeffnet from comport_config where Element = 'Display_Com_Port1'"), [Is].EqualTo("/dev/ttyUSB21 38400 0"))
        ' Starten cleared Meldungen and the timer adds the text of every box it closes, so an
        ' empty list means no message box appeared since the restart.
        Assert.That(Meldungen, [Is].Empty)
    End Sub

    <Test>
    Public Sub Scan_findet_die_Panels_und_speichert_sie()
        Dim db = Neue_Datenbank()
        ' The stub answers for two addresses, 10 and 11, on the same link.
        Panels(21, "10 11")
        Dim f = Starten(db)
        HMI_Bildschirm(f)
        Dim d = f.Display_Com_Port1
        d.B_Refresh.PerformClick()
        d.CB_Comports.SelectedItem = "/dev/ttyUSB21"
        d.B_Scann.PerformClick()
        ' The scan gets up to 60 seconds instead of the usual 20, and it ends when TB_Messages
        ' reads Ende.
        Assert.That(Warten_auf(Function() d.TB_Messages.Text = "Ende", 60))
        Assert.That(d.SerialPort1.IsOpen, [Is].False)
        ' Column "2" holds a semicolon list of 24 panel slots. The two found panels fill the first
        ' two as 010 and 011, and the other 22 stay XXX (2 + 22 = 24, as in HMI_Datenbank).
        Assert.That(Sql(db, "select ""2"" from comport_config where Element = 'Display_Com_Port1'"), [Is].EqualTo("HMI_Units=;010;011;" & String.Concat(Enumerable.Repeat("XXX;", 22))))
        d.CB_Zuordnung_1_1.Checked = True
        ' Checking the first box gives it the first stored panel, so its caption becomes K1 = 010.
        Assert.That(d.CB_Zuordnung_1_1.Text, [Is].EqualTo("K1 = 010"))
    End Sub

    <Test>
    Public Sub Zuordnung_gespeichert_und_nach_Neustart_wiederhergestellt()
        Dim db = Neue_Datenbank()
        ' Seeds the panel list directly, so this test needs no stub: slots one and two hold 010
        ' and 011.
        Sql(db, "update comport_config set ""2"" = 'HMI_Units=;010;011;" & String.Concat(Enumerable.Repeat("XXX;", 22)) & "' where Element = 'Display_Com_Port1'")
        Dim f = Starten(db)
        HMI_Bildschirm(f)
        f.Display_Com_Port1.CB_Zuordnung_1_2.Checked = True
        f.Display_Com_Port1.CB_Zuordnung_2_1.Checked = True
        HMI_Beenden()
        f = Starten(db)
        Dim d = f.Display_Com_Port1
        ' After the restart, box 1_2 shows panel 010 as K2 and box 2_1 shows 011 as K5, while the
        ' unchecked box 1_1 shows XXX.
        Assert.That({d.CB_Zuordnung_1_1.Text, d.CB_Zuordnung_1_2.Text, d.CB_Zuordnung_2_1.Text}, [Is].EqualTo({"K1 = XXX", "K2 = 010", "K5 = 011"}))
        Assert.That(d.CB_Zuordnung_1_2.Checked And d.CB_Zuordnung_2_1.Checked)
    End Sub

    <Test>
    Public Sub Panel_zeigt_die_Daten_seines_Kanals()
        ' HMI_Datenbank() puts panel 010 on box 0 of unit 1. HMI_starten adds the KSQ stub on link
        ' 20 and the panel stub on link 21.
        Dim f = HMI_starten(HMI_Datenbank())
        Positiv_laden(f.Cc_comport1, 2, 600, 0)
        ' Each Zeigt waits on its own. Once t12 and t14 match, the remaining fields are read from
        ' a single snapshot of the display file.
        Assert.That(Zeigt("t12.txt", "PLAN7"), "Plan")
        ' die Sprungerkennung hält den ersten Wert nach dem Sprung von 0 V einen Zyklus zurück
        Assert.That(Zeigt("t14.txt", (1.7F).ToString & "V"), "Spannung")
        Dim a = Anzeige(21, "010")
        ' (1.7F).ToString uses the current culture, so the expected voltage text follows the
        ' decimal separator of the test machine.
        Assert.That({a("t11.txt"), a("t13.txt"), a("t14.txt"), a("t16.txt"), a("t15.txt"), a("u3.txt"), a("page0.bco")},
                    [Is].EqualTo({"A7", "200mA", (1.7F).ToString & "V", "-> 310", "000:20:00", "K: 1", "YELLOW"}))
        Assert.That(f.Display_Com_Port1.HMI_Flaeche(0, 0), [Is].EqualTo("1500"))
        ' unveränderte datensätze werden nicht noch einmal gesendet
        Assert.That(Warten_auf(Function() Anzeige(21, "010")("datensaetze").EndsWith(" 0")))
    End Sub

    <Test>
    Public Sub Tasten_starten_ueberspringen_und_loeschen()
        Dim f = HMI_starten(HMI_Datenbank())
        Positiv_laden(f.Cc_comport1, 2, 600, 0)
        Assert.That(Zeigt("t16.txt", "-> 310"))
        ' Druecken appends each key name as a line to panel 010's .taste file. After each key, the
        ' test waits on a field of Cc_comport1 before pressing the next one.
        Druecken(21, "010", "b2")
        Assert.That(Warten_auf(Function() Feld(f.Cc_comport1, 38) = "0"), "gestartet")
        Druecken(21, "010", "b1")
        Assert.That(Warten_auf(Function() Feld(f.Cc_comport1, 64) = "2"), "Seite 2")
        ' Both lines are written in one call, b0 first and loeschen second.
        Druecken(21, "010", "b0", "loeschen")
        Assert.That(Warten_auf(Function() Feld(f.Cc_comport1, 38) = "3"), "gelöscht")
        Assert.That(Meldungen, [Is].Empty)
    End Sub

    <Test>
    Public Sub Laden_oeffnet_den_Editor_mit_Barcodefeld()
        Dim db = HMI_Datenbank()
        ' No KSQ stub here; only the panel stub runs, and it starts before the program.
        Panels(21, "10")
        Dim f = Starten(db)
        ' Waiting until u2.txt shows HMI010 makes sure the panel is being served before any key is
        ' written.
        Assert.That(Zeigt("u2.txt", "HMI010"))
        Druecken(21, "010", "b0", "laden")
        Assert.That(Warten_auf(Function() f.Prozess_anlegen.Visible))
        ' The editor must open with TB_barcode as its active control.
        Assert.That(f.Prozsseditor2.ActiveControl, [Is].SameAs(f.Prozsseditor2.TB_barcode))
    End Sub

    <Test>
    Public Sub Senden_vom_Panel_fuer_genau_diesen_Kanal_endet_ohne_Lizenz()
        ' Panel 010 an Kasten 6 = Unit 2, Kanal 2
        Dim db = HMI_Datenbank(5, 2)
        ' PLAN8 / A8 is seeded so that the editor entries below name an existing positive program.
        Sql(db, "insert into Programm_positiv (Stromplan, Fertigungsauftrag) values ('PLAN8', 'A8')")
        Dim f = HMI_starten(db)
        ' Unit1.K1 is checked first. The panel send must replace this choice with unit 2 channel
        ' 2, as the final assert shows.
        f.Prozsseditor2.Unit1.K1.Checked = True
        f.Prozsseditor2.TB_Stromplan.Text = "PLAN8"
        f.Prozsseditor2.TB_Fertigungsauftrag.Text = "A8"
        f.Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text = "2"
        Druecken(21, "010", "b0")
        Assert.That(Zeigt("t21.txt", "A8"), "Seite 2 zeigt den Auftrag im Editor")
        ' The test takes field 39 of unit 2 equal to 3 as the sign that channel 2 is empty before
        ' sending.
        Assert.That(Warten_auf(Function() Feld(f.Cc_comport2, 39) = "3"), "Kanal 2 leer")
        Druecken(21, "010", "senden")
        ' Meldungs_Timer closes the licence message box and records its text, so the wait can look
        ' for it in Meldungen.
        Assert.That(Warten_auf(Function() Meldungen.Exists(Function(m) m.StartsWith("Keine gültige Lizenz"))))
        Dim u = f.Prozsseditor2
        Assert.That({u.Unit1.K1.Checked, u.Unit2.K1.Checked, u.Unit2.K2.Checked}, [Is].EqualTo({False, False, True}))
    End Sub

    <Test>
    Public Sub Panel_das_nicht_mehr_antwortet_zeigt_seine_Fehlerzahl()
        Dim db = HMI_Datenbank()
        ' The stub process is kept so that the test can kill it and make the panel fall silent.
        Dim panel = Panels(21, "10")
        Dim f = Starten(db)
        Dim k1 = f.Display_Com_Port1.CB_Zuordnung_1_1
        Assert.That(Warten_auf(Function() k1.Text = "010 TF: 0"))
        panel.Kill()
        ' After the kill, the caption counts failed exchanges, and the test expects it to reach 15
        ' with the box turned LightCoral.
        Assert.That(Warten_auf(Function() k1.Text = "010 TF: 15"))
        Assert.That(k1.BackColor, [Is].EqualTo(Drawing.Color.LightCoral))
    End Sub

    <Test>
    Public Sub Tasten_in_Schritt_320_starten_und_wiederholen_in_400_brechen_sie_ab()
        Dim f = HMI_starten(HMI_Datenbank())
        Dim cc = f.Cc_comport1
        Positiv_laden(cc, 1, 60, 600)
        Assert.That(Zeigt("t16.txt", "320"))
        Druecken(21, "010", "b1")
        Assert.That(Warten_auf(Function() Feld(cc, 38) = "0"), "gestartet")
        ' The panel property vis b2 equal to 1 shows that the b2 key is offered in step 320.
        Assert.That(Zeigt("vis b2", "1"))
        Druecken(21, "010", "b2")
        ' Feld returns text, so Val converts it before the numeric comparison. Field 6 rising
        ' above 700 is taken as the step being repeated.
        Assert.That(Warten_auf(Function() Val(Feld(cc, 6)) > 700), "Schritt wiederholt")
        ' Two direct skips move the unit on to step 400 without using the panel.
        cc.schritt_ueberspringen(0)
        cc.schritt_ueberspringen(0)
        Assert.That(Zeigt("t16.txt", "400"))
        Druecken(21, "010", "b2")
        ' In step 400 the same b2 key aborts, which shows as field 38 becoming 2.
        Assert.That(Warten_auf(Function() Feld(cc, 38) = "2"), "Einbetten abgebrochen")
    End Sub

    <Test>
    Public Sub Antwort_mit_falscher_Summe_oder_Nummer_bleibt_ohne_Wirkung()
        Dim f = Starten()
        Dim d = f.Display_Com_Port1
        ' The handler is called directly, with no port or panel. The first message differs from
        ' the accepted one only in the field before the address (11 instead of 10). The second
        ' differs only in the address (011, while 010 is the panel handled). Neither may open
        ' Prozess_anlegen; the third, with both matching, must open it.
        d.HMI_interaktion_behandlung("!&0&8&0&0&0&2&11&010&" & ChrW(6) & "00", 0, 0, 0, "010")
        d.HMI_interaktion_behandlung("!&0&8&0&0&0&2&10&011&" & ChrW(6) & "00", 0, 0, 0, "010")
        Assert.That(f.Prozess_anlegen.Visible, [Is].False)
        d.HMI_interaktion_behandlung("!&0&8&0&0&0&2&10&010&" & ChrW(6) & "00", 0, 0, 0, "010")
        Assert.That(f.Prozess_anlegen.Visible)
    End Sub

    <Test>
    Public Sub Port_der_nicht_aufgeht_wird_als_geschlossen_gespeichert()
        Dim db = Neue_Datenbank()
        ' No stub is started for /dev/ttyUSB29 in this test, yet the row says the port was open.
        Sql(db, "update comport_config set Comport = '/dev/ttyUSB29', Geoeffnet = '1' where Element = 'Display_Com_Port1'")
        Dim f = Starten(db)
        ' B_Start becoming enabled shows that the program gave up on the port, and the stored row
        ' must then read Geoeffnet 0.
        Assert.That(Warten_auf(Function() f.Display_Com_Port1.B_Start.Enabled))
        Assert.That(Sql(db, "select Geoeffnet from comport_config where Element = 'Display_Com_Port1'"), [Is].EqualTo("0"))
    End Sub
End Class

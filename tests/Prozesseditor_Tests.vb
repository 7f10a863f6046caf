''' <summary>
''' Prozesseditor (Prozsseditor2 auf "Programme / Aufträge"): Pläne und Aufträge anlegen, laden,
''' löschen, suchen, filtern und an die Einheiten senden, so wie Form1 den Editor einbindet.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Prozesseditor_Tests
    ''' <summary>
    ''' Each test gets a fresh database from SetUp and seeds rows with Sql before Starten, so the
    ''' editor lists them.
    ''' </summary>
    Private db As String

    <SetUp>
    Public Sub Anfang()
        db = Neue_Datenbank()
    End Sub

    <TearDown>
    Public Sub Ende()
        Beenden()
        Stoppen()
    End Sub

    <Test>
    Public Sub Modus_zeigt_Panel_und_Plaene_dieses_Modus()
        ' KSQproductionart 2 marks a minus plan and 3 a voltage plan, as the lists asserted below
        ' show.
        Sql(db, "INSERT INTO Prozesseditor (Bezeichnung, Schritte, KSQproductionart) VALUES ('Minus1', '1', '2'), ('Spannung1', '1', '3')")
        Sql(db, "INSERT INTO Programm_positiv (Stromplan, Fertigungsauftrag) VALUES ('Plus1', 'FA1')")
        Dim pe = Editor(Starten(db))
        ' Joins the first cell of every real row, leaving out the grid's new-row placeholder.
        Dim liste = Function(g As DataGridView) String.Join(",", g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value))

        ' With Antwort set to No, the timer answers the confirmation with No, so the mode must
        ' stay positive. Yes is restored right after so that the next Modus call is confirmed.
        Antwort = DialogResult.No
        Modus(pe.RB_negativ)
        Antwort = DialogResult.Yes
        Assert.That(pe.RB_positiv.Checked And pe.KSQpositiv_panel.Visible And Not pe.RB_negativ.Checked, "Nein behält die Betriebsart")
        Modus(pe.RB_negativ)
        Assert.That(Meldungen, Has.Some.Contains("-POSITIV- oder -NEGATIV-"))
        Assert.That(pe.Panel_negativ_Prozess.Visible And Not pe.KSQpositiv_panel.Visible)
        Assert.That(liste(pe.DataGridView1), [Is].EqualTo("Minus1"))
        Modus(pe.RB_Spannung)
        Assert.That(pe.Panel_negativ_Prozess.Visible And Not pe.Panel_Uebergeben.Visible)
        Assert.That(liste(pe.DataGridView1), [Is].EqualTo("Spannung1"))
        Modus(pe.RB_positiv)
        Assert.That(pe.KSQpositiv_panel.Visible And Not pe.Panel_Uebergeben.Visible)
        ' Positive plans are listed in DataGridView2, minus and voltage plans in DataGridView1.
        Assert.That(pe.DataGridView2.Visible And Not pe.DataGridView1.Visible)
        Assert.That(pe.DataGridView2.Rows(0).Cells("Stromplan").Value, [Is].EqualTo("Plus1"))
    End Sub

    <Test>
    Public Sub Uebergabeansicht_zeigt_die_Units()
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_negativ)
        Assert.That(pe.Panel_negativ_Prozess.Visible And Not pe.Panel_Uebergeben.Visible)
        ' B_Prozess_anlegen_uebergeben toggles between the plan panel and the transfer panel; the
        ' second click below switches back.
        pe.B_Prozess_anlegen_uebergeben.PerformClick()
        Warten(100)
        Assert.That(pe.Panel_Uebergeben.Visible And pe.Unit1.Visible And Not pe.Panel_negativ_Prozess.Visible)
        For Each knopf As Control In {pe.Unit1.B_GO_4, pe.Unit1.B_HOPP_4, pe.Unit1.B_loeschen4}
            ' The centre of each channel-4 button must lie inside Unit1's client width, so no
            ' button is cut off at the right edge.
            Assert.That(knopf.Left + knopf.Width \ 2, [Is].LessThan(pe.Unit1.ClientSize.Width), knopf.Name)
        Next
        Assert.That(pe.B_Save.Visible, [Is].False)
        pe.B_Prozess_anlegen_uebergeben.PerformClick()
        Assert.That(pe.Panel_negativ_Prozess.Visible And Not pe.Panel_Uebergeben.Visible)
    End Sub

    ' Minusplan
    <Test>
    Public Sub Minusplan_speichern_und_aendern()
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_negativ)
        ' The step count is set to 2 first so that UserControl12 can be filled.
        pe.NuD_Anzahl_Schritte.Value = 2
        Eingeben(pe.TB_Stromplan, "Kupfer1")
        ' Dauer 0010 is ten minutes: it is saved as 600 seconds and shown after loading as
        ' 000:10:00.
        Schritt(pe.UserControl11, "1", "0010")
        ' Giving an end current turns the ramp on, which is stored as 1 in UserControl12.Rampe.
        Schritt(pe.UserControl12, "1", "0020", ende:="3")
        pe.B_Save.PerformClick()
        Warten(200)
        Assert.That(Sql(db, "SELECT Schritte || '|' || ""UserControl11.Strom_Start"" || '|' || ""UserControl11.Dauer"" || '|' || ""UserControl12.Strom_Ende"" || '|' || ""UserControl12.Rampe"" || '|' || KSQproductionart FROM Prozesseditor WHERE Bezeichnung = 'Kupfer1'"), [Is].EqualTo("2|1|600|3|1|2"))
        ' Values use the decimal comma. The charge matches 1 × 10/60 + (1 + 3)/2 × 20/60 = 0,167 +
        ' 0,667 = 0,83.
        Assert.That({pe.TB_AH_DM2.Text, pe.TB_SChichtdicke.Text}, [Is].EqualTo({"0,83", "10,25"}))
        Assert.That(Sql(db, "SELECT AH || '|' || Schichtdicke FROM Prozesseditor"), [Is].EqualTo("0,83|10,25"))
        Assert.That(pe.DataGridView1.Rows(0).Cells("Bezeichnung").Value, [Is].EqualTo("Kupfer1"))

        ' Saving under the same name updates the row instead of adding one: the count stays 1 and
        ' Strom_Start becomes 2.
        Eingeben(pe.UserControl11.Strom_Start, "2")
        pe.B_Save.PerformClick()
        Warten(200)
        Assert.That(Sql(db, "SELECT count(*) || '|' || max(""UserControl11.Strom_Start"") FROM Prozesseditor"), [Is].EqualTo("1|2"))
    End Sub

    ' Spannungsplan: je Schritt ein Stromlimit
    <Test>
    Public Sub Spannungsplan_speichert_Stromlimit_je_Schritt()
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_Spannung)
        pe.NuD_Anzahl_Schritte.Value = 2
        Eingeben(pe.TB_Stromplan, "Span1")
        Schritt(pe.UserControl11, "2", "0010", limit:="2")
        Schritt(pe.UserControl12, "4", "0005", limit:="3")
        pe.B_Save.PerformClick()
        Warten(200)
        ' Limits are stored as a list with a leading separator, ;2;3; for steps one and two.
        Assert.That(Sql(db, "SELECT KSQproductionart || '|' || Limitierungen || '|' || ""UserControl12.Strom_Start"" FROM Prozesseditor"), [Does].StartWith("3|;2;3;"))
        Assert.That(pe.DataGridView1.Rows(0).Cells("Bezeichnung").Value, [Is].EqualTo("Span1"))
        ' With 16 steps, the last step control is UserControl116, and its limit ends the list as
        ' ;7.
        pe.NuD_Anzahl_Schritte.Value = 16
        Schritt(pe.UserControl116, "1", "0005", limit:="7")
        pe.B_Save.PerformClick()
        Warten(200)
        Assert.That(Sql(db, "SELECT Limitierungen FROM Prozesseditor"), [Does].StartWith(";2;3;").And.EndsWith(";7"), "Limit von Schritt 16")
        ' Span2 is inserted without Limitierungen, and toggling the modes reloads the list so that
        ' it appears.
        Sql(db, "INSERT INTO Prozesseditor (Bezeichnung, Schritte, KSQproductionart) VALUES ('Span2', '1', '3')")
        Modus(pe.RB_negativ)
        Modus(pe.RB_Spannung)
        For Each plan In {"Span1", "Span2"}
            pe.DataGridView1.ClearSelection()
            ' Each plan is selected alone and loaded, Span1 first and Span2 second, so an empty
            ' limit field afterwards shows that loading a plan without limits clears the previous
            ' plan's limits.
            pe.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) plan.Equals(r.Cells("Bezeichnung").Value)).Selected = True
            pe.B_load.PerformClick()
        Next
        Assert.That(pe.UserControl11.TB_Strom_maximum.Text, [Is].Empty, "Span2 hat keine Limits")
        Modus(pe.RB_negativ)
        ' Both plans are voltage plans, so the minus list holds only the new-row placeholder.
        Assert.That(pe.DataGridView1.Rows(0).IsNewRow)
    End Sub

    ' Positivplan / Fertigungsauftrag
    <Test>
    Public Sub Positivplan_speichern_und_aendern()
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_positiv)
        Positivplan(pe, "Pos1", "FA1")
        ' Vornickel time 000003 is stored as 3 and Belegen 0010 as 600, and Importiert stays empty
        ' for a plan made by hand.
        Assert.That(Sql(db, "SELECT Fertigungsauftrag || '|' || Vornickel_Stromdichte || '|' || Vornickel_Vorgabezeit || '|' || Belegen_Vorgabezeit0 || '|' || Kunde || '|' || Importiert FROM Programm_positiv WHERE Stromplan = 'Pos1'"), [Is].EqualTo("FA1|0,5|3|600|Kunde|"))
        Assert.That(pe.DataGridView2.Rows(0).Cells("Stromplan").Value, [Is].EqualTo("Pos1"))
        pe.KSQ_P_TB_Kunde.Text = "Kunde2"
        ' 926 is read as 9 h 26 min: 9 × 3600 + 26 × 60 = 33960 seconds, shown back as 009:26:00.
        pe.KSQ_P_TB_Einbetten_Zeit_soll.Text = "926"
        pe.B_Save.PerformClick()
        Warten(200)
        ' Saving again under Pos1 overwrites the row, leaving one row with the new customer and
        ' time.
        Assert.That(Sql(db, "SELECT count(*) || '|' || max(Kunde) || '|' || max(Einbetten_Vorgabezeit) FROM Programm_positiv"), [Is].EqualTo("1|Kunde2|33960"))
        Assert.That(pe.KSQ_P_TB_Einbetten_Zeit_soll.Text, [Is].EqualTo("009:26:00"))
    End Sub

    ' Speichern: Name leer oder mit verbotenen Zeichen, Wert keine Zahl, Feld leer
    <Test>
    Public Sub Speichern_mit_Fehler_meldet_und_speichert_nichts()
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_Spannung)
        Schritt(pe.UserControl11, "2", "0010", limit:="2")
        ' One error at a time, each followed by a save: an empty name, then # in the name, then a
        ' non-numeric limit. None of them may create a row.
        pe.TB_Stromplan.Text = ""
        pe.B_Save.PerformClick()
        Warten(200)
        Assert.That(Meldungen, Has.Some.EqualTo("Bitte Prozessbezeichnung eingeben!"))
        pe.TB_Stromplan.Text = "Span#1"
        pe.B_Save.PerformClick()
        Warten(200)
        Assert.That(Meldungen, Has.Some.StartsWith("Sonderzeichen in Bezeichnung Stromplan"))
        pe.TB_Stromplan.Text = "Span1"
        pe.UserControl11.TB_Strom_maximum.Text = "2a"
        pe.B_Save.PerformClick()
        Warten(200)
        Assert.That(Meldungen, Has.Some.StartsWith("Bitte nur Zahlenwerte"))
        Assert.That(Sql(db, "SELECT count(*) FROM Prozesseditor"), [Is].EqualTo(0))

        Modus(pe.RB_positiv)
        Positivplan(pe, "Pos1", "FA1")
        ' Pos1 is already saved, so a new name with an empty Belegen current must be refused,
        ' leaving one row.
        pe.TB_Stromplan.Text = "Pos2"
        pe.KSQ_P_TB_Belegen_Strom_soll.Text = ""
        pe.B_Save.PerformClick()
        Warten(200)
        Assert.That(Meldungen, Has.Some.EqualTo("Leeres Feld - bitte Wert eintragen"))
        Assert.That(Sql(db, "SELECT count(*) FROM Programm_positiv"), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub Plan_laden_bringt_alle_Felder_und_das_Diagramm()
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_negativ)
        pe.NuD_Anzahl_Schritte.Value = 2
        Eingeben(pe.TB_Stromplan, "Kupfer1")
        Eingeben(pe.TB_Schutzpotenzial, "0.2")
        Schritt(pe.UserControl11, "1", "0010")
        Schritt(pe.UserControl12, "1", "0020", ende:="3")
        pe.B_Save.PerformClick()
        Warten(200)
        ' The fields are overwritten with other values and the step count is changed to 5, so the
        ' load must restore every one of them.
        Eingeben(pe.TB_Stromplan, "Leer")
        Schritt(pe.UserControl11, "5", "0001")
        Schritt(pe.UserControl12, "5", "0001")
        pe.NuD_Anzahl_Schritte.Value = 5

        pe.DataGridView1.Rows(0).Selected = True
        pe.B_load.PerformClick()
        Warten(200)
        ' 0.2 comes back as 0,2 and 0010 as 000:10:00, and the ramp checkbox returns checked.
        Assert.That(New String() {pe.TB_Stromplan.Text, pe.NuD_Anzahl_Schritte.Value.ToString, pe.TB_Schutzpotenzial.Text, pe.UserControl11.Strom_Start.Text, pe.UserControl11.Dauer.Text, pe.UserControl12.Strom_Ende.Text, pe.UserControl12.Dauer.Text, pe.UserControl12.Rampe.Checked.ToString},
                    [Is].EqualTo(New String() {"Kupfer1", "2", "0,2", "1", "000:10:00", "3", "000:20:00", "True"}))
        ' The labels(3) curve peaks at the ramp end of 3, and its last X is 10 + 20 = 30 minutes.
        Dim kurve = pe.Chart1.Series(pe.labels(3)).Points
        Assert.That(kurve.Select(Function(p) p.YValues(0)).Max, [Is].EqualTo(3))
        Assert.That(kurve.Select(Function(p) p.XValue).Max, [Is].EqualTo(30))
    End Sub

    <Test>
    Public Sub Plan_loeschen_nach_Rueckfrage()
        ' Minus3 has no KSQproductionart.
        Sql(db, "INSERT INTO Prozesseditor (Bezeichnung, Schritte, KSQproductionart) VALUES ('Minus1', '1', '2'), ('Minus2', '1', '2'), ('Minus3', '1', NULL)")
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_negativ)
        pe.DataGridView1.Rows(1).Selected = True
        ' The timer confirms with Yes, and the recorded question names Minus2, the selected row.
        pe.Button3.PerformClick()
        Assert.That(Meldungen, Has.Some.Contains("Minus2"))
        pe.DataGridView1.Rows(1).Selected = True
        pe.Button3.PerformClick()
        ' Only Minus1 remains, so the second delete hit Minus3 in row 1: the plan without a type
        ' is listed among the minus plans.
        Assert.That(Sql(db, "SELECT group_concat(Bezeichnung) FROM Prozesseditor"), [Is].EqualTo("Minus1"))
        Assert.That(pe.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow), [Is].EqualTo(1))
    End Sub

    ' "FA Suchen" lädt genau einen Treffer; keiner oder mehrere werden gemeldet
    <Test>
    Public Sub Auftrag_suchen_laedt_nur_einen_eindeutigen_Treffer()
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_positiv)
        Positivplan(pe, "Pos1", "FA1")
        Positivplan(pe, "Pos2", "FA2")
        Positivplan(pe, "Pos3", "FA2")
        ' Searching for FA1 loads its plan Pos1 and enables sending.
        pe.TB_barcode.Text = "FA1"
        pe.B_barcode_laden.PerformClick()
        Assert.That(pe.TB_Stromplan.Text, [Is].EqualTo("Pos1"))
        Assert.That(pe.B_senden.Enabled)
        pe.TB_barcode.Text = "FA9"
        pe.B_barcode_laden.PerformClick()
        Warten(200)
        ' FA9 has no row and FA2 has two; both cases are reported and leave sending disabled.
        Assert.That(Meldungen, Has.Some.StartsWith("Fertigungsauftrag: FA9").And.Contains("wurde nicht gefunden"))
        Assert.That(pe.B_senden.Enabled, [Is].False)
        pe.TB_barcode.Text = "FA2"
        pe.B_barcode_laden.PerformClick()
        Warten(200)
        Assert.That(Meldungen, Has.Some.StartsWith("Fertigungsauftrag: FA2").And.Contains("ist mehrmals in Datenbank"))
        Assert.That(pe.B_senden.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub Filter_Manuell_Importiert_Angepasst()
        ' Importiert NULL marks a manual plan, 1 an imported plan and 2 an adapted one. By
        ' default, manual and imported plans are listed.
        Sql(db, "INSERT INTO Programm_positiv (Stromplan, Importiert) VALUES ('Manuell1', NULL), ('Import1', '1'), ('Angepasst1', '2')")
        Dim pe = Editor(Starten(db))
        Modus(pe.RB_positiv)
        Dim liste = Function() String.Join(",", pe.DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Stromplan").Value))
        Assert.That(liste(), [Is].EqualTo("Manuell1,Import1"))
        pe.CB_Stromplan_manuel.Checked = False
        Warten(100)
        Assert.That(liste(), [Is].EqualTo("Import1"))
        pe.CB_Stromplan_angepasst.Checked = True
        Warten(100)
        Assert.That(liste(), [Is].EqualTo("Import1,Angepasst1"))
    End Sub

    ' Startzeitvorwahl und Fläche erreichen Diagramm und Übergabe
    <Test>
    Public Sub Startzeit_und_Flaeche_erreichen_Diagramm_und_Uebergabe()
        Dim f = Starten(db)
        Dim pe = Editor(f)
        Modus(pe.RB_negativ)
        Eingeben(pe.TB_Stromplan, "Kupfer1")
        Schritt(pe.UserControl11, "1", "0030")
        pe.B_Save.PerformClick()
        pe.B_Prozess_anlegen_uebergeben.PerformClick()
        ' 926 is read as 9 h 26 min, like the plan times, and shown as 009h26m00s.
        Eingeben(pe.TB_Startzeitvorwahl, "926")
        Assert.That(pe.TB_Startzeitvorwahl.Text, [Is].EqualTo("009h26m00s"))
        Eingeben(pe.TB_Startzeitvorwahl, "0015")
        Assert.That(pe.TB_Startzeitvorwahl.Text, [Is].EqualTo("000h15m00s"))
        ' The start offset of 15 minutes moves the first point of the labels(4) curve to X = 15.
        Assert.That(pe.Chart1.Series(pe.labels(4)).Points(0).XValue, [Is].EqualTo(15))
        Eingeben(pe.TB_flaeche_in_dm2_vorgabe, "2")
        Eingeben(pe.TB_Fertigungsauftrag, "FA1")
        pe.Unit1.K1.Checked = True
        pe.B_senden.PerformClick()
        Assert.That(Meldungen, Has.Some.StartsWith("!! Der Prozess wird mit Vorwahlzeit begonnen"))
        ' At the unit, the offset becomes 15 × 60 = 900 seconds and 2 dm² becomes 2000.
        Assert.That(f.Cc_comport1.startzeit(0), [Is].EqualTo(900))
        Assert.That(f.Cc_comport1.flaeche(0), [Is].EqualTo(2000))
    End Sub

    ' ohne Einheit eine Meldung; sonst Plan gespeichert, Grenzen geprüft, Werte mit der
    ' Fläche an cc_comport, ohne Lizenz "Keine gültige Lizenz". Hinter der Lizenz sendet der
    ' Test selbst und die Einheit meldet das Programm.
    <Test>
    Public Sub Senden_uebergibt_den_Plan_mal_Flaeche_an_die_Einheit()
        Dim f = Starten(db)
        ' c is the unit object the transfer writes to, and its fields are read directly in the
        ' asserts below.
        Dim c = Einheit(f, 11, 4711, 1210)
        Dim pe = Editor(f)
        Modus(pe.RB_negativ)
        pe.NuD_Anzahl_Schritte.Value = 2
        Eingeben(pe.TB_Stromplan, "Kupfer1")
        Schritt(pe.UserControl11, "1", "0010")
        Schritt(pe.UserControl12, "1", "0020", ende:="1.2")
        pe.B_Prozess_anlegen_uebergeben.PerformClick()
        Eingeben(pe.TB_Fertigungsauftrag, "FA1")
        Eingeben(pe.TB_flaeche_in_dm2_vorgabe, "2")
        pe.B_senden.PerformClick()
        Warten(200)
        ' No channel is checked yet, so the send only reports that.
        Assert.That(Meldungen, Has.Some.EqualTo("Kein Gleichrichter zum Übertragen der Daten ausgewählt!"))

        pe.Unit1.K1.Checked = True
        pe.Unit1.K2.Checked = True
        pe.B_senden.PerformClick()
        Warten(200)
        ' The send saved the plan first, storing 1.2 as 1,2.
        Assert.That(Sql(db, "SELECT ""UserControl12.Strom_Ende"" FROM Prozesseditor WHERE Bezeichnung = 'Kupfer1'"), [Is].EqualTo("1,2"))
        Assert.That(Meldungen, Has.Some.StartsWith("Keine gültige Lizenz"))
        ' 2000 and 2400 match 1 × 2 × 1000 and 1,2 × 2 × 1000 for an area of 2 dm², and 2400
        ' appears for both checked channels, each marked as transferred.
        Assert.That(New Integer() {c.flaeche(0), c.daten_set(0, 0, 0), c.daten_set(0, 1, 1), c.daten_set(0, 2, 1), c.daten_set(1, 1, 1), c.daten_set(1, 3, 0), c.daten_uebertragen(0), c.daten_uebertragen(1)},
                    [Is].EqualTo(New Integer() {2000, 2000, 2400, 1800, 2400, 7500, 1, 1}))
        ' The plan name is padded to ten characters: Kupfer1 plus three spaces.
        Assert.That(c.programm_name, [Is].EqualTo("Kupfer1   "))

        c.daten_senden_negativ()
        ' Fields 38 and 39 must both reach 4, and c.daten is shown if they do not.
        Assert.That(Warten_auf(Function() Feld(c, 38) = "4" And Feld(c, 39) = "4"), c.daten)
        ' Fields 30 and 34 carry the name and order padded to ten characters, and field 46 carries
        ' the area 2000.
        Assert.That(Feld(c, 30) & "|" & Feld(c, 34) & "|" & Feld(c, 46), [Is].EqualTo("Kupfer1   |FA1       |2000"))
    End Sub

    ' Senden: Fertigungsauftrag leer oder mit verbotenen Zeichen, Fläche außerhalb 0,001..99999
    <Test>
    Public Sub Senden_mit_falschen_Angaben_meldet_und_uebergibt_nichts()
        Dim f = Starten(db)
        Dim pe = Editor(f)
        Modus(pe.RB_negativ)
        Eingeben(pe.TB_Stromplan, "Kupfer1")
        Schritt(pe.UserControl11, "1", "0010")
        pe.B_Prozess_anlegen_uebergeben.PerformClick()
        pe.Unit1.K1.Checked = True
        Eingeben(pe.TB_flaeche_in_dm2_vorgabe, "1")
        ' The first send lacks an order number, the second has # in it and the third has area 0.
        ' The timer closes each box, so all three texts are checked together afterwards.
        pe.B_senden.PerformClick()
        Eingeben(pe.TB_Fertigungsauftrag, "FA#1")
        pe.B_senden.PerformClick()
        Eingeben(pe.TB_Fertigungsauftrag, "FA1")
        Eingeben(pe.TB_flaeche_in_dm2_vorgabe, "0")
        pe.B_senden.PerformClick()
        Warten(200)
        Assert.That(Meldungen, Has.Some.EqualTo("Fertigungsauftrag hat keine Bezeichnung"))
        Assert.That(Meldungen, Has.Some.StartsWith("Sonderzeichen in Bezeichnung Fertigungsauftrag"))
        Assert.That(Meldungen, Has.Some.StartsWith("! Bitte Fläche zwischen"))
        ' None of the three sends may reach the unit.
        Assert.That(f.Cc_comport1.daten_uebertragen(0), [Is].EqualTo(0))
    End Sub

    ' Grenzen je Gerätetyp: die Meldung nennt die überschrittene Grenze und den Schritt
    <Test>
    Public Sub Grenzwert_Meldung_nennt_Grenze_und_Schritt()
        Dim f = Starten(db)
        Dim pe = Editor(f)
        ' Opens the transfer view, checks K1, enters FA1 and, where the area box is shown, the
        ' area, then sends.
        Dim senden = Sub(flaeche As String)
                         pe.B_Prozess_anlegen_uebergeben.PerformClick()
                         pe.Unit1.K1.Checked = True
                         Eingeben(pe.TB_Fertigungsauftrag, "FA1")
                         If pe.TB_flaeche_in_dm2_vorgabe.Visible Then Eingeben(pe.TB_flaeche_in_dm2_vorgabe, flaeche)
                         pe.B_senden.PerformClick()
                         Warten(200)
                     End Sub
        Modus(pe.RB_negativ)
        Eingeben(pe.TB_Stromplan, "Kupfer1")
        pe.NuD_Anzahl_Schritte.Value = 2
        Schritt(pe.UserControl11, "1", "0010")
        Schritt(pe.UserControl12, "2", "0010")
        ' Step 2 at 2 A with 2 dm² exceeds the channel maximum, and the message names unit 0 and
        ' step 2.
        senden("2")
        Assert.That(Meldungen, Has.Some.EqualTo("Code1220 Zulässiger Maximalstrom für einen Kanal an Unit-Nr.:  0 wurde bei Prozessschritt: 2 überschritten"))
        ' Switches back to the plan panel to lower step 2; the protective potential of 2 then
        ' trips the next limit.
        pe.B_Prozess_anlegen_uebergeben.PerformClick()
        Schritt(pe.UserControl12, "1", "0010")
        Eingeben(pe.TB_Schutzpotenzial, "2")
        senden("2")
        Assert.That(Meldungen, Has.Some.StartsWith("Code1220 Zulässiger Schutzpotenzialstrom"))

        Modus(pe.RB_Spannung)
        Eingeben(pe.TB_Stromplan, "Span1")
        ' 9 V in a voltage plan exceeds the maximum voltage.
        Schritt(pe.UserControl11, "9", "0010", limit:="1")
        senden("1")
        Assert.That(Meldungen, Has.Some.StartsWith("Code1220 Zulässige Maximalspannung"))

        Modus(pe.RB_positiv)
        Positivplan(pe, "Pos1", "FA1")
        ' Belegen at 1 A/dm² over 3 dm² is too high, and none of these attempts reaches channel 1.
        senden("3")
        Assert.That(Meldungen, Has.Some.StartsWith("Code1220 Strom bei Belegen1 zu groß" & vbCrLf & "Zulässiger Maximalstrom"))
        Assert.That(f.Cc_comport1.daten_uebertragen(0), [Is].EqualTo(0))
    End Sub

    ' "Anpassen" an einer Unit mit laufendem Positivprogramm öffnet den Auftrag im Editor;
    ' Übertragen speichert ihn als neuen, angepassten Plan. Das Programm lädt der Test hinter der
    ' Lizenz selbst in die Einheit (Form1 hat die Werte mal Fläche an cc_comport gegeben).
    <Test>
    Public Sub Anpassen_oeffnet_Auftrag_und_speichert_ihn_als_angepasst()
        Dim f = Starten(db)
        Dim c = Einheit(f, 12, 4712, 1210)
        Dim pe = Editor(f)
        Modus(pe.RB_positiv)
        Positivplan(pe, "Pos1", "FA1")
        pe.B_Prozess_anlegen_uebergeben.PerformClick()
        pe.Unit1.K1.Checked = True
        Eingeben(pe.TB_flaeche_in_dm2_vorgabe, "2")
        pe.B_senden.PerformClick()
        Warten(200)
        Assert.That(Meldungen, Has.Some.StartsWith("Keine gültige Lizenz"))
        ' Densities times area times 1000: Vornickel 0,5 × 2 gives 00000001000 and Belegen 1 × 2
        ' gives 0000002000, zero-padded to 11 and 10 digits.
        Assert.That(c.positiv_Vornickel_Stromdichte & "|" & c.positiv_Belegen_Stromdichte(0) & "|" & c.positiv_Belegen_Seiten, [Is].EqualTo("00000001000|0000002000|1"))
        ' Kunde is padded to eleven characters.
        Assert.That(c.positiv_Kunde, [Is].EqualTo("Kunde      "))

        c.daten_senden_positiv("Prozesseditor")
        Assert.That(Warten_auf(Function() Feld(c, 38) = "4"), c.daten)
        Warten(500)
        pe.Unit1.B_GO_1.PerformClick()
        ' GO starts the program, and field 42 reaching 320 is awaited.
        Assert.That(Warten_auf(Function() Feld(c, 42) = "320"), c.daten)
        Warten(500)
        ' The Anpassen button is made visible and enabled directly before it is clicked.
        pe.Unit1.B_Anpassen_1.Visible = True
        pe.Unit1.B_Anpassen_1.Enabled = True
        pe.Unit1.B_Anpassen_1.PerformClick()
        Assert.That(Meldungen, Has.Some.StartsWith("Produktionsprogramm in aktivem Betrieb. Soll das Produktionsprogramm am Gerät geändert werden?"))
        ' Adapt mode 2 locks the Vornickel and Belegen groups; the timer answered the question
        ' with Yes.
        Assert.That(pe.Programm_anpassen_modus, [Is].EqualTo(2))
        Assert.That(pe.KSQpositiv_panel.Visible And Not pe.KSQ_p_GB_Vornickel.Enabled And Not pe.KSQ_p_GB_Belegen.Enabled)
        Assert.That(pe.TB_Stromplan.Text & "|" & pe.TB_Fertigungsauftrag.Text & "|" & pe.TB_flaeche_in_dm2_vorgabe.Text, [Is].EqualTo("Pos1|FA1|2"))

        pe.KSQ_P_TB_Einbetten_Strom_soll.Text = "0.6"
        pe.B_senden.PerformClick()
        Warten(200)
        ' Sending from adapt mode stores a new row whose name starts with Pos1 and a space, with
        ' Importiert 2 and the new Einbetten density 0,6.
        Assert.That(Sql(db, "SELECT count(*) || '|' || max(Einbetten_Stromdichte) FROM Programm_positiv WHERE Stromplan LIKE 'Pos1 %' AND Importiert = '2'"), [Is].EqualTo("1|0,6"))
    End Sub

    <Test>
    Public Sub Programm_Fertigungsauftrag_schaltet_die_Uebersicht_um()
        Dim f = Starten(db)
        Dim pe = Editor(f)
        Assert.That(Warten_auf(Function() f.Einzeluebersicht1.Label11.Text = "Programm"))
        ' Each Button5 click toggles the column titles of Einzeluebersicht1 between the program
        ' view and the order view.
        pe.Button5.PerformClick()
        Assert.That(Warten_auf(Function() f.Einzeluebersicht1.Label11.Text = "Fertigungsauftrag" And f.Einzeluebersicht1.Label7.Text = "Restzeit"))
        pe.Button5.PerformClick()
        Assert.That(Warten_auf(Function() f.Einzeluebersicht1.Label11.Text = "Programm" And f.Einzeluebersicht1.Label7.Text = "Schritt"))
    End Sub

    ' Sprache: Beschriftungen des Editors deutsch und englisch; das Stromlimit bleibt ein Wert
    <Test>
    Public Sub Sprache_wechselt_die_Beschriftungen_des_Editors()
        Dim f = Starten(db)
        Dim pe = Editor(f)
        Modus(pe.RB_Spannung)
        Schritt(pe.UserControl11, "5", "0010", limit:="2")
        ' Index 1 switches to English and index 0 back to German; the limit value 2 must survive
        ' both switches.
        f.ComboBox1.SelectedIndex = 1
        Assert.That(New String() {pe.B_senden.Text, pe.B_Save.Text, pe.L_Stromplan.Text, pe.UserControl11.L_Strom_maximum.Text, pe.UserControl11.TB_Strom_maximum.Text},
                    [Is].EqualTo(New String() {"Program Transmit", "Program Save", "Program", "Current Limit", "2"}))
        f.ComboBox1.SelectedIndex = 0
        Assert.That(New String() {pe.B_senden.Text, pe.B_Save.Text, pe.L_Fertigungsauftrag.Text, pe.UserControl11.L_Strom_maximum.Text, pe.UserControl11.TB_Strom_maximum.Text},
                    [Is].EqualTo(New String() {"Program Übertragen", "Speichern", "Fertigungsauftrag", "Stromlimit", "2"}))
        Eingeben(pe.TB_Stromplan, "Span1")
        pe.B_Save.PerformClick()
        Warten(200)
        ' Saving after the switches stores the limit as ;2;.
        Assert.That(Sql(db, "SELECT Limitierungen FROM Prozesseditor"), [Does].StartWith(";2;"))
    End Sub
End Class

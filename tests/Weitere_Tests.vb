Imports WindowsApplication1

''' <summary>
''' Firmware-Update (Bootloader1, Bootloader-Attrappe an /dev/ttyUSB35..37), Import/Export
''' (Imort_export1), Badpflege (PRE), Lizenz-Link, Unterlagen und die Diagramm-Jobs D1, D5, D7.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Weitere_Tests
    ''' <summary>
    ''' Header row of 43 semicolon-separated names, Feld1 through Feld43, which sets the field count
    ''' an import row has to match; the rejection test checks for the number 43 in its hint.
    ''' </summary>
    ReadOnly Kopf As String = String.Join(";", Enumerable.Range(1, 43).Select(Function(i) "Feld" & i))

    ''' <summary>
    ''' Runs after every test and resets the shared Datei, so a path chosen in one test never
    ''' reaches the next test's import, export or licence click.
    ''' </summary>
    <TearDown>
    Public Sub Ende()
        Beenden()
        Geraete.Stoppen()
        Datei = Nothing
    End Sub

    ''' <summary>
    ''' Writes laenge bytes where byte i is i*7 Mod 251 (i=1 gives 7, i=36 gives 1), so every value
    ''' stays in 0..250 and fits CByte. Each call gets its own temp folder, so the fixed name
    ''' ksq.bin never collides.
    ''' </summary>
    Private Function Firmware(laenge As Integer) As String
        Dim datei As String = IO.Path.Combine(Temp_Ordner(), "ksq.bin")
        IO.File.WriteAllBytes(datei, Enumerable.Range(1, laenge).Select(Function(i) CByte(i * 7 Mod 251)).ToArray())
        Return datei
    End Function

    ''' <summary>
    ''' Opens the settings page first, then sets the port and Programm.Datei before pressing
    ''' B_Update, because the update reads both when it starts. Returns the bootloader control so
    ''' callers can read its texts and Stopp_Update.
    ''' </summary>
    Private Function Update_starten(f As Form1, port As String, datei As String) As Bootloader
        f.TSI_Settings.PerformClick()
        f.Bootloader1.TB_Comport.Text = port
        Programm.Datei = datei
        f.Bootloader1.B_Update.PerformClick()
        Return f.Bootloader1
    End Function

    <Test>
    Public Sub Firmware_Update_sendet_Datei_an_Bootloader()
        ' A 1000-byte image; the stub gets the line path and a target file and writes what it
        ' receives there, so the last asserts can compare the two files byte for byte.
        Dim bin As String = Firmware(1000)
        Dim empfangen As String = bin & ".empfangen"
        Dim port = Leitung(35, "/tmp/boot35")
        Attrappe("bootloader/bin/Debug/net48/bootloader_stub.exe", "/tmp/boot35 " & empfangen)
        Dim b = Update_starten(Starten(), port, bin)
        Assert.That(Warten_auf(Function() Meldungen.Contains(b.Messagebox_text(10))), [Is].True, String.Join(" | ", Meldungen))
        ' The success message can show before the stub has finished writing the received file, so
        ' the test waits before reading it.
        Warten(500)
        Assert.That(IO.File.ReadAllBytes(empfangen), [Is].EqualTo(IO.File.ReadAllBytes(bin)))
        Assert.That(b.Softwareversion.Text, [Is].EqualTo(b.Softwareversion_text(10)))
    End Sub

    <Test>
    Public Sub Firmware_Update_bricht_nach_zu_vielen_NAK_ab()
        Dim port = Leitung(36, "/tmp/boot36")
        ' Same stub with a third argument; here the run has to end with message 3 and version text
        ' 3 instead of 10.
        Attrappe("bootloader/bin/Debug/net48/bootloader_stub.exe", "/tmp/boot36 /tmp/boot36.bin 512")
        Dim b = Update_starten(Starten(), port, Firmware(1000))
        Assert.That(Warten_auf(Function() Meldungen.Contains(b.Messagebox_text(3))), [Is].True, String.Join(" | ", Meldungen))
        Assert.That(b.Softwareversion.Text, [Is].EqualTo(b.Softwareversion_text(3)))
    End Sub

    <Test>
    Public Sub Stopp_bricht_Update_ab_auch_beim_zweiten_Mal()
        Dim port = Leitung(37, "/tmp/boot37")
        Dim bin As String = Firmware(1000)
        Dim f = Starten()
        ' Runs the update and stop twice on one form; the count of message 0 has to equal the
        ' attempt number, so a second stop that shows nothing fails on attempt 2.
        For versuch = 1 To 2
            Dim b = Update_starten(f, port, bin)
            Warten(500)
            Assert.That(b.Stopp_Update.Visible, [Is].True)
            b.Stopp_Update.PerformClick()
            Assert.That(Warten_auf(Function() Meldungen.Where(Function(m) m = b.Messagebox_text(0)).Count = versuch), [Is].True)
        Next
    End Sub

    <Test>
    Public Sub Import_Link_liest_neueste_CSV_in_die_Programmliste()
        Dim ordner As String = Temp_Ordner()
        ' Builds a 43-field row. Decimal commas such as 1,5 stay inside one field because the
        ' separator is the semicolon, and the trailing semicolon adds the empty 43rd field.
        Dim zeile = Function(plan As String) plan & ";FA-" & plan & ";M1;M2;M3;M4;Ni+Cu ä;AP1;;;10;1,5;Kunde;1;10;0,1;2;000:05:00;0,1;True;0;2;3;3;0;0;000:10:00;000:10:00;000:00:00;000:00:00;1;1;0;0;0,1;0,1;0;0;1;000:02:00;0,1;offen;"
        IO.File.WriteAllLines(IO.Path.Combine(ordner, "auftraege.csv"), {Kopf, zeile("SP-100"), zeile("SP-200")})
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        f.TSI_Settings.PerformClick()
        ' Datei is set before the link button is pressed; the import then stores the folder of
        ' this path, not the file, in Dateilink column 2.
        Datei = IO.Path.Combine(ordner, "auftraege.csv")
        ' With auto delete on, the CSV has to be gone after the import, as the last assert checks.
        f.Imort_export1.CB_auto_loeschen.Checked = True
        f.Imort_export1.B_Import_Link.PerformClick()
        Assert.That(Warten_auf(Function() f.Imort_export1.L_datensaetze_importiert.Text.EndsWith("2")), [Is].True)
        f.TSI_Prozess.PerformClick()
        ' String.Concat turns an empty cell (Nothing) into "", so the lookup never throws on blank
        ' rows.
        Dim liste = Function() f.Prozsseditor2.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Concat(r.Cells("Stromplan").Value)).ToList()
        Assert.That(Warten_auf(Function() liste().Contains("SP-200")), [Is].True)
        Assert.That(liste(), Has.Member("SP-100"))
        Assert.That(Sql(db, "SELECT `2` FROM comport_config WHERE Element = 'Dateilink'"), [Is].EqualTo(ordner))
        Assert.That(Sql(db, "SELECT count(*) FROM Programm_positiv WHERE Importiert = '1' AND Fertigungsauftrag = 'FA-SP-100'"), [Is].EqualTo(1))
        ' Checks that the plus sign and the umlaut in Kurztext survive the CSV read unchanged.
        Assert.That(Sql(db, "SELECT Kurztext FROM Programm_positiv WHERE Stromplan = 'SP-100'"), [Is].EqualTo("Ni+Cu ä"))
        Assert.That(IO.File.Exists(Datei), [Is].False, "nach dem Import gelöscht")
    End Sub

    <Test>
    Public Sub Import_meldet_Ordner_ohne_CSV_und_falsche_Feldzahl()
        Dim ordner As String = Temp_Ordner()
        Dim db = Neue_Datenbank()
        ' Presets the import folder in the database, so the form must load it into TB_import_link
        ' at start.
        Sql(db, "UPDATE comport_config SET `2` = '" & ordner & "' WHERE Element = 'Dateilink'")
        Dim f = Starten(db)
        f.TSI_Settings.PerformClick()
        Dim ie = f.Imort_export1
        Assert.That(ie.TB_import_link.Text, [Is].EqualTo(ordner))
        ie.B_Import_Sofort.PerformClick()
        ' The folder has no CSV yet, so an immediate import has to report labels(5) and not an
        ' error.
        Assert.That(Warten_auf(Function() ie.L_aktualisiert_um.Text.StartsWith(ie.labels(5))), [Is].True)
        ' Only two fields per row, so the hint has to name the expected 43, and the file stays
        ' even with auto delete on.
        IO.File.WriteAllLines(IO.Path.Combine(ordner, "kurz.csv"), {"Stromplan;Fertigungsauftrag", "SP-1;FA-1"})
        ie.CB_auto_loeschen.Checked = True
        ie.B_Import_Sofort.PerformClick()
        Assert.That(Warten_auf(Function() ie.L_Hinweistext.Text.Contains("43")), [Is].True)
        Assert.That(IO.File.Exists(IO.Path.Combine(ordner, "kurz.csv")), "abgelehnte Datei bleibt")
        Assert.That(Sql(db, "SELECT count(*) FROM Programm_positiv"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub Export_schreibt_Logzeilen_des_Auftrags_oder_Stromplans()
        Dim ordner As String = Temp_Ordner()
        Dim db = Neue_Datenbank()
        ' Worked example: order FA-1 matches the 1500 row through Auftrag1, the 1700 row through
        ' Auftrag2 and the Log7 900 row through Auftrag4, giving Anzahl:3. Plan PL-1 matches 1600
        ' through Programm2 and 1700 through Programm1, giving Anzahl:2. PL-2 is never selected.
        Sql(db, "INSERT INTO Log3 (Strom1, Zeitstempel, Auftrag1, Auftrag2, Programm1, Programm2) VALUES (1500, 1, 'FA-1', '', 'PL-2', ''), (1600, 2, 'FA-2', '', '', 'PL-1'), (1700, 3, 'FA-2', 'FA-1', 'PL-1', '')")
        Sql(db, "INSERT INTO Log7 (Strom1, Zeitstempel, Auftrag4) VALUES (900, 4, 'FA-1')")
        Dim f = Starten(db)
        f.TSI_Settings.PerformClick()
        Datei = IO.Path.Combine(ordner, "log.csv")
        f.Imort_export1.B_export_link.PerformClick()
        f.Imort_export1.TB_fertigungsauftrag_selection.Text = "FA-1"
        f.Imort_export1.B_exportieren.PerformClick()
        Assert.That(Warten_auf(Function() f.Imort_export1.L_export_Anzahl.Text.StartsWith("Anzahl:3")), [Is].True, f.Imort_export1.L_export_Anzahl.Text)
        ' The export writes log_<something>.csv next to the chosen log.csv, and Single() requires
        ' exactly one such file.
        Dim zeilen = IO.File.ReadAllLines(IO.Directory.GetFiles(ordner, "log_*.csv").Single())
        Assert.That(zeilen(0), Does.StartWith("Strom1;Strom2"))
        Assert.That(zeilen.Skip(1).Select(Function(z) z.Split(";"c)(0)), [Is].EquivalentTo({"1500", "1700", "900"}))
        Assert.That(Sql(db, "SELECT `4` FROM comport_config WHERE Element = 'Dateilink'"), [Is].EqualTo(IO.Path.Combine(ordner, "log.csv")))
        ' Deleting the first export lets the second read find only the new file with Single().
        IO.File.Delete(IO.Directory.GetFiles(ordner, "log_*.csv").Single())
        f.Imort_export1.RB_1.Checked = True
        f.Imort_export1.TB_Stromplan_selection.Text = "PL-1"
        f.Imort_export1.B_exportieren.PerformClick()
        Assert.That(Warten_auf(Function() f.Imort_export1.L_export_Anzahl.Text.StartsWith("Anzahl:2")), [Is].True, f.Imort_export1.L_export_Anzahl.Text)
        ' Allows for the count label changing before the file has been fully written.
        Warten(300)
        zeilen = IO.File.ReadAllLines(IO.Directory.GetFiles(ordner, "log_*.csv").Single())
        Assert.That(zeilen.Skip(1).Select(Function(z) z.Split(";"c)(0)), [Is].EquivalentTo({"1600", "1700"}))
    End Sub

    <Test>
    Public Sub Loeschen_eines_Kanals_exportiert_vorher_seinen_Auftrag()
        Dim ordner As String = Temp_Ordner()
        Dim db = Neue_Datenbank()
        ' Sets export path auto.csv and Field15 to '1'; the next assert shows that this value
        ' loads as CB_autoexport checked.
        Sql(db, "UPDATE comport_config SET `4` = '" & IO.Path.Combine(ordner, "auto.csv") & "', Field15 = '1' WHERE Element = 'Dateilink'")
        Dim f = Starten(db)
        Assert.That(f.Imort_export1.CB_autoexport.Checked, [Is].True)
        Programm_laden(Einheit(f, 38, 12345, 1210))
        f.Timer2.Interval = 300
        ' The order number is padded with spaces to ten characters, and the exported lines must
        ' contain that padded form between semicolons.
        Assert.That(Warten_auf(Function() CLng(Sql(db, "SELECT count(*) FROM Log0 WHERE Auftrag1 = 'FA4711    '")) > 0), [Is].True)
        ' Klicken calls OnClick directly, so the delete works even if the button is disabled or
        ' hidden at this moment.
        Klicken(f.Prozsseditor2.Unit1.Controls.Find("B_loeschen1", True).Single())
        ' The automatic export names its file from auto.csv plus the order, giving auto_FA4711….
        Assert.That(Warten_auf(Function() IO.Directory.GetFiles(ordner, "auto_FA4711*.csv").Length = 1), [Is].True, String.Join(" | ", Meldungen))
        Warten(300)
        Dim zeilen = IO.File.ReadAllLines(IO.Directory.GetFiles(ordner, "auto_FA4711*.csv").Single())
        Assert.That(zeilen.Length, [Is].GreaterThan(1))
        Assert.That(zeilen.Skip(1), Has.All.Contains(";FA4711    ;"))
    End Sub

    <Test>
    Public Sub Automatik_Haken_bleiben_nach_Neustart()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        f.TSI_Settings.PerformClick()
        f.Imort_export1.CB_auto_loeschen.Checked = True
        Beenden()
        f = Starten(db)
        Assert.That(f.Imort_export1.CB_auto_loeschen.Checked, [Is].True)
        Assert.That(f.Imort_export1.CB_autoimport.Checked, [Is].False)
    End Sub

    <Test>
    Public Sub PRE_Position_zeigt_Badwerte_und_Strom_der_zugeordneten_Units()
        Dim db = Neue_Datenbank()
        ' Fields are semicolon lists with one entry per slot: Dosage2 shows Netzmittel,
        ' Intervall_soll_2 shows 200 and Menge_soll_1 shows 50. Zuordnung_Units is a leading empty
        ' entry and then 24 flags, where only unit 1 is set.
        Sql(db, "UPDATE PRE SET Prozessname = 'Nickel', Bezeichnung_Substanz = 'Glanz;Netzmittel;;', Intervall_Substanz = '100;200;;', Vorgabemenge_Substanz = '50;60;;', Zuordnung_Units = ';1" & String.Concat(Enumerable.Repeat(";0", 23)) & "' WHERE Badposition = 1")
        Dim f = Starten(db)
        Dim cc = Einheit(f, 39, 12345, 1210)
        Programm_laden(cc)
        cc.prozess_starten(0)
        f.TSI_Raltedor_PRE.PerformClick()
        Assert.That({f.TB_PRE_Prozessname.Text, f.TB_PRE_Dosage2.Text, f.TB_PRE_Intervall_soll_2.Text, f.TB_PRE_Menge_soll_1.Text}, [Is].EqualTo({"Nickel", "Netzmittel", "200", "50"}))
        Assert.That(f.CB_PRE_Unit_1.Checked, [Is].True)
        Assert.That(Warten_auf(Function() f.TB_pre_Strom_aktuell.Text = "500"), [Is].True, f.TB_pre_Strom_aktuell.Text)
        ' Position 3 has no units assigned in this database, so its current has to show 0.
        f.NUD_PRE_Position.Value = 3
        Warten(500)
        Assert.That(f.TB_pre_Strom_aktuell.Text, [Is].EqualTo("0"))
    End Sub

    <Test>
    Public Sub PRE_Aendern_Speichern_Abbrechen()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        f.TSI_Raltedor_PRE.PerformClick()
        f.NUD_PRE_Position.Value = 3
        ' Edit, save, edit again, cancel: the cancel has to restore the saved values, and a
        ' restart has to load them from the database.
        f.B_PRE_Zuordnung_aendern.PerformClick()
        Assert.That(f.TB_PRE_Prozessname.Enabled, [Is].True)
        f.TB_PRE_Prozessname.Text = "Kupfer"
        f.TB_PRE_Dosage1.Text = "Glanz"
        f.CB_PRE_Unit_5.Checked = True
        f.B_Pre_zuordnung_veraenderung_speichern.PerformClick()
        Assert.That(f.TB_PRE_Prozessname.Enabled, [Is].False)
        f.B_PRE_Zuordnung_aendern.PerformClick()
        f.TB_PRE_Prozessname.Text = "verworfen"
        f.CB_PRE_Unit_5.Checked = False
        f.B_PRE_Zuordnung_abbrechen.PerformClick()
        Assert.That(f.TB_PRE_Prozessname.Text, [Is].EqualTo("Kupfer"))
        Assert.That(f.CB_PRE_Unit_5.Checked, [Is].True)
        Beenden()
        f = Starten(db)
        f.TSI_Raltedor_PRE.PerformClick()
        f.NUD_PRE_Position.Value = 3
        Assert.That({f.TB_PRE_Prozessname.Text, f.TB_PRE_Dosage1.Text}, [Is].EqualTo({"Kupfer", "Glanz"}))
        Assert.That(f.CB_PRE_Unit_5.Checked, [Is].True)
        Assert.That(Meldungen, [Is].Empty)
    End Sub

    ''' <summary>
    ''' The timeout makes a blocking click fail the test after 30 seconds instead of hanging the
    ''' run.
    ''' </summary>
    <Test>
    <Timeout(30000)>
    Public Sub Lizenz_Link_zeigt_Werkzeug_oder_liest_gewaehlte_Datei()
        Dim liz As String = IO.Path.Combine(Temp_Ordner(), "keine_unit.liz")
        IO.File.WriteAllText(liz, New String("0"c, 64))
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        f.TSI_Settings.PerformClick()
        f.TB_Lizenz_link.Text = "lizenz"
        f.B_Lizenz_Link.PerformClick()
        Assert.That(f.Crypto1.Visible, [Is].True)
        ' The control at Crypto1's centre point has to be Crypto1 itself, which shows that no
        ' other settings control covers it.
        Assert.That(f.Settings.GetChildAtPoint(New Drawing.Point(f.Crypto1.Left + f.Crypto1.Width \ 2, f.Crypto1.Top + f.Crypto1.Height \ 2)), [Is].SameAs(f.Crypto1))
        ' With an empty link and no chosen file, the click must produce no message at all.
        f.TB_Lizenz_link.Text = ""
        Datei = Nothing
        f.B_Lizenz_Link.PerformClick()
        Assert.That(Meldungen, [Is].Empty)
        ' With a chosen file, the link box takes its path, and the path is still there after a
        ' restart.
        Datei = liz
        f.B_Lizenz_Link.PerformClick()
        Assert.That(f.TB_Lizenz_link.Text, [Is].EqualTo(liz))
        Beenden()
        f = Starten(db)
        Assert.That(f.TB_Lizenz_link.Text, [Is].EqualTo(liz))
    End Sub

    <Test>
    Public Sub Unterlagen_oeffnet_Ordner_mit_explorer()
        Dim pfad As String = Environment.GetEnvironmentVariable("PATH")
        ' Puts the stubs folder first on PATH, joined with ':', so a stub with the explorer name
        ' is found before any real one.
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(Quellordner, "stubs") & ":" & pfad)
        Try
            Dim f = Starten()
            f.TSI_Settings.PerformClick()
            Assert.DoesNotThrow(Sub() f.B_Unterlagen.PerformClick())
        Finally
            ' Restores PATH even when the assert fails, so later tests do not start the stubs.
            Environment.SetEnvironmentVariable("PATH", pfad)
        End Try
    End Sub

    <Test>
    Public Sub Unit_Knopf_und_Unit_Menue_waehlen_die_Kurven()
        Dim db = Neue_Datenbank()
        ' Unix seconds from 30 minutes ago, so both log rows are recent.
        Dim zeit As Long = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalSeconds) - 1800
        Dim spalten As String = "(Strom1, Strom2, Strom3, Strom4, Spannung1, Spannung2, Spannung3, Spannung4, Zeitstempel, Zeit, nn12, nn22, nn32, nn42)"
        Sql(db, "INSERT INTO Log1 " & spalten & " VALUES (1234, 0, 0, 0, '0', '0', '0', '0', " & zeit & ", 'x', '0', '0', '0', '0')")
        Sql(db, "INSERT INTO Log4 " & spalten & " VALUES (4321, 0, 0, 0, '0', '0', '0', '0', " & zeit & ", 'x', '0', '0', '0', '0')")
        Dim f = Starten(db)
        f.TSI_Diagramme.PerformClick()
        Dim strom = Function() f.Diagramme11.Chart1.Series("I-1").Points.Select(Function(p) p.YValues(0)).ToList()
        ' After A_2, series I-1 must contain Log1's 1234. After Unit_5, Q_Unit is 4 and the series
        ' must show Log4's 4321 and no longer 1234.
        Klicken(f.Diagramme11.A_2)
        Assert.That(strom(), Has.Member(1234))
        Klicken(f.Unit_5)
        Assert.That(f.Q_Unit, [Is].EqualTo(4))
        Assert.That(strom(), Has.Member(4321).And.No.Member(1234))
    End Sub

    <Test>
    Public Sub Suchen_sammelt_die_Auftraege_der_Logs()
        Dim db = Neue_Datenbank()
        ' Both rows contain FA-1, so the search collects FA-1 once and FA-2 from Auftrag3, and the
        ' empty value is never kept.
        Sql(db, "INSERT INTO Log2 (Auftrag1, Auftrag3) VALUES ('FA-1', 'FA-2'), ('FA-1', '')")
        Dim f = Starten(db)
        f.TSI_Diagramme.PerformClick()
        f.Diagramme11.TextBox1.Text = "FA-1"
        CType(f.Diagramme11.Controls.Find("Button1", True).Single(), Button).PerformClick()
        ' The ordered subquery makes group_concat return the result sorted, so FA-1,FA-2 also
        ' shows that FA-1 is stored only once.
        Assert.That(Sql(db, "SELECT group_concat(`1`) FROM (SELECT `1` FROM Suchen1 WHERE `1` LIKE 'FA%' ORDER BY 1)"), [Is].EqualTo("FA-1,FA-2"))
        Assert.That(Meldungen, [Is].Empty)
    End Sub
End Class

' Records the live data of 24 units in the database, switches the main window between its panels,
' and fills the history queues that the charts draw from. Timer2 builds one INSERT per active unit
' into its own table Log0…Log23 and sends them all as one Begin/End batch through db_aktion.
' zeitfenster reads those same tables back for the unit last chosen (diagramm_gewaelt). It copies
' the recent rows into a `temp` table and samples it window by window through db_aktion in
' "Reader-log" mode, reading the result from returnwert_log. It then pushes the samples into the
' unit's Strom_queue_n and calls sub_chart. queues_eingelesen records which unit/time-span pairs
' are already loaded, so each pair is read from the database only once.
Imports comport3

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'AUSWERTUNGEN LOG-Daten(alle 60 Sekunden)
    Private Sub log_daten_schreiben() Handles Timer2.Tick
        ' Index s runs from 0 to 23 and stands for the same unit in the array, the table name
        ' `Log<s>` and the `Unit` column, so the order of the controls here must follow the unit
        ' numbering.
        Dim comport() As cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12,
                                            Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}
        ' Slots 0 to 23 hold one statement per unit and slot 24 holds the combined batch.
        Dim db_command(24) As String
        ' Local time, written as text into `Zeit`; `Zeitstempel` gets UTC epoch seconds instead,
        ' and only that column is used for time windows when reading back.
        Dim datum_uhr As Date = Date.Now
        Dim unixTimestamp As Int32

        'aktuelle zeit und datum übertragen
        Dim unixEpoch As DateTime = New DateTime(1970, 1, 1, 0, 0, 0)
        Dim currentTime As DateTime = DateTime.UtcNow
        ' Seconds since 1970-01-01 UTC, rounded to the nearest whole second by CInt.
        unixTimestamp = CInt((currentTime - unixEpoch).TotalSeconds)

        'Aktuelle Statusdaten schreiben

        Dim Spannung_Schreib(4) As Single
        For s = 0 To 23 Step 1
            ' Spannung_set holds voltages in tenths, so 123 becomes 12.3; zeitfenster multiplies
            ' by 10 again on read. Slot 0 of Spannung_Schreib is not used.
            Spannung_Schreib(1) = Math.Round(Spannung_set(1, s) / 10, 1)
            Spannung_Schreib(2) = Math.Round(Spannung_set(2, s) / 10, 1)
            Spannung_Schreib(3) = Math.Round(Spannung_set(3, s) / 10, 1)
            Spannung_Schreib(4) = Math.Round(Spannung_set(4, s) / 10, 1)
            ' A row is written only when the unit's Start control is disabled and no_data is 0.
            ' `And` evaluates both sides. All other units get an empty statement and add nothing
            ' to the batch.
            If comport(s).Start.Enabled = False And comport(s).no_data = 0 Then 'Unit wird gerade über PC gesteuert und kann das Display unterscheiden.
                ' Unit 5, for example, writes to `Log5`. Free text (job, program and name from
                ' TextBox2) has each ' doubled, so A'1 is sent as 'A''1'. Voltages and areas go in
                ' as quoted text, and the decimal separator follows the current culture. Since
                ' this branch needs no_data = 0, `nn` always receives '0'.
                db_command(s) = "INSERT INTO `Log" & s.ToString & "`" &
                    "(`Strom1`,`Strom2`,`Strom3`,`Strom4`,`Spannung1`,`Spannung2`,`Spannung3`,`Spannung4`,`Seriennummer`,`Typnummer`,`Unit`,`Zeitstempel`,`Zeit`,`Flaeche1`,`Flaeche2`,`Flaeche3`,`Flaeche4`,`Auftrag1`,`Auftrag2`,`Auftrag3`,`Auftrag4`,`Programm1`,`Programm2`,`Programm3`,`Programm4`,Bezeichnung,`nn`,`nn11`,`nn21`,`nn31`,`Field40`,`nn12`,`nn22`,`nn32`,`nn42`" &
                    ") VALUES (" & Strom_set(1, s).ToString & "," & Strom_set(2, s).ToString & "," & Strom_set(3, s).ToString & "," & Strom_set(4, s).ToString & ",'" & Spannung_Schreib(1).ToString & "','" & Spannung_Schreib(2).ToString & "','" & Spannung_Schreib(3).ToString & "','" & Spannung_Schreib(4).ToString & "'," & Seriennummer(s) & "," & typnummer(s) & "," & s & "," & unixTimestamp & ",'" & datum_uhr.ToString & "','" & flaeche_comport(1, s) & "','" & flaeche_comport(2, s) & "','" & flaeche_comport(3, s) & "','" & flaeche_comport(4, s) & "','" & Replace(Auftragsnummer(1, s), "'", "''") & "','" & Replace(Auftragsnummer(2, s), "'", "''") & "','" & Replace(Auftragsnummer(3, s), "'", "''") & "','" & Replace(Auftragsnummer(4, s), "'", "''") & "','" & Replace(Prozessname(1, s), "'", "''") & "','" & Replace(Prozessname(2, s), "'", "''") & "','" & Replace(Prozessname(3, s), "'", "''") & "','" & Replace(Prozessname(4, s), "'", "''") & "','" & Replace(comport(s).TextBox2.Text, "'", "''") & "','" & comport(s).no_data.ToString & "','" & positiv_Istmenge_ist(1, s) & "','" & positiv_Istmenge_ist(2, s) & "','" & positiv_Istmenge_ist(3, s) & "','" & positiv_Istmenge_ist(4, s) & "','" & kanalzustand(1, s) & "','" & kanalzustand(2, s) & "','" & kanalzustand(3, s) & "','" & kanalzustand(4, s) & "');"
            Else
                ' An empty string makes the concatenation below skip this unit.
                db_command(s) = ""
            End If
        Next
        db_command(24) = ""
        ' All statements are wrapped in Begin;…End; so the database runs them as one transaction.
        ' If no unit qualifies, the batch is just "Begin;End;".
        db_command(24) = ("Begin;" + db_command(0) + db_command(1) + db_command(2) + db_command(3) + db_command(4) + db_command(5) + db_command(6) + db_command(7) + db_command(8) + db_command(9) + db_command(10) + db_command(11) + db_command(12) + db_command(13) + db_command(14) + db_command(15) + db_command(16) + db_command(17) + db_command(18) + db_command(19) + db_command(20) + db_command(21) + db_command(22) + db_command(23) + "End;")
        db_aktion(db_command(24), "schreiben", EventArgs.Empty)

    End Sub
    Private Sub logdaten_lesen(unit_gewaelt As Integer)
        Dim unixEpoch As DateTime = New DateTime(1970, 1, 1, 0, 0, 0)
        Dim currentTime As DateTime = DateTime.UtcNow
        Dim unixTimestamp As Int32
        unixTimestamp = CInt((currentTime - unixEpoch).TotalSeconds)
        For i = 1 To 4640 Step 1
            'letzten 3 Tage Speichern
            Dim zeit As Int32 = unixTimestamp - (60 * i)
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all six main menu items. It hides every panel, clears every highlight,
    ''' then shows and highlights only the panel that belongs to the clicked item.
    ''' </summary>
    Private Sub RALTEDORPREToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TSI_Status.Click, TSI_Prozess.Click, TSI_Diagramme.Click, TSI_Com.Click, TSI_Settings.Click, TSI_Raltedor_PRE.Click
        ' DirectCast throws if a sender is not a ToolStripMenuItem.
        Dim menuItem As System.Windows.Forms.ToolStripMenuItem = DirectCast(sender, System.Windows.Forms.ToolStripMenuItem)

        ' Layout is suspended on all containers before they are hidden. Only the panel chosen
        ' below is resumed, so hidden panels stay suspended until they are selected.
        Status.SuspendLayout()
        Diagramme.SuspendLayout()
        Raltedor_PRE_Table.SuspendLayout()
        Prozess_anlegen.SuspendLayout()
        Settings.SuspendLayout()
        Com_Verbindungen.SuspendLayout()
        Display_Verbindungen.SuspendLayout()
        Verbindungen_Panel.SuspendLayout()

        Status.Hide()
        Diagramme.Hide()
        Raltedor_PRE_Table.Hide()
        Prozess_anlegen.Hide()
        Settings.Hide()
        Com_Verbindungen.Hide()

        Display_Verbindungen.Hide()
        Raltedor_PRE_Table.Hide()
        Verbindungen_Panel.Hide()

        ' Every item is reset to the normal colour first, so exactly one item is highlighted after
        ' the Select Case.
        TSI_Status.BackColor = SystemColors.Control
        TSI_Diagramme.BackColor = SystemColors.Control
        TSI_Prozess.BackColor = SystemColors.Control
        TSI_Settings.BackColor = SystemColors.Control
        TSI_Com.BackColor = SystemColors.Control
        TSI_Raltedor_PRE.BackColor = SystemColors.Control

        ' The match is made on the control's Name string. If an item is renamed in the designer
        ' without changing its Case, a click leaves every panel hidden.
        Select Case menuItem.Name.ToString()
            Case "TSI_Status"
                Status.ResumeLayout()
                Status.Show()
                TSI_Status.BackColor = SystemColors.ActiveCaption
            Case "TSI_Diagramme"
                Diagramme.ResumeLayout()
                Diagramme.Show()
                TSI_Diagramme.BackColor = SystemColors.ActiveCaption
            Case "TSI_Prozess"
                Prozess_anlegen.ResumeLayout()
                Prozess_anlegen.Show()
                TSI_Prozess.BackColor = SystemColors.ActiveCaption
            Case "TSI_Com"
                ' The connections page is a container panel with two inner panels: counter value 0
                ' shows the COM list and any other value shows the display list, and the unused
                ' one is suspended again.
                Verbindungen_Panel.Show()
                Verbindungen_Panel.ResumeLayout()
                TSI_Com.BackColor = SystemColors.ActiveCaption
                Select Case B_Verbindungen_anzeigen_zaehler
                    Case 0
                        Com_Verbindungen.ResumeLayout()
                        Com_Verbindungen.Show()
                        Display_Verbindungen.SuspendLayout()
                        Display_Verbindungen.Hide()

                    Case Else
                        Com_Verbindungen.SuspendLayout()
                        Com_Verbindungen.Hide()
                        Display_Verbindungen.ResumeLayout()
                        Display_Verbindungen.Show()
                End Select
            Case "TSI_Settings"
                Settings.ResumeLayout()
                Settings.Show()
                TSI_Settings.BackColor = SystemColors.ActiveCaption
            Case "TSI_Raltedor_PRE"
                Raltedor_PRE_Table.ResumeLayout()
                Raltedor_PRE_Table.Show()
                TSI_Raltedor_PRE.BackColor = SystemColors.ActiveCaption
        End Select
    End Sub
    ''' <summary>
    ''' Raised by any of the four display port controls. The sender and address arguments are not
    ''' used; the handler always switches to the process panel exactly as a TSI_Prozess click would.
    ''' </summary>
    Private Sub HMI_Laden_button(sender As String, geräteadresse As Integer, kanaladresse As Integer) Handles Display_Com_Port1.laden_gedrueckt, Display_Com_Port2.laden_gedrueckt, Display_Com_Port3.laden_gedrueckt, Display_Com_Port4.laden_gedrueckt
        Status.SuspendLayout()
        Diagramme.SuspendLayout()
        Raltedor_PRE_Table.SuspendLayout()
        Prozess_anlegen.SuspendLayout()
        Settings.SuspendLayout()
        Com_Verbindungen.SuspendLayout()
        Display_Verbindungen.SuspendLayout()
        Verbindungen_Panel.SuspendLayout()

        Status.Hide()
        Diagramme.Hide()
        Raltedor_PRE_Table.Hide()
        Prozess_anlegen.Hide()
        Settings.Hide()
        Com_Verbindungen.Hide()

        Display_Verbindungen.Hide()
        Raltedor_PRE_Table.Hide()
        Verbindungen_Panel.Hide()

        TSI_Status.BackColor = SystemColors.Control
        TSI_Diagramme.BackColor = SystemColors.Control
        TSI_Prozess.BackColor = SystemColors.Control
        TSI_Settings.BackColor = SystemColors.Control
        TSI_Com.BackColor = SystemColors.Control
        TSI_Raltedor_PRE.BackColor = SystemColors.Control

        Prozess_anlegen.ResumeLayout()
        Prozess_anlegen.Show()
        TSI_Prozess.BackColor = SystemColors.ActiveCaption
        ' Gives keyboard focus to the barcode box on the process editor, so scanned input lands
        ' there at once.
        Prozsseditor2.TB_barcode.Select()
    End Sub

    ''' <summary>
    ''' Unit_n selects the zero-based unit index n − 1, which matches the LogN table number and the
    ''' queue index, and redraws like the unit buttons on the diagram screen (a_geclick).
    ''' </summary>
    Private Sub Unit_1_Click(sender As System.Object, e As System.EventArgs) Handles Unit_1.Click
        a_geclick(0)
    End Sub

    Private Sub Unit_2_Click(sender As System.Object, e As System.EventArgs) Handles Unit_2.Click
        a_geclick(1)
    End Sub

    Private Sub Unit_3_Click(sender As System.Object, e As System.EventArgs) Handles Unit_3.Click
        a_geclick(2)
    End Sub

    Private Sub Unit_4_Click(sender As System.Object, e As System.EventArgs) Handles Unit_4.Click
        a_geclick(3)
    End Sub

    Private Sub Unit_5_Click(sender As System.Object, e As System.EventArgs) Handles Unit_5.Click
        a_geclick(4)
    End Sub

    Private Sub Unit_6_Click(sender As System.Object, e As System.EventArgs) Handles Unit_6.Click
        a_geclick(5)
    End Sub

    Private Sub Unit_7_Click(sender As System.Object, e As System.EventArgs) Handles Unit_7.Click
        a_geclick(6)
    End Sub

    Private Sub Unit_8_Click(sender As System.Object, e As System.EventArgs) Handles Unit_8.Click
        a_geclick(7)

    End Sub

    Private Sub Unit_9_Click(sender As System.Object, e As System.EventArgs) Handles Unit_9.Click
        a_geclick(8)

    End Sub

    Private Sub Unit_10_Click(sender As System.Object, e As System.EventArgs) Handles Unit_10.Click
        a_geclick(9)

    End Sub

    Private Sub Unit_11_Click(sender As System.Object, e As System.EventArgs) Handles Unit_11.Click
        a_geclick(10)

    End Sub

    Private Sub Unit_12_Click(sender As System.Object, e As System.EventArgs) Handles Unit_12.Click
        a_geclick(11)

    End Sub

    Private Sub Unit_13_Click(sender As System.Object, e As System.EventArgs) Handles Unit_13.Click
        a_geclick(12)

    End Sub

    Private Sub Unit_14_Click(sender As System.Object, e As System.EventArgs) Handles Unit_14.Click
        a_geclick(13)

    End Sub

    Private Sub Unit_15_Click(sender As System.Object, e As System.EventArgs) Handles Unit_15.Click
        a_geclick(14)

    End Sub

    Private Sub Unit_16_Click(sender As System.Object, e As System.EventArgs) Handles Unit_16.Click
        a_geclick(15)

    End Sub

    Private Sub Unit_17_Click(sender As System.Object, e As System.EventArgs) Handles Unit_17.Click
        a_geclick(16)

    End Sub

    Private Sub Unit_18_Click(sender As System.Object, e As System.EventArgs) Handles Unit_18.Click
        a_geclick(17)

    End Sub

    Private Sub Unit_19_Click(sender As System.Object, e As System.EventArgs) Handles Unit_19.Click
        a_geclick(18)

    End Sub

    Private Sub Unit_20_Click(sender As System.Object, e As System.EventArgs) Handles Unit_20.Click
        a_geclick(19)

    End Sub

    Private Sub Unit_21_Click(sender As System.Object, e As System.EventArgs) Handles Unit_21.Click
        a_geclick(20)

    End Sub

    Private Sub Unit_22_Click(sender As System.Object, e As System.EventArgs) Handles Unit_22.Click
        a_geclick(21)

    End Sub

    Private Sub Unit_23_Click(sender As System.Object, e As System.EventArgs) Handles Unit_23.Click
        a_geclick(22)

    End Sub

    Private Sub Unit_24_Click(sender As System.Object, e As System.EventArgs) Handles Unit_24.Click
        a_geclick(23)

    End Sub
    Public Sub zeitfenster(Zeitraum_command As Int32, Zeitraum_adress_transfer As String, e As System.EventArgs) Handles Diagramme11.zeitraum
        'zeitraum_diagramm
        '0 = 1h
        '1 = 1 Tag
        '2 = 7 Tage
        '3 = 1 Monat
        '4 = 3 Monate
        '5 = 1 Jahr()
        zeitraum_diagramm = Zeitraum_command
        ' Q_Unit is taken from the last unit choice (button or Unit_n menu), not from the event
        ' arguments.
        Q_Unit = diagramm_gewaelt
        ' The seven history queues of the chosen unit. They are indexed by the time-span code, so
        ' code 1 uses Strom_queue_1. The array is typed Object, so Enqueue and dequeue are
        ' late-bound, which makes the lowercase dequeue resolve.
        Dim einlesewert() As Object = {Strom_queue_0(Q_Unit), Strom_queue_1(Q_Unit), Strom_queue_2(Q_Unit), Strom_queue_3(Q_Unit), Strom_queue_4(Q_Unit), Strom_queue_5(Q_Unit), Strom_queue_6(Q_Unit)}
        Dim unixEpoch As DateTime = New DateTime(1970, 1, 1, 0, 0, 0)
        Dim currentTime As DateTime = DateTime.Now
        Dim Trend_unit As ToolStripMenuItem() = {Unit_1, Unit_2, Unit_3, Unit_4, Unit_5, Unit_6, Unit_7, Unit_8, Unit_9, Unit_10, Unit_11, Unit_12, Unit_13, Unit_14, Unit_15, Unit_16, Unit_17, Unit_18, Unit_19, Unit_20, Unit_21, Unit_22, Unit_23, Unit_24}
        Dim jetztzeit As Int32
        Dim unixTimestamp As Int32
        'aktuelle zeit und datum übertragen
        unixTimestamp = CInt(CLng((DateTime.UtcNow - unixEpoch).TotalSeconds))
        ' zeit_offset is the width in seconds of one sample window. Each span divided by its width
        ' gives 720 windows: 86400/120, 604800/840, 2592000/3600, 7776000/10800 and
        ' 31536000/43800. The 1-hour span gives 3600/60 = 60.
        Dim zeit_offset As Int32
        ' unixTimestamp becomes the start of the span and jetztzeit the end of the first window.
        ' For one day, the first window runs from now−86400 to now−86280.
        Select Case zeitraum_diagramm
            Case 0 '1 Stunde
                unixTimestamp = unixTimestamp - (3600)
                jetztzeit = unixTimestamp + 60
                zeit_offset = 60
            Case 1 '1Tag
                unixTimestamp = unixTimestamp - (86400)
                jetztzeit = unixTimestamp + 120
                zeit_offset = 120
            Case 2 '7 Tage
                unixTimestamp = unixTimestamp - (604800)
                jetztzeit = unixTimestamp + 840
                zeit_offset = 840
            Case 3 '1 Monat
                unixTimestamp = unixTimestamp - (2592000)
                jetztzeit = unixTimestamp + 3600
                zeit_offset = 3600

            Case 4 '3 Monat
                unixTimestamp = unixTimestamp - (7776000)
                jetztzeit = unixTimestamp + 10800
                zeit_offset = 10800
            Case Else
                unixTimestamp = unixTimestamp - (31536000) '12 Monate
                jetztzeit = unixTimestamp + 43800
                zeit_offset = 43800
        End Select
        ' The span selector is locked while loading so no new choice starts in the middle. It is
        ' unlocked again after the Try, even when an exception was caught.
        Diagramme11.CB_Diagramm_Zeitraum.Enabled = False
        Try
            ' 0 means this unit and span have not been read yet. Once a pair is marked 1, later
            ' choices skip the database and chart the queue as it stands.
            If queues_eingelesen(diagramm_gewaelt, zeitraum_diagramm) = 0 Then
                Select Case zeitraum_diagramm
                    Case 0 '1 Stunde
                        ' Creating the table first makes the DROP succeed even when no `temp`
                        ' exists. `temp` is then rebuilt from only the rows of this unit's log
                        ' table that fall inside the span, so the window queries scan a smaller
                        ' table.
                        db_command_str = ("CREATE TABLE if NOT exists temp (id integer PRIMARY KEY)")
                        db_aktion(db_command_str, "schreiben", EventArgs.Empty)
                        db_command_str = ("DROP TABLE `temp`")
                        db_aktion(db_command_str, "schreiben", EventArgs.Empty)
                        db_command_str = ("CREATE TABLE `temp` AS SELECT * FROM log" + diagramm_gewaelt.ToString + " WHERE `Zeitstempel` >= '" & unixTimestamp & "'")
                        db_aktion(db_command_str, "schreiben", EventArgs.Empty)
                        ' 60 one-minute windows; each window is pushed 12 times below, so the hour
                        ' view also fills 720 queue entries.
                        For i = 0 To 59 Step 1
                            Diagramme11.Visible = True
                            Diagramme11.ProgressBar1.Minimum = 0
                            Diagramme11.ProgressBar1.Maximum = 1 * 60
                            Diagramme11.ProgressBar1.Value = i
                            ' Both window bounds are inclusive, so a row exactly on a boundary can
                            ' match two neighbouring windows. With no ORDER BY, Limit 1 takes
                            ' whichever matching row the engine returns first.
                            db_command_str = ("SELECT * FROM `temp` WHERE `Zeitstempel` >= '" + unixTimestamp.ToString + "'" + " AND `Zeitstempel` <= '" + jetztzeit.ToString + "'" + " Limit 1")
                            db_aktion(db_command_str, "Reader-log", EventArgs.Empty)
                            ' The bounds move on before the result is read; the values used below
                            ' still belong to the window just queried.
                            unixTimestamp = unixTimestamp + zeit_offset
                            jetztzeit = jetztzeit + zeit_offset
                            ' The code treats 50000 in field 4 of returnwert_log as no row in this
                            ' window.
                            If Val(returnwert_log(4)) = 50000 Then 'Kein Datensatz Vorhanden
                                For ppp = 0 To 11 Step 1
                                    ' A gap entry has zeros everywhere except positions 8 and 9,
                                    ' which carry 50000 as the empty marker.
                                    Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, 0, 0, 0, 0}
                                    einlesewert(zeitraum_diagramm).Enqueue(Queue_wert)
                                    ' Enqueue followed by dequeue keeps the queue length
                                    ' unchanged, so the oldest entry drops out for each new one.
                                    einlesewert(zeitraum_diagramm).dequeue()
                                Next
                            Else 'Datensatz vorhanden
                                For ppp = 0 To 11
                                    ' Fields 0–3 are taken as integers. Fields 4–7 are voltages,
                                    ' multiplied by 10 back into tenths: "12.3" gives about
                                    ' 122.99998 as Single, which CInt rounds to 123. Positions 8
                                    ' and 9 are 0 to mark real data, and fields 9–12 fill
                                    ' positions 10–13.
                                    Queue_wert = {CInt(returnwert_log(0)), CInt(returnwert_log(1)), CInt(returnwert_log(2)), CInt(returnwert_log(3)), CInt(CSng(returnwert_log(4)) * 10),
                                                  CInt(CSng(returnwert_log(5) * 10)), CInt(CSng(returnwert_log(6)) * 10), CInt(CSng(returnwert_log(7)) * 10), 0, 0, CInt(CSng(returnwert_log(9))), CInt(CSng(returnwert_log(10))), CInt(CSng(returnwert_log(11))), CInt(CSng(returnwert_log(12)))}
                                    einlesewert(zeitraum_diagramm).Enqueue(Queue_wert)
                                    einlesewert(zeitraum_diagramm).dequeue()
                                Next
                            End If
                        Next
                        ' The flag is set only after the loop finishes; after an exception it
                        ' stays 0, so the next choice reloads.
                        queues_eingelesen(diagramm_gewaelt, zeitraum_diagramm) = 1
                    Case Else
                        db_command_str = ("CREATE TABLE if NOT exists temp (id integer PRIMARY KEY)")
                        db_aktion(db_command_str, "schreiben", EventArgs.Empty)
                        db_command_str = ("DROP TABLE `temp`")
                        db_aktion(db_command_str, "schreiben", EventArgs.Empty)
                        db_command_str = ("CREATE TABLE `temp` AS SELECT * FROM log" + diagramm_gewaelt.ToString + " WHERE `Zeitstempel` >= '" & unixTimestamp & "'")
                        db_aktion(db_command_str, "schreiben", EventArgs.Empty)
                        ' 720 windows of zeit_offset seconds each, one queue entry per window.
                        For i = 0 To 719 Step 1
                            Diagramme11.Visible = True
                            Diagramme11.ProgressBar1.Minimum = 0
                            Diagramme11.ProgressBar1.Maximum = 12 * 60
                            Diagramme11.ProgressBar1.Value = i
                            db_command_str = ("SELECT * FROM `temp` WHERE `Zeitstempel` >= '" + unixTimestamp.ToString + "'" + " AND `Zeitstempel` <= '" + jetztzeit.ToString + "'Limit 1")
                            db_aktion(db_command_str, "Reader-log", EventArgs.Empty)
                            unixTimestamp = unixTimestamp + zeit_offset
                            jetztzeit = jetztzeit + zeit_offset
                            If Val(returnwert_log(4)) = 50000 Then 'Kein Datensatz Vorhanden
                                Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, 0, 0, 0, 0}
                                einlesewert(zeitraum_diagramm).Enqueue(Queue_wert)
                                einlesewert(zeitraum_diagramm).dequeue()
                            Else 'Datensatz vorhanden
                                Queue_wert = {CInt(returnwert_log(0)), CInt(returnwert_log(1)), CInt(returnwert_log(2)), CInt(returnwert_log(3)), CInt(CSng(returnwert_log(4)) * 10),
                                                  CInt(CSng(returnwert_log(5) * 10)), CInt(CSng(returnwert_log(6)) * 10), CInt(CSng(returnwert_log(7)) * 10), 0, 0, CInt(CSng(returnwert_log(9))), CInt(CSng(returnwert_log(10))), CInt(CSng(returnwert_log(11))), CInt(CSng(returnwert_log(12)))}
                                einlesewert(zeitraum_diagramm).Enqueue(Queue_wert)
                                einlesewert(zeitraum_diagramm).dequeue()
                            End If
                        Next
                        queues_eingelesen(diagramm_gewaelt, zeitraum_diagramm) = 1
                End Select
            End If
        Catch ex As Exception
            ' On any error the rest of the load is abandoned and the stack trace and message are
            ' shown.
            MessageBox.Show(New StackTrace(ex, True).ToString + vbCrLf + "-/-" + ex.Message)
        End Try
        Diagramme11.CB_Diagramm_Zeitraum.Enabled = True
        ' The chart is redrawn after every span choice, whether or not loading succeeded.
        sub_chart(1)
    End Sub

    Private Sub Timer3_t() Handles Timer3.Tick
        ' Each Timer3 tick redraws the chart with argument 0, where a span choice uses 1.
        sub_chart(0)
    End Sub
End Class

' Moves production plan records between CSV files and a database that this form never queries
' itself: each SQL text goes out through the db_aktion event with a key naming the action, and the
' subscribing class runs it. An import picks the newest CSV in the chosen folder and checks its
' 43-field layout. It then turns each row into an INSERT or UPDATE on Programm_positiv, depending
' on whether datatable_import already holds its Stromplan, and sends the statements in blocks. An
' export raises the same filter against log0 to log23 and then writes datatable_export to a CSV
' whose name carries the order text and a timestamp. Imports and exports run on worker threads and
' reach the controls through Invoke with the delegates declared next to the UI methods, while the
' folder, file and checkbox settings are saved to comport_config through the same event.
Imports System.IO
Imports System.Text
Imports System.Threading
Public Class Imort_export
    'Diese Klasse kann immer und jederzeit in jeden Datenaustausch eingebunden werden, der Datenaustausch geschieht über Datatables oder CSV-Dateien, Oberfläche (1) ist immer ein offener Monitor in (430 /870)
    Public Import_programm_link As String 'LINK zur Import CSV-Datei 
    ''' <summary>
    ''' Full path from the save dialog; DataTable_to_CSV2 strips ".csv" and appends order text and
    ''' time, so a file of exactly this name is never written.
    ''' </summary>
    Public export_programm_link As String 'Link zur Export CSV-Datei
    Dim db_command_str As String
    ''' <summary>
    ''' Buffer of SQL statements, each prefixed with ';'. The import appends to it and
    ''' daten_block_schreiben empties it; each import run clears it first, so statements left from
    ''' an aborted run are dropped.
    ''' </summary>
    Dim transaction_all As String
    ''' <summary>
    ''' Handlers run on the raising thread before RaiseEvent returns. The export relies on this when
    ''' it writes datatable_export straight after raising its queries.
    ''' </summary>
    Public Event db_aktion(ByVal db_command As String, ByVal cc_adress As String, ByVal e As System.EventArgs) 'CC-Transfer in Partnerklasse hinzufügen

    Public anzahl_datensaetze As Integer
    Public datatable_export As New DataTable     'Datatable aus der Datenbank für Auswertungen (allgemein)

    Public datatable_import As New DataTable     'PE Datenübergabe an PE-Modul 1
    ''' <summary>
    ''' It is 1 only while the log0 query is raised and 0 for log1 to log23, so a handler reading it
    ''' can tell the first query of an export from the later ones.
    ''' </summary>
    Public datatable_export_loeschen As Integer

    ''' <summary>
    ''' Sixteen captions, indices 0 to 15: Importlabels uses index 2 and its labelss argument, and
    ''' DataTable_to_CSV2 uses index 3.
    ''' </summary>
    Public labels(15) As String

    ''' <summary>
    ''' Nonzero means autoimport_ckecked_change skips one save of the checkbox settings; that
    ''' handler then sets it back to 0.
    ''' </summary>
    Public formload_aktiv As Integer
    ''' <summary>
    ''' "1" or "0" copies of the three auto checkboxes, written as text into comport_config.
    ''' </summary>
    Dim autoimport As String
    Dim autoexport As String
    Dim autoloeschen As String

    Private Sub Import_Click() Handles B_Import_Link.Click
        Dim appDataPath As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) + "\Raltedor_Data"
        OpenFileDialog1.Filter = "Cursor Files|*.csv"
        OpenFileDialog1.Title = "Import Datei auswählen"
        OpenFileDialog1.InitialDirectory = appDataPath

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Only the directory is kept, so any CSV in that folder can be imported later, not
            ' just the file the user clicked.
            Import_programm_link = Path.GetDirectoryName(OpenFileDialog1.FileName)
            ' sql_text doubles apostrophes, so a folder such as O'Brien becomes O''Brien inside
            ' the quoted SQL value.
            db_command_str = "UPDATE `comport_config` SET `2`='" + sql_text(Import_programm_link) + "' WHERE `Element`='Dateilink'"
            TB_import_link.Text = Import_programm_link
            RaiseEvent db_aktion(db_command_str, "CC_comport_update", EventArgs.Empty)
        End If
        ' The import thread starts even when the dialog is cancelled and then uses the folder
        ' chosen earlier; if none was ever set, Directory.GetFiles throws and the run reports
        ' Fehler 2.
        Dim thread_auto_import As New Thread(AddressOf Stromplaene_einlesen)
        thread_auto_import.IsBackground = True
        thread_auto_import.Start()
    End Sub

    ''' <summary>
    ''' Also invoked through Invoke from DataTable_to_CSV2 when the export file cannot be created,
    ''' so the user can pick another path for the next export.
    ''' </summary>
    Private Sub export_Click() Handles B_export_link.Click
        Dim appDataPath As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) + "\Raltedor_Data"
        SaveFileDialog1.InitialDirectory = appDataPath
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            export_programm_link = SaveFileDialog1.FileName
            ' The export path goes into column 4 of the same Dateilink row whose column 2 holds
            ' the import folder.
            db_command_str = "UPDATE `comport_config` SET `4`='" + sql_text(export_programm_link) + "' WHERE `Element`='Dateilink'"
            TB_export_link.Text = export_programm_link
            RaiseEvent db_aktion(db_command_str, "CC_comport_update", EventArgs.Empty)
        End If
    End Sub
    ''' <summary>
    ''' Parameter order differs from Progressbar, but arguments pass by position:
    ''' Invoke(sub_Progressbar, i, 1, max) calls Progressbar with value = i and visible = 1.
    ''' </summary>
    Delegate Sub progressbar_sub(ByVal visible As Integer, value As Integer, max As Integer)
    ''' <summary>
    ''' Runs on the UI thread. The maximum is set only when the bar is shown, so a hiding call keeps
    ''' the old maximum and its value must still fit, as the final 0 does.
    ''' </summary>
    Public Sub Progressbar(ByVal value As Integer, ByVal visible As Integer, max As Integer)
        Try
            If visible = 1 Then
                ProgressBar1.Maximum = max
                ProgressBar1.Visible = True
            Else
                ProgressBar1.Visible = False
            End If
            ProgressBar1.Value = value
        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
        End Try
    End Sub

    Delegate Sub Import_labels(ByVal aktualisiert As Integer, ByVal importiert As Integer, ByVal autoimport As Integer, ByVal labelss As Integer, ByVal Messagetext As String)
    ''' <summary>
    ''' Shows the outcome of an import and then raises a re-read of Programm_positiv under the key
    ''' PE_auslesen1. labelss picks the caption for the time line: 5 when no CSV is found, 4 when a
    ''' data row has the wrong field count, and 1 otherwise.
    ''' </summary>
    Public Sub Importlabels(ByVal aktualisiert As Integer, ByVal importiert As Integer, ByVal autoimport As Integer, ByVal labelss As Integer, ByVal Messagetext As String)
        Try
            L_Hinweistext.Text = Messagetext
            L_aktualisiert_um.Text = labels(labelss) + DateTime.Now.ToString
            L_datensaetze_importiert.Text = labels(2) + importiert.ToString
            'Datenvgleich für auslesen Datenträger um Datensätze zu vergleichen und danach eine neue Tabelle zu schreiben.
            RaiseEvent db_aktion("Begin;" + "SELECT * FROM `Programm_positiv`" + "; End;", "PE_auslesen1", EventArgs.Empty)
        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
        End Try
        If autoimport = 0 Then
            ' Unchecking fires CB_autoimport.CheckedChanged, which saves the new setting through
            ' autoimport_ckecked_change.
            CB_autoimport.Checked = False
        End If
    End Sub

    Private Sub Stromplaene_einlesen()
        Dim stringArray(10) As String
        ' Room for 10001 lines. A longer file throws IndexOutOfRangeException in the read loop,
        ' which the Catch below reports as Fehler 2, and nothing is imported.
        Dim datawholefile(10000) As String  'immer doppelte Größe!
        Dim datetime_start As DateTime = DateTime.Now

        ' Ends equal to h, the number of lines read including the header; rows 1 to this value
        ' minus 1 are imported.
        Dim anzahl_datensaetzeR As Integer 'Anzahl Datensätze werden beim Parsen zum Lesen
        'Thread für die Progressbar
        Dim sub_Progressbar As New progressbar_sub(AddressOf Progressbar)
        Dim sub_Importlabels As New Import_labels(AddressOf Importlabels)

        Dim selected_pfad_test As String = "O:\Raltedor\Unterlagen Geräte\Raltedor KSQ\Raltedor_KSQ_12xx\Software\Raltedor_KSQproduction\Testordner Import"
        Dim selected_file_test As String = "Import_Datei_final_2024_01_04.csv"
        Dim source_path = Path.Combine(selected_pfad_test, selected_file_test)

        Dim blubb() As String 'Sammelt alle Dateien in den Pfad
        Dim newestfile As String 'Neuester Datei-Pfad
        Dim h As Integer 'Zeilenindex in der .csv
        Dim ex As Exception 'Fehler des Öffnens
        Dim readpath As StreamReader 'Liest Daten aus Pfad
        Dim fstream As FileStream

        Try
            blubb = Directory.GetFiles(Import_programm_link, "*.csv") 'Holt sich alle .csv Dateien
            If blubb.Length > 0 Then
                'Wenn es Dateien gibt in dem Array
                newestfile = (From f In blubb Order By New FileInfo(f).CreationTime Descending Select f).First()
                '^Wählt den neuesten Datei-Pfad aus
                fstream = New FileStream(newestfile, FileMode.Open) 'Öffnet die neuste Datei
                ' Decoded as UTF-8; the False argument stops byte order marks from switching to
                ' another encoding.
                readpath = New StreamReader(fstream, System.Text.Encoding.UTF8, False)
                h = 0 'h ist die Zeile/Linie in der .csv
                While readpath.Peek <> -1
                    datawholefile(h) = readpath.ReadLine
                    h += 1
                    anzahl_datensaetzeR += 1
                End While
                readpath.Close()

            Else
                Invoke(sub_Importlabels, 1, 0, 1, 5, "Es konnten keine Daten importiert werden! Fehler 1")

                Exit Sub 'Keine .csv Datei in dem Pfad gefunden! Error 1
            End If
        Catch ex
            Invoke(sub_Importlabels, 1, 0, 1, 1, "Es konnten keine Daten importiert werden! Fehler 2")
            Exit Sub 'Meist ist der Pfad falsch!
        End Try

        'Datenbankschreibaktionen, einlesen der CSV-Datei und Fehlercheck
        Dim einfuege_i As Integer
        Dim anzahleintages As Integer
        Try
            ' Cleared before the header check, so statements left over from a previous run are
            ' discarded here.
            transaction_all = ""
            'Prüft ob der Datensatz aus 43 Werten besteht
            Try
                ' Only the header line is checked here: a header with 42 semicolons gives 43
                ' fields. For an empty file datawholefile(0) is Nothing, Split throws, and the
                ' empty Catch lets the run go on with no data rows.
                stringArray = datawholefile(0).Split(";") 'Liest die Daten ein!
                If stringArray.Length <> 43 Then
                    Invoke(sub_Importlabels, 1, 0, 1, 1, "Es werden 43 Werte pro Datensatz erwartet. Der gelesene Datensatz hat" & stringArray.Length & " Werte.")
                    Exit Sub
                End If
            Catch ex1 As Exception
            End Try
            ' Raised once per run, after the header check and before any row statement is built or
            ' sent.
            RaiseEvent db_aktion("xx", "Datentabelle_positiv_bereinigen", EventArgs.Empty)

            For i = 1 To anzahl_datensaetzeR - 1
                ' Invoke waits for the UI thread, so every row costs one synchronous round trip to
                ' the form.
                Invoke(sub_Progressbar, i, 1, anzahl_datensaetzeR - 1)
                Try
                    stringArray = datawholefile(i).Split(";") 'Array wird neu angelegt durch split Funktion zum Einlesen einzelner Werte.

                    'Datensatz prüfen, sobald ein Problem da ist Fehlerausgabe und Abbruch.
                    Try
                        If stringArray.Length <> 43 Then
                            Invoke(sub_Importlabels, 1, 0, 1, 4, "Es werden 43 Werte pro Datensatz erwartet. Der gelesene Datensatz hat" & stringArray.Length & " Werte.")
                            ' Exit ends the whole import. Blocks already flushed stay written,
                            ' statements still in transaction_all are never sent, and the closing
                            ' summary and progress reset are skipped.
                            Exit Sub
                        End If
                    Catch ex1 As Exception
                    End Try

                    'Hochkommas in den Werten für SQL und Select verdoppeln
                    For k As Integer = 0 To stringArray.Length - 1
                        ' Applied to every field before use, for example O'Neil becomes O''Neil.
                        ' Doubled quotes also fit the DataTable.Select filter syntax used just
                        ' below.
                        stringArray(k) = sql_text(stringArray(k))
                    Next

                    'Query Datei aufbereiten vor der Abfrage, indem alle Werte neu eingestellt werden, Reihnfolge muss mit der CSV-Datei übereinstimmen.

                    Dim query As String = "Stromplan = '" + stringArray(0) + "'"
                    ' The lookup only checks datatable_import. Rows built earlier in this same
                    ' file are not in it, so a Stromplan that appears twice in one file but is
                    ' missing from the table produces two INSERTs.
                    If datatable_import.Select(query).Length = 0 Then
                        'Insert transaction aufziehen
                        transaction_all += ";" + "INSERT INTO `Programm_positiv` (Stromplan, Fertigungsauftrag,Materialnummer1,Materialnummer2,Materialnummer3,Materialnummer4,Kurztext,Sollarbeitsplatz,Eckstart,Eckende,Planmenge,Belagflaeche,Kunde,Gleichrichter_ID,Einsatzmenge,Schutzpotenzial_1,Vornickel_Stromdichte,Vornickel_Vorgabezeit,Vornickel_Schutzpotenzial,Vornickel_Autostart,Vornickel_Autostartverzögerung,Anzahl_Belegenseiten,Belegen_Stromdichte0,Belegen_Stromdichte1,Belegen_Stromdichte2,Belegen_Stromdichte3,Belegen_Vorgabezeit0,Belegen_Vorgabezeit1,Belegen_Vorgabezeit2,Belegen_Vorgabezeit3,Belegen_Wiederholungen0,Belegen_Wiederholungen1,Belegen_Wiederholungen2,Belegen_Wiederholungen3,Belegen_Schutzpotenzial0,Belegen_Schutzpotenzial1,Belegen_Schutzpotenzial2,Belegen_Schutzpotenzial3,Einbetten_Stromdichte,Einbetten_Vorgabezeit,Einbetten_Schutzpotenzial, Importiert, Auftragsstatus) values('" + stringArray(0) + "','" + stringArray(1) + "','" + stringArray(2) + "','" + stringArray(3) + "','" + stringArray(4) + "','" + stringArray(5) + "','" + stringArray(6) + "','" + stringArray(7) + "','" + stringArray(8) + "','" + stringArray(9) + "','" + stringArray(10) + "','" + stringArray(11) + "','" + stringArray(12) + "','" + stringArray(13) + "','" + stringArray(14) + "','" + stringArray(15) + "','" + stringArray(16) + "','" + stringArray(17) + "','" + stringArray(18) + "','" + stringArray(19) + "','" + stringArray(20) + "','" + stringArray(21) + "','" + stringArray(22) + "','" + stringArray(23) + "','" + stringArray(24) + "','" + stringArray(25) + "','" + stringArray(26) + "','" + stringArray(27) + "','" + stringArray(28) + "','" + stringArray(29) + "','" + stringArray(30) + "','" + stringArray(31) + "','" + stringArray(32) + "','" + stringArray(33) + "','" + stringArray(34) + "','" + stringArray(35) + "','" + stringArray(36) + "','" + stringArray(37) + "','" + stringArray(38) + "','" + stringArray(39) + "','" + stringArray(40) + "','1','" + stringArray(41) + "')"

                        einfuege_i += 1
                    Else
                        'Update transaction aufziehen für Stromplan = xxx
                        transaction_all += ";" + "Update `Programm_positiv` set  Fertigungsauftrag= '" + stringArray(1) + "'" + vbCrLf + "                    ,Materialnummer1 = '" + stringArray(2) + "',Materialnummer2 = '" + stringArray(3) + "',Materialnummer3 = '" + stringArray(4) + "',Materialnummer4 = '" + stringArray(5) + "',Kurztext = '" + stringArray(6) + "',Sollarbeitsplatz = '" + stringArray(7) + "',Eckstart = '" + stringArray(8) + "',Eckende = '" + stringArray(9) + "',Planmenge = '" + stringArray(10) + "',Belagflaeche = '" + stringArray(11) + "',Kunde = '" + stringArray(12) + "',Gleichrichter_ID = '" + stringArray(13) + "' ,Einsatzmenge = '" + stringArray(14) + "',Schutzpotenzial_1 = '" + stringArray(15) + "',Vornickel_Stromdichte = '" + stringArray(16) + "',Vornickel_Vorgabezeit = '" + stringArray(17) + "',Vornickel_Schutzpotenzial = '" + stringArray(18) + "',Vornickel_Autostart = '" + stringArray(19) + "',Vornickel_Autostartverzögerung = '" + stringArray(20) + "',Anzahl_Belegenseiten = '" + stringArray(21) + "',Belegen_Stromdichte0 = '" + stringArray(22) + "',Belegen_Stromdichte1 = '" + stringArray(23) + "',Belegen_Stromdichte2 = '" + stringArray(24) + "',Belegen_Stromdichte3 = '" + stringArray(25) + "',Belegen_Vorgabezeit0 = '" + stringArray(26) + "',Belegen_Vorgabezeit1 = '" + stringArray(27) + "',Belegen_Vorgabezeit2 = '" + stringArray(28) + "',Belegen_Vorgabezeit3 = '" + stringArray(29) + "',Belegen_Wiederholungen0 = '" + stringArray(30) + "',Belegen_Wiederholungen1 = '" + stringArray(31) + "',Belegen_Wiederholungen2 = '" + stringArray(32) + "',Belegen_Wiederholungen3 = '" + stringArray(33) + "',Belegen_Schutzpotenzial0 = '" + stringArray(34) + "',Belegen_Schutzpotenzial1 = '" + stringArray(35) + "',Belegen_Schutzpotenzial2 = '" + stringArray(36) + "',Belegen_Schutzpotenzial3 = '" + stringArray(37) + "',Einbetten_Stromdichte = '" + stringArray(38) + "',Einbetten_Vorgabezeit = '" + stringArray(39) + "',Einbetten_Schutzpotenzial = '" + stringArray(40) + "', Importiert = '1', Auftragsstatus = '" + stringArray(41) + "' where Stromplan = '" + stringArray(0) + "'"

                    End If

                    'Alle 50 Datensätze wird der Buffer abgearbeitet und die Datensätze in die DB geschrieben. Grössere Anzahl von Datensätzen => schnellere Verarbeitung!
                    anzahleintages += 1
                    ' Flushes once the counter passes 50, so each block holds 51 statements. After
                    ' rows 1 to 51 the counter is 51, daten_block_schreiben sends them and returns
                    ' 0.
                    If anzahleintages > 50 Then
                        anzahleintages = daten_block_schreiben()
                    End If

                Catch ex2 As Exception
                    ' A failing row shows a message box from this worker thread, and the loop
                    ' moves on to the next row.
                    MessageBox.Show((New StackTrace(ex2, True)).ToString() + vbCrLf + " -/ -" + ex2.Message)
                End Try
            Next
        Catch ex2 As Exception
            MessageBox.Show((New StackTrace(ex2, True)).ToString() + vbCrLf + " -/ -" + ex2.Message)
        End Try

        Try
            ' transaction_all already starts with ';', giving "begin;INSERT ...;End;"; with
            ' nothing left the text is "begin;End;".
            Dim daten_block_insert As String = "begin" + transaction_all + ";" + "End;"
            RaiseEvent db_aktion(daten_block_insert, "schreiben", EventArgs.Empty)
            ' Deletion happens only after the last block is written, so a file rejected for its
            ' field count stays in the folder.
            If CB_auto_loeschen.Checked = True Then
                File.Delete(newestfile) 'Löscht das Files
            End If
        Catch ex2 As Exception
            MessageBox.Show((New StackTrace(ex2, True)).ToString() + vbCrLf + " -/ -" + ex2.Message)
        End Try

        ' Hides the bar and resets its value to 0 after the last block has been handed to the
        ' event.
        Invoke(sub_Progressbar, 0, 0, (anzahl_datensaetzeR - 1))
        ' Also reached after rows failed with a message box. importiert counts the lines read
        ' without the header: a file of 101 lines shows 100.
        Invoke(sub_Importlabels, 1, anzahl_datensaetzeR - 1, 1, 1, "")

    End Sub

    ''' <summary>
    ''' Wraps the buffer as "begin;;...;End;", sends it under the key schreiben, empties the buffer,
    ''' and returns 0 so the caller resets its counter in one assignment. It has no declared return
    ''' type, so the 0 comes back as Object.
    ''' </summary>
    Public Function daten_block_schreiben()
        transaction_all = "begin" + ";" + transaction_all + ";" + "End;"
        RaiseEvent db_aktion(transaction_all, "schreiben", EventArgs.Empty)
        transaction_all = ""
        Return 0
    End Function

    'Verdoppelt Hochkommas, damit Werte sicher in SQL-Texte eingefügt werden können.
    Private Function sql_text(ByVal wert As String) As String
        ' Nothing is passed through unchanged, and VB string concatenation then treats it as an
        ' empty string.
        If wert Is Nothing Then
            Return wert
        End If
        Return wert.Replace("'", "''")
    End Function

    ''' <summary>
    ''' The thread receives "manuell_export", which DataTable_to_CSV1 checks and which later becomes
    ''' part of the file name.
    ''' </summary>
    Public Sub DataTable_to_CSV() Handles B_exportieren.Click

        Try
            Dim thread_worker1 As New Thread(AddressOf DataTable_to_CSV1)
            thread_worker1.Start("manuell_export")
        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + " -/ -" + ex.Message)
        End Try

    End Sub
    Delegate Sub Export_link_aktualisieren()

    ''' <summary>
    ''' auftrag is an order number, and it is exported only if CB_autoexport is checked when the
    ''' worker thread reads it.
    ''' </summary>
    Public Sub DataTable_to_CSV_autoexport(auftrag As String)
        Try
            Dim thread_worker1 As New Thread(AddressOf DataTable_to_CSV1)
            thread_worker1.Start(auftrag)
        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + " -/ -" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the filter and raises one query per log table, log0 to log23, with the rows expected
    ''' in datatable_export. It then writes that table to a CSV, on the worker thread started by one
    ''' of the two methods above.
    ''' </summary>
    Public Sub DataTable_to_CSV1(auftrag_txt As Object) 'Alle Auswertungen kommen in die Datatable, Logdaten müssen vorher von der Datenbank zugewiesen sein. 'Asynchroner Aufruf.
        Dim txt As String = DirectCast(auftrag_txt, String) 'txt kann als auftragsnummer verwendet werden um nur ein Auftrag auszugeben.
        Try
            If txt = "manuell_export" Then
                If RB_1.Checked = True Then
                    Try
                        datatable_export_loeschen = 1
                        ' Matches the Stromplan text in any of Programm1 to Programm4; the same
                        ' text is then sent to log1 to log23 in the loop.
                        RaiseEvent db_aktion("Begin; SELECT * FROM log0 where Programm1 = '" + sql_text(TB_Stromplan_selection.Text) + "' or Programm2 = '" + sql_text(TB_Stromplan_selection.Text) + "'or Programm3 = '" + sql_text(TB_Stromplan_selection.Text) + "'or Programm4 = '" + sql_text(TB_Stromplan_selection.Text) + "' ; End;", "datatable_export", EventArgs.Empty)
                        datatable_export_loeschen = 0
                        For i1 As Integer = 1 To 23
                            RaiseEvent db_aktion("Begin; SELECT * FROM log" + i1.ToString + " where Programm1 = '" + sql_text(TB_Stromplan_selection.Text) + "' or Programm2 = '" + sql_text(TB_Stromplan_selection.Text) + "'or Programm3 = '" + sql_text(TB_Stromplan_selection.Text) + "'or Programm4 = '" + sql_text(TB_Stromplan_selection.Text) + "' ; End;", "datatable_export", EventArgs.Empty)
                        Next
                        ' auftrag_txt is still "manuell_export" here, so manual files are named
                        ' like <export name>_manuell_export_<time>.csv.
                        DataTable_to_CSV2(datatable_export, export_programm_link, ";", auftrag_txt)
                    Catch ex As Exception
                        MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
                    End Try
                End If
                ' Tested on its own, not as an Else of RB_1, so each checked button leads to its
                ' own query set and file.
                If RB_2.Checked = True Then
                    Try
                        datatable_export_loeschen = 1
                        RaiseEvent db_aktion("Begin; SELECT * FROM log0 where Auftrag1 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "' or Auftrag2 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "'or Auftrag3 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "'or Auftrag4 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "' ; End;", "datatable_export", EventArgs.Empty)
                        datatable_export_loeschen = 0
                        'std=2 Daten expordieren nach Fertigungsauftrag
                        For i2 As Integer = 1 To 23
                            RaiseEvent db_aktion("Begin; SELECT * FROM log" + i2.ToString + " where Auftrag1 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "' or Auftrag2 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "'or Auftrag3 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "'or Auftrag4 = '" + sql_text(TB_fertigungsauftrag_selection.Text) + "' ; End;", "datatable_export", EventArgs.Empty)
                        Next
                        DataTable_to_CSV2(datatable_export, export_programm_link, ";", auftrag_txt)
                    Catch ex As Exception
                        MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
                    End Try
                End If
            ElseIf CB_autoexport.Checked = True Then
                Try
                    datatable_export_loeschen = 1
                    RaiseEvent db_aktion("Begin; SELECT * FROM log0 where Auftrag1 = '" & sql_text(auftrag_txt) & "' or Auftrag2 = '" & sql_text(auftrag_txt) & "'or Auftrag3 = '" & sql_text(auftrag_txt) & "'or Auftrag4 = '" & sql_text(auftrag_txt) & "' ; End;", "datatable_export", EventArgs.Empty)
                    datatable_export_loeschen = 0
                    'std=2 Daten expordieren nach Fertigungsauftrag
                    For i2 As Integer = 1 To 23
                        RaiseEvent db_aktion("Begin; SELECT * FROM log" + i2.ToString + " where Auftrag1 = '" & sql_text(auftrag_txt) & "' or Auftrag2 = '" & sql_text(auftrag_txt) & "'or Auftrag3 = '" & sql_text(auftrag_txt) & "'or Auftrag4 = '" & sql_text(auftrag_txt) & "' ; End;", "datatable_export", EventArgs.Empty)
                    Next
                    DataTable_to_CSV2(datatable_export, export_programm_link, ";", auftrag_txt)
                Catch ex As Exception
                    MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + " -/ -" + ex.Message)
        End Try
    End Sub

    Delegate Sub exportierte_mengen_sub(ByVal value As Integer)
    Public Sub exportierte_mengen(ByVal value As Integer)
        Try
            L_export_Anzahl.Text = "Anzahl:" + value.ToString + " Export: " + Date.Now.ToString 'Gesetzte Label Text Änderung.
        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a unique target name from the export link, the order text and the current time, then
    ''' writes a header of column names and one line per row.
    ''' </summary>
    Public Sub DataTable_to_CSV2(ByVal table As DataTable, ByVal filename As String, ByVal sepChar As String, ByVal auftrag_txt As String)
        Dim writer As StreamWriter = Nothing 'Writer wird vor dem Try angelegt, damit er im Finally geschlossen werden kann.
        Dim anzahlzeilen As Integer
        Dim Export_link_aktualisieren As New Export_link_aktualisieren(AddressOf export_Click)
        Dim sub_exportiertemengen As New exportierte_mengen_sub(AddressOf exportierte_mengen)

        Dim invalidFilenameChars As Char() = Path.GetInvalidFileNameChars().ToArray()
        Try
            ' Removes every ".csv" in the path, not only the one at the end, and is
            ' case-sensitive, so ".CSV" stays.
            filename = filename.Replace(".csv", "") 'csv endung aus dem namen wieder entfernen.
            Dim time_filename = DateAndTime.Now().ToString
            ' Characters that are invalid in file names, such as ':' in the time or '/' in an
            ' order text, become '_'; for example, order A/7 turns into A_7.
            For j As Integer = 0 To invalidFilenameChars.Length - 1
                auftrag_txt = auftrag_txt.Replace(invalidFilenameChars(j), "_")
                time_filename = time_filename.Replace(invalidFilenameChars(j), "_") 'Ungültige Zeichen im Dateinamen (z.B. ":") werden durch "_" ersetzt
            Next
            ' An export link of C:\out\log.csv with order 4711 gives C:\out\log_4711_<time with
            ' '_' for ':'>.csv.
            filename += "_" + auftrag_txt + "_" + time_filename + ".csv" 'Dateiname ergänzt um aktuelle Zeit, um Überschreibungen zu verhindern, Datei kann danach in Excel geöffnet werden, wenn vorherige geöffnet waren gabs Probleme.

            Try
                Try
                    writer = New StreamWriter(filename)
                Catch ex1 As Exception
                    MessageBox.Show((labels(3) + vbCrLf + ex1.ToString + vbCrLf + filename))
                    ' Opens the save dialog on the UI thread. This export is not retried, and a
                    ' newly chosen path applies to the next export.
                    Invoke(Export_link_aktualisieren)
                    Exit Sub
                End Try
                Dim sep As String = ""
                Dim builder As New StringBuilder
                For Each col As DataColumn In table.Columns
                    ' The header row is the column names joined by sepChar, with no separator
                    ' before the first one.
                    builder.Append(sep).Append(col.ColumnName)
                    sep = sepChar
                Next
                writer.WriteLine(builder.ToString())

                For Each row As DataRow In table.Rows
                    sep = ""
                    builder = New StringBuilder

                    For Each col As DataColumn In table.Columns
                        ' Each value is appended in its ToString form without quoting, so DBNull
                        ' gives an empty field and numbers and dates follow the current culture.
                        builder.Append(sep).Append(row(col.ColumnName))
                        sep = sepChar
                    Next
                    writer.WriteLine(builder.ToString())
                    ' Counts data lines only; the header line is not included in the number shown.
                    anzahlzeilen += 1
                Next
            Finally
                If writer IsNot Nothing Then
                    writer.Close()
                End If
            End Try

            ' Reports the count after the writer is closed, so the number shown matches the
            ' finished file.
            Invoke(sub_exportiertemengen, anzahlzeilen)

        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Each tick starts a background import only while CB_autoimport is checked.
    ''' </summary>
    Public Sub autoimport_enable() Handles Timer_autoimport.Tick 'Alle Stunde wird automatish geprüft
        If CB_autoimport.Checked = True Then

            Dim thread_one As New Thread(AddressOf Stromplaene_einlesen)
            thread_one.IsBackground = True
            thread_one.Start()
        End If
    End Sub
    Public Sub autoimport_ckecked_change() Handles CB_autoimport.CheckedChanged, CB_autoexport.CheckedChanged, CB_auto_loeschen.CheckedChanged
        ' A nonzero formload_aktiv skips saving for this single change.
        If formload_aktiv = 0 Then
            Try
                If CB_autoimport.Checked = True Then
                    autoimport = "1"
                Else
                    autoimport = "0"
                End If

                If CB_autoexport.Checked = True Then
                    autoexport = "1"
                Else
                    autoexport = "0"
                End If

                If CB_auto_loeschen.Checked = True Then
                    autoloeschen = "1"
                Else
                    autoloeschen = "0"
                End If

                ' The import switch is stored in column 6, and the export and delete switches in
                ' Field15 and Field16 of the Dateilink row.
                db_command_str = "UPDATE `comport_config` SET `6`='" + autoimport + "', 'Field15'='" + autoexport + "','Field16'='" + autoloeschen + "' WHERE `Element`='Dateilink'"
                RaiseEvent db_aktion(db_command_str, "CC_comport_update", EventArgs.Empty)

            Catch ex As Exception
            End Try
        End If
        ' Reset on every call, so only the first change after the flag is set is skipped; if a
        ' form load ticks two boxes, the second one is saved.
        formload_aktiv = 0
    End Sub

    ''' <summary>
    ''' Reads Import_programm_link as a comma-separated file of whole numbers into a DataTable with
    ''' one Integer column per field of the first line.
    ''' </summary>
    Private Sub B_csv_datatable_Click(Path As String, e As EventArgs) Handles B_csv_datatable.Click 'Erstmal nicht verwenden
        Try
            ' Datei für wieder Einlesen in Datatable
            Dim file1() As String = File.ReadAllLines(Import_programm_link)
            Dim dt1 As New DataTable


            ' Fügen Sie Spalten zur DataTable hinzu, abhängig von der ersten Zeile der Datei
            For i As Integer = 1 To file1.First().Split(","c).Length
                dt1.Columns.Add(New DataColumn("Column_" & i, GetType(Integer)))
            Next

            ' Füllen Sie die DataTable mit Werten aus der Datei
            For Each line As String In file1
                Dim fields() As String = line.Split(","c)
                ' Integer.Parse applies to every line including the first, so any non-numeric
                ' field throws, and so does a line with more fields than the first; the Catch then
                ' shows a message box.
                dt1.Rows.Add().ItemArray = fields.Select(Function([field]) CObj(Integer.Parse([field]))).ToArray()
            Next

            Dim ds As New BindingSource
            ds.DataSource = dt1

        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Starts the same background import as the timer, without checking CB_autoimport.
    ''' </summary>
    Private Sub B_Import_Sofort_Click(sender As Object, e As EventArgs) Handles B_Import_Sofort.Click
        Try
            Dim thread_one As New Thread(AddressOf Stromplaene_einlesen)
            thread_one.IsBackground = True
            thread_one.Start()
        Catch ex As Exception
            MessageBox.Show((New StackTrace(ex, True)).ToString() + vbCrLf + "-/-" + ex.Message)
        End Try
    End Sub

End Class

' Routes every database request from the serial-port controls, the process editor and the
' import/export control through one handler that picks its work by a key string and runs the
' supplied SQL against a SQLite database. Each branch points the shared connection `con` at
' `datenbanklink`, opens it, runs the command and closes it again before returning. Results reach
' the caller in one of three ways: as the return value, in shared form fields and tables
' (`myData`, `PE_Datentabelle_negativ`, `PE_Datentabelle_positiv`, the `returnwert_log` and
' transfer arrays), or pushed straight into controls of other forms. Because `con`, `cmd`,
' `reader` and `myAdapter` are single shared objects, requests are processed one at a time.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Data.SQLite
Imports System.Math
Imports System.Timers


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a scalar for the count branches, the shared `myData` or `PE_Datentabelle_negativ`
    ''' object for a few branches, and the empty string everywhere else. The empty string also comes
    ''' back after any caught error, for a key that matches no branch, and for a branch that skips
    ''' its work. `db_command_str` is the SQL to run, except in branches that build or fix their own
    ''' text. `e` carries named parameters only in the `CC_comport_update` branch.
    ''' </summary>
    Public Function db_aktion(ByVal db_command_str As String, ByVal cc_adress As String, ByVal e As EventArgs) As Object Handles Cc_comport1.db_aktion, Cc_comport2.db_aktion, Cc_comport4.db_aktion, _
        Cc_comport3.db_aktion, Cc_comport5.db_aktion, Cc_comport6.db_aktion, Cc_comport7.db_aktion, Cc_comport8.db_aktion, _
        Cc_comport9.db_aktion, Cc_comport10.db_aktion, Cc_comport11.db_aktion, Cc_comport12.db_aktion, Cc_comport13.db_aktion, _
        Cc_comport14.db_aktion, Cc_comport15.db_aktion, Cc_comport16.db_aktion, Prozsseditor2.db_aktion, Cc_comport17.db_aktion, _
        Cc_comport18.db_aktion, Cc_comport19.db_aktion, Cc_comport20.db_aktion, Cc_comport21.db_aktion, Cc_comport22.db_aktion, _
        Cc_comport23.db_aktion, Cc_comport24.db_aktion, Display_Com_Port1.db_aktion, Display_Com_Port2.db_aktion, _
        Display_Com_Port3.db_aktion, Display_Com_Port4.db_aktion, Imort_export1.db_aktion
        ' Every branch reuses the same connection, command, reader and adapter fields. Two
        ' handlers running at once would overwrite each other's command text or reader, so the
        ' lock holds the whole dispatch until the branch has closed the connection.
        SyncLock Me
            ' The key is compared exactly, including case. A key with no matching Case skips the
            ' whole block and ends at the final `Return ""`.
            Select Case cc_adress
                ' Counts or single-value lookups. The inner Catch handles every exception from the
                ' query itself, so the outer Catch only runs if closing the connection or showing
                ' the message fails inside the inner one.
                Case "DB_suchen"
                    Try
                        Try
                            con.ConnectionString = datenbanklink
                            cmd.Connection = con
                            con.Open()
                            cmd.CommandText = db_command_str
                            ' `ExecuteScalar` yields the first column of the first row. The result
                            ' is stored in the form field before it is returned, so other code can
                            ' read the last count without calling again.
                            anzahl_Datensatz_finden = cmd.ExecuteScalar
                            con.Close()
                            Return anzahl_Datensatz_finden
                        Catch ex As Exception
                            con.Close()
                            MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
                            ' On failure the field still holds the result of the previous
                            ' successful lookup, and that older value is what the caller receives.
                            Return anzahl_Datensatz_finden
                        End Try
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show("Code125 " & ex.Message)
                        Return anzahl_Datensatz_finden
                    End Try

                ' Same scalar query as `DB_suchen`, but the value is also written into the process
                ' editor's own `anzahl_datensaetze` field, so the editor sees the count even if
                ' the caller ignores the return value.
                Case "Prozess_eintrag_suchen"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        ' The result is converted to Integer on assignment. A value that cannot be
                        ' converted throws and lands in the Catch below.
                        Dim prozess_eintrag_suchen As Integer = cmd.ExecuteScalar
                        con.Close()
                        ' On any failure this field is left unchanged, and the caller gets `""`
                        ' from the end of the method.
                        Prozsseditor2.anzahl_datensaetze = prozess_eintrag_suchen
                        Return Prozsseditor2.anzahl_datensaetze
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show("Code104 " & ex.Message)
                    End Try

                ' Structure check with no error message: a failure closes the connection silently
                ' and the caller receives `""` instead of the scalar. That is how a failed check
                ' can be told apart from a real result.
                Case "Datenbankstruktur_pruefen"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        ergebnis_datenbankstruktur_pruefen = cmd.ExecuteScalar
                        con.Close()
                        Return ergebnis_datenbankstruktur_pruefen
                    Catch ex As Exception
                        con.Close()
                    End Try

                ' Loads a full result set into the shared `myData` and returns that object itself.
                ' Later branches that call `myData.Clear()` therefore also empty the object the
                ' startup caller is holding.
                Case "Anwendung_Start"
                    Try
                        ' Cleared first because `Fill` appends rows. Without this, a second
                        ' start-up load would double every row.
                        myData.Clear()
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        myAdapter.SelectCommand = cmd
                        myAdapter.Fill(myData)
                        con.Close()
                        Return myData
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show("Code105 " & ex.Message)
                    End Try

                ' Runs a statement that returns no rows. Success and a caught failure both end
                ' with `""`, so the caller cannot tell them apart by the return value; only the
                ' message box shows the failure.
                Case "schreiben"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        cmd.ExecuteNonQuery()
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" &
                        ex.Message)
                    End Try

                ' Parameterised update from a serial-port control. It runs only while
                ' `formload_aktiv` is 0; otherwise nothing is executed and the method returns `""`
                ' from its last line.
                Case "CC_comport_update"
                    Try
                        If formload_aktiv = 0 Then
                            con.ConnectionString = datenbanklink
                            cmd.Connection = con
                            con.Open()
                            cmd.CommandText = db_command_str
                            ' The shared command may still hold parameters from an earlier call.
                            ' They are cleared before the new ones are added, and again after
                            ' execution, so a later branch never sends stale parameters with its
                            ' own SQL.
                            cmd.Parameters.Clear()
                            ' Parameters are added only when the event arguments are the comport's
                            ' `db_parameter` type. Each key in `Werte` becomes a named parameter
                            ' holding its value, so the keys must match the placeholders in
                            ' `db_command_str`.
                            If TypeOf e Is comport3.cc_comport.db_parameter Then
                                For Each wert In CType(e, comport3.cc_comport.db_parameter).Werte
                                    cmd.Parameters.AddWithValue(wert.Key, wert.Value)
                                Next
                            End If
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                            con.Close()
                            ' Returns the negative-plan table object, not a result of the update.
                            Return PE_Datentabelle_negativ
                        End If
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show("Code107 " & ex.Message)
                    End Try


                ' Reloads the negative-plan table and hands it to the process editor's first grid.
                ' The adapter uses its own command built on the open connection; the text written
                ' into the shared `cmd` is not executed here.
                Case "PE_auslesen"
                    Try
                        ' Cleared first because `Fill` appends rows to whatever the table already
                        ' holds.
                        PE_Datentabelle_negativ.Clear()
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        Dim cmd_PE_auslesen As SQLiteCommand = New SQLiteCommand(db_command_str, con)
                        myAdapter.SelectCommand = cmd_PE_auslesen
                        myData.Clear()
                        myAdapter.Fill(PE_Datentabelle_negativ)
                        con.Close()
                        Prozsseditor2.datagridview1_sub(PE_Datentabelle_negativ)
                        Return ""
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
                        ' After an error the form's `Button4_Click` handler is invoked directly,
                        ' with an empty string as sender.
                        Button4_Click("", EventArgs.Empty)
                    End Try

                ' Reloads the positive-plan table, ignoring the passed SQL. The query is rebuilt
                ' from the three filter checkboxes on the process editor.
                Case "PE_auslesen1"
                    Try
                        PE_Datentabelle_positiv.Clear()
                        Dim DB_Command_filtern As New List(Of String)
                        If Prozsseditor2.CB_Stromplan_manuel.Checked = True Then
                            ' The three filters are joined with OR. With "manual" and "adjusted"
                            ' checked, the query becomes `WHERE \`Importiert\` IS NULL or
                            ' \`Importiert\` ='' OR \`Importiert\` = '2'`, which returns rows
                            ' matching any checked state.
                            DB_Command_filtern.Add("`Importiert` IS NULL or `Importiert` =''")
                        End If
                        If Prozsseditor2.CB_Stromplan_importiert.Checked = True Then
                            DB_Command_filtern.Add("`Importiert` = '1'")
                        End If
                        If Prozsseditor2.CB_Stromplan_angepasst.Checked = True Then
                            DB_Command_filtern.Add("`Importiert` = '2'")
                        End If

                        ' With no checkbox ticked, no filter is applied and every row of
                        ' `Programm_positiv` is loaded.
                        If DB_Command_filtern.Count > 0 Then
                            db_command_str = "Begin;SELECT * FROM `Programm_positiv`  WHERE " & String.Join(" OR ", DB_Command_filtern) & "; End;"
                        Else
                            db_command_str = "Begin;SELECT * FROM `Programm_positiv`;End;"
                        End If

                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        Dim cmd_PE_auslesen As SQLiteCommand = New SQLiteCommand(db_command_str, con)
                        myAdapter.SelectCommand = cmd_PE_auslesen
                        myData.Clear()
                        myAdapter.Fill(PE_Datentabelle_positiv)
                        con.Close()
                        ' The filled table is passed to the editor's second grid, which then shows
                        ' the filtered rows.
                        Prozsseditor2.datagridview2_sub(PE_Datentabelle_positiv)
                        Return ""
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
                        Button4_Click("", EventArgs.Empty)
                    End Try

                ' Same filtered reload as `PE_auslesen1`, but it keeps the grid's selected row
                ' across the refresh.
                Case "PE_auslesen2"
                    Try
                        PE_Datentabelle_positiv.Clear()
                        Dim DB_Command_filtern As New List(Of String)
                        Dim auswahl As Integer
                        ' Rows are walked in order, so with several rows selected `auswahl` ends
                        ' as the index of the last selected one. With none selected it stays 0.
                        For Each zeile As DataGridViewRow In Prozsseditor2.DataGridView2.Rows
                            If zeile.Selected = True Then
                                auswahl = zeile.Index
                            End If
                        Next
                        If Prozsseditor2.CB_Stromplan_manuel.Checked = True Then
                            DB_Command_filtern.Add("`Importiert` IS NULL or `Importiert` =''")
                        End If
                        If Prozsseditor2.CB_Stromplan_importiert.Checked = True Then
                            DB_Command_filtern.Add("`Importiert` = '1'")
                        End If
                        If Prozsseditor2.CB_Stromplan_angepasst.Checked = True Then
                            DB_Command_filtern.Add("`Importiert` = '2'")
                        End If

                        If DB_Command_filtern.Count > 0 Then
                            db_command_str = "Begin;SELECT * FROM `Programm_positiv`  WHERE " & String.Join(" OR ", DB_Command_filtern) & "; End;"
                        Else
                            db_command_str = "Begin;SELECT * FROM `Programm_positiv`;End;"
                        End If

                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        Dim cmd_PE_auslesen As SQLiteCommand = New SQLiteCommand(db_command_str, con)
                        myAdapter.SelectCommand = cmd_PE_auslesen
                        myData.Clear()
                        myAdapter.Fill(PE_Datentabelle_positiv)
                        con.Close()
                        Prozsseditor2.datagridview2_sub(PE_Datentabelle_positiv)
                        ' The selection is restored by index, not by record. If the reloaded table
                        ' has fewer rows than that index, or no rows at all, `Rows(auswahl)`
                        ' throws and the Catch below runs.
                        Prozsseditor2.DataGridView2.CurrentCell = Prozsseditor2.DataGridView2.Rows(auswahl).Cells(0)
                        Prozsseditor2.DataGridView2.Rows(auswahl).Selected = True
                        Return ""
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
                        Button4_Click("", EventArgs.Empty)
                    End Try

                ' Deletes every positive-plan row already marked as imported, then reloads what
                ' remains into the import/export control's `datatable_import`. The order matters:
                ' reading first would show rows that are about to be deleted.
                Case "Datentabelle_positiv_bereinigen"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = "Begin; DELETE FROM `Programm_positiv` WHERE `Importiert` = 1;End;" ' löscht alle Einträge die schon einmal importiert wurden.
                        cmd.ExecuteNonQuery()
                        con.Close()
                        ' The import table is cleared before the refill so it holds exactly the
                        ' rows left after the delete.
                        Imort_export1.datatable_import.Clear()
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = "Begin;SELECT * FROM `Programm_positiv`; End;"
                        Dim cmd_PE_auslesen As SQLiteCommand = New SQLiteCommand("Begin;SELECT * FROM `Programm_positiv`; End;", con)
                        myAdapter.SelectCommand = cmd_PE_auslesen
                        myData.Clear()
                        myAdapter.Fill(Imort_export1.datatable_import)
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        con.Close()
                        ' On error the string the caller passed is shown first, then the stack
                        ' trace.
                        MessageBox.Show(db_command_str)
                        MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & " -/ -" & ex.Message)
                    End Try

                ' Fills the export table of the import/export control with the caller's query.
                Case "datatable_export"
                    Try
                        ' The export table is emptied only when `datatable_export_loeschen` is 1.
                        ' With any other value, `Fill` appends, so successive exports accumulate
                        ' in the same table.
                        If Imort_export1.datatable_export_loeschen = 1 Then
                            Imort_export1.datatable_export.Clear()
                        End If
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        Dim cmd_PE_auslesen As SQLiteCommand = New SQLiteCommand(db_command_str, con)
                        myAdapter.SelectCommand = cmd_PE_auslesen
                        myData.Clear()
                        myAdapter.Fill(Imort_export1.datatable_export)
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        con.Close()
                        Dim st As New StackTrace(ex, True)
                        ' `labels(31)` is shown as a separate message ahead of the stack trace.
                        MessageBox.Show(labels(31))
                        MessageBox.Show(st.ToString() & vbCrLf & "-/-" & ex.Message)
                    End Try


                ' Reads the `Strom1` column of the log query into `chart_strom_array`. The column
                ' index is always 1 and the row index comes from `log_datensatz`.
                Case "Log_auslesen"
                    ' The reader is local here, unlike the shared `reader` used by other branches.
                    ' It is still Nothing if the failure happens before `ExecuteReader`, which is
                    ' why the Catch checks it.
                    Dim myreader As SQLiteDataReader
                    Try
                        PE_Datentabelle_negativ.Clear()
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        myreader = cmd.ExecuteReader()

                        While (myreader.Read() = True)
                            ' Every row writes the same array element, so after the loop it holds
                            ' the last row's value. `CInt` throws for a value that cannot be
                            ' converted, such as a database null.
                            chart_strom_array(1, log_datensatz) = CInt(myreader("Strom1"))

                        End While
                        myreader.Close()
                        con.Close()
                        MessageBox.Show(chart_strom_array(1, log_datensatz).ToString())
                        Return ""

                    Catch ex As Exception
                        If myreader IsNot Nothing Then myreader.Close()
                        con.Close()
                        MessageBox.Show("Code109 " & ex.Message)
                        Button4_Click("", EventArgs.Empty)
                    End Try


                ' Fetches one log record into the 13 slots of `returnwert_log`. The slots are
                ' reset to defaults first, so a query with no rows leaves 0 in every slot except
                ' slot 4, which holds 50000.
                Case "Reader-log"
                    returnwert_log(0) = 0
                    returnwert_log(1) = 0
                    returnwert_log(2) = 0
                    returnwert_log(3) = 0
                    returnwert_log(4) = 50000
                    returnwert_log(5) = 0
                    returnwert_log(6) = 0
                    returnwert_log(7) = 0
                    returnwert_log(8) = 0
                    returnwert_log(9) = 0
                    returnwert_log(10) = 0
                    returnwert_log(11) = 0
                    returnwert_log(12) = 0
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        reader = cmd.ExecuteReader()
                        ' Slots 0–3 take `Strom1`–`Strom4`, slots 4–7 take
                        ' `Spannung1`–`Spannung4`, slot 8 takes `Zeit` and slots 9–12 take the
                        ' `nn` columns. If the query returns several rows, each one overwrites the
                        ' slots and the last row wins.
                        While (reader.Read() = True)
                            returnwert_log(0) = reader("Strom1")
                            returnwert_log(1) = reader("Strom2")
                            returnwert_log(2) = reader("Strom3")
                            returnwert_log(3) = reader("Strom4")
                            returnwert_log(4) = reader("Spannung1")
                            returnwert_log(5) = reader("Spannung2")
                            returnwert_log(6) = reader("Spannung3")
                            returnwert_log(7) = reader("Spannung4")
                            returnwert_log(8) = reader("Zeit")
                            returnwert_log(9) = reader("nn12")
                            returnwert_log(10) = reader("nn22")
                            returnwert_log(11) = reader("nn32")
                            returnwert_log(12) = reader("nn42")

                        End While
                        reader.Close()
                        con.Close()

                        Return ""
                    Catch ex As Exception
                        reader.Close()
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)

                    End Try


                ' Loads one process record into the 13-element transfer arrays for current start,
                ' current end, duration and limit. With several rows, each overwrites the arrays
                ' and the last row wins.
                Case "Reader-Datentransfer"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        reader = cmd.ExecuteReader()
                        While (reader.Read() = True)
                            ' These two fields fall back to 0 when the column is missing or its
                            ' value cannot be assigned, so older tables without them still load.
                            Try
                                autowiederholungen_datensatz = reader("Autowiederholungen")
                            Catch ex As Exception
                                autowiederholungen_datensatz = 0
                            End Try
                            Try
                                Schutzpotenzial_datensatz = reader("Schutzpotenzial")
                            Catch ex As Exception
                                Schutzpotenzial_datensatz = 0
                            End Try
                            ' Thirteen segments are read, numbered 1 to 13 in the column names.
                            ' For example, ix = 0 reads `UserControl11.Strom_Start` and ix = 12
                            ' reads `UserControl113.Strom_Start`. These reads have no per-field
                            ' Catch, so one missing column aborts the whole branch into the outer
                            ' Catch.
                            For ix As Integer = 0 To 12 Step 1
                                startstrom_datentransfer(ix) = reader("UserControl1" & (ix + 1) & ".Strom_Start")
                                endstrom_datentransfer(ix) = reader("UserControl1" & (ix + 1) & ".Strom_Ende")
                                ' `Val` parses only the leading numeric part with a period as
                                ' decimal separator, and `CInt` then rounds. For example, "90s"
                                ' gives 90 and "12,5" gives 12.
                                Zeit_datentransfer(ix) = CInt(Val(reader("UserControl1" & (ix + 1) & ".Dauer")))
                            Next ix
                            Try
                                ' Limits are taken from the `Limitierungen` column only when the
                                ' voltage option is selected in the process editor. Otherwise
                                ' every segment gets the default 7500.
                                If Prozsseditor2.RB_Spannung.Checked = True Then
                                    ' The value is split on semicolons and part ix + 1 is used, so
                                    ' part 0 is skipped. For `x;2;3`, segment 0 gets 2 × 1000 =
                                    ' 2000 and segment 1 gets 3000.
                                    Dim transfer As String() = CStr(reader("Limitierungen")).Split(";")
                                    Dim transferstr As String
                                    For ix As Integer = 0 To 12 Step 1
                                        Try
                                            transferstr = CSng(transfer(ix + 1))
                                            strom_spannung_datensatz(ix) = CDbl(transferstr) * 1000
                                        Catch ex As Exception
                                            strom_spannung_datensatz(ix) = 7500
                                        End Try

                                    Next ix
                                Else
                                    For ix As Integer = 0 To 12 Step 1
                                        strom_spannung_datensatz(ix) = 7500
                                    Next ix
                                End If
                            Catch ex As Exception

                            End Try
                        End While
                        reader.Close()
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        reader.Close()
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)

                    End Try

                ' Loads one positive-plan order into the `positiv_` fields. Each column is read in
                ' its own Try, so a missing column or an unconvertible value sets only that field
                ' to its default. Text fields default to `""`, single-precision values to 0, and
                ' times and counts to "0".
                Case "Reader-Datentransfer_positiv"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        reader = cmd.ExecuteReader()
                        While (reader.Read() = True)
                            ' This Try wraps one row. An error escaping the per-field handlers
                            ' shows a message but the loop continues with the next row; the fields
                            ' then hold the last row read.
                            Try
                                Try
                                    positiv_Stromplan = reader("Stromplan")
                                Catch ex As Exception
                                    positiv_Stromplan = ""
                                End Try
                                Try
                                    positiv_Fertigungsauftrag = reader("Fertigungsauftrag")
                                Catch ex As Exception
                                    positiv_Fertigungsauftrag = ""
                                End Try
                                Try
                                    positiv_Arbeitsgangnummer = reader("Arbeitsgangnummer")
                                Catch ex As Exception
                                    positiv_Arbeitsgangnummer = ""
                                End Try
                                Try
                                    positiv_Materialnummer_1 = reader("Materialnummer1")
                                Catch ex As Exception
                                    positiv_Materialnummer_1 = ""
                                End Try
                                Try
                                    positiv_Materialnummer_2 = reader("Materialnummer2")
                                Catch ex As Exception
                                    positiv_Materialnummer_2 = ""
                                End Try
                                Try
                                    positiv_Materialnummer_3 = reader("Materialnummer3")
                                Catch ex As Exception
                                    positiv_Materialnummer_3 = ""
                                End Try
                                Try
                                    positiv_Materialnummer_4 = reader("Materialnummer4")
                                Catch ex As Exception
                                    positiv_Materialnummer_4 = ""
                                End Try
                                Try
                                    positiv_Kurztext = reader("Kurztext")
                                Catch ex As Exception
                                    positiv_Kurztext = ""
                                End Try
                                Try
                                    positiv_Sollarbeitsplatz = reader("Sollarbeitsplatz")
                                Catch ex As Exception
                                    positiv_Sollarbeitsplatz = ""
                                End Try
                                Try
                                    positiv_Eckstart = reader("Eckstart")
                                Catch ex As Exception
                                    positiv_Eckstart = ""
                                End Try
                                Try
                                    positiv_Eckende = reader("Eckende")
                                Catch ex As Exception
                                    positiv_Eckende = ""
                                End Try
                                Try
                                    ' The planned quantity is read from the `Planmenge` column.
                                    positiv_Sollmenge = reader("Planmenge")
                                Catch ex As Exception
                                    positiv_Sollmenge = ""
                                End Try
                                Try
                                    positiv_Ausschussmenge = reader("Ausschussmenge")
                                Catch ex As Exception
                                    positiv_Ausschussmenge = ""
                                End Try
                                Try
                                    positiv_Belagfläche = reader("Belagflaeche")
                                Catch ex As Exception
                                    positiv_Belagfläche = ""
                                End Try
                                Try
                                    positiv_Kunde = reader("Kunde")
                                Catch ex As Exception
                                    positiv_Kunde = ""
                                End Try
                                Try
                                    positiv_Startzeit_ist = reader("Startzeit_ist")
                                Catch ex As Exception
                                    positiv_Startzeit_ist = ""
                                End Try
                                Try
                                    positiv_Endzeit_ist = reader("Endzeit_ist")
                                Catch ex As Exception
                                    positiv_Endzeit_ist = ""
                                End Try
                                Try
                                    positiv_Gleichrichter_ID = reader("Gleichrichter_ID")
                                Catch ex As Exception
                                    positiv_Gleichrichter_ID = ""
                                End Try
                                Try
                                    positiv_Einsatzmenge = reader("Einsatzmenge")
                                Catch ex As Exception
                                    positiv_Einsatzmenge = ""
                                End Try
                                Try
                                    positiv_Personalnummer = reader("Personalnummer")
                                Catch ex As Exception
                                    positiv_Personalnummer = ""
                                End Try
                                Try
                                    ' `CSng` here makes a non-numeric text or a database null fall
                                    ' into the Catch, giving 0 instead of a text value.
                                    positiv_Schutzpotenzial_1 = CSng(reader("Schutzpotenzial_1"))
                                Catch ex As Exception
                                    positiv_Schutzpotenzial_1 = 0
                                End Try

                                Try
                                    positiv_Vornickel_Stromdichte = CSng(reader("Vornickel_Stromdichte"))
                                Catch ex As Exception
                                    positiv_Vornickel_Stromdichte = 0
                                End Try
                                Try
                                    positiv_Vornickel_Vorgabezeit = reader("Vornickel_Vorgabezeit")
                                Catch ex As Exception
                                    positiv_Vornickel_Vorgabezeit = "0"
                                End Try
                                Try
                                    positiv_Vornickel_Schutzpotenzial = CSng(reader("Vornickel_Schutzpotenzial"))
                                Catch ex As Exception
                                    positiv_Vornickel_Schutzpotenzial = 0
                                End Try
                                Try
                                    positiv_Vornickel_Autostart = reader("Vornickel_Autostart")
                                    ' The autostart value is normalised to "1" only when it reads
                                    ' exactly "True"; any other value, including "1", becomes "0".
                                    If positiv_Vornickel_Autostart = "True" Then
                                        positiv_Vornickel_Autostart = "1"
                                    Else
                                        positiv_Vornickel_Autostart = "0"
                                    End If

                                Catch ex As Exception
                                    positiv_Vornickel_Autostart = "0"
                                End Try

                                Try
                                    positiv_Vornickel_Autostartverzögerung = reader("Vornickel_Autostartverzögerung")

                                Catch ex As Exception
                                    positiv_Vornickel_Autostartverzögerung = "0"
                                End Try
                                ' Four layers are read by numeric suffix. For example, ix = 0
                                ' reads `Belegen_Stromdichte0` and ix = 3 reads
                                ' `Belegen_Stromdichte3`. The same suffix scheme is used for the
                                ' time, repeat and protective-potential arrays below.
                                For ix As Integer = 0 To 3 Step 1
                                    Try
                                        positiv_Belegen_Stromdichte(ix) = CSng(reader("Belegen_Stromdichte" & ix.ToString()))
                                    Catch ex As Exception
                                        positiv_Belegen_Stromdichte(ix) = 0
                                    End Try
                                Next ix

                                For ix As Integer = 0 To 3 Step 1
                                    Try
                                        positiv_Belegen_Vorgabezeit(ix) = reader("Belegen_Vorgabezeit" & ix.ToString())
                                    Catch ex As Exception
                                        positiv_Belegen_Vorgabezeit(ix) = "0"
                                    End Try
                                Next ix

                                For ix As Integer = 0 To 3 Step 1
                                    Try
                                        positiv_Belegen_Wiederholungen(ix) = reader("Belegen_Wiederholungen" & ix.ToString())
                                    Catch ex As Exception
                                        positiv_Belegen_Wiederholungen(ix) = "0"
                                    End Try
                                Next ix

                                Try
                                    positiv_Belegenseiten = reader("Anzahl_Belegenseiten")
                                Catch ex As Exception
                                    positiv_Belegenseiten = "0"
                                End Try
                                For ix As Integer = 0 To 3 Step 1
                                    Try
                                        positiv_Belegen_Schutzpotenzial(ix) = CSng(reader("Belegen_Schutzpotenzial" & ix.ToString()))
                                    Catch ex As Exception
                                        positiv_Belegen_Schutzpotenzial(ix) = 0
                                    End Try
                                Next ix

                                Try
                                    positiv_Einbetten_Stromdichte = CSng(reader("Einbetten_Stromdichte"))
                                Catch ex As Exception
                                    positiv_Einbetten_Stromdichte = 0
                                End Try
                                Try
                                    positiv_Einbetten_Vorgabezeit = reader("Einbetten_Vorgabezeit")
                                Catch ex As Exception
                                    positiv_Einbetten_Vorgabezeit = "0"
                                End Try
                                Try
                                    positiv_Einbetten_Schutzpotenzial = CSng(reader("Einbetten_Schutzpotenzial"))
                                Catch ex As Exception
                                    positiv_Einbetten_Schutzpotenzial = 0
                                End Try
                            Catch ex As Exception
                                MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
                            End Try
                        End While
                        reader.Close()
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        Dim st As New StackTrace(ex, True)
                        reader.Close()
                        con.Close()
                        MessageBox.Show(st.ToString() & vbCrLf & "-/-" & ex.Message)

                    End Try


                ' Puts the count from the scalar query into both `anzahl_Datensatz_finden` and the
                ' import/export control's `anzahl_datensaetze`. It returns `myData` rather than
                ' the count, so callers must read the count from those fields.
                Case "Reader-Datensatz-finden"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        anzahl_Datensatz_finden = cmd.ExecuteScalar
                        Imort_export1.anzahl_datensaetze = anzahl_Datensatz_finden
                        con.Close()
                        Return myData
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
                    End Try

                ' Copies columns named "1", "2" and "3" into the green, orange and red text boxes.
                ' With several rows, the last row's values stay in the boxes.
                Case "Reader-eingriffzeiten"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        reader = cmd.ExecuteReader()
                        While (reader.Read() = True)
                            TextBox_gruen.Text = reader("1")
                            TextBox_orange.Text = reader("2")
                            TextBox_rot.Text = reader("3")
                        End While
                        reader.Close()
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        reader.Close()
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
                    End Try

                ' Loads start-up settings from one row. Column "1" is the licence file link,
                ' columns "2" and "4" are the import and export links (each stored in a field and
                ' shown in a text box), and column "5" is the log save interval in seconds.
                Case "Reader-Dateilink_lizenz"
                    Try
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        reader = cmd.ExecuteReader()
                        While (reader.Read() = True)
                            dateilink_lizenz = reader("1")
                            Try
                                Imort_export1.TB_import_link.Text = reader("2")
                                Imort_export1.Import_programm_link = reader("2")
                                Imort_export1.export_programm_link = reader("4")
                                Imort_export1.TB_export_link.Text = reader("4")
                                Try
                                    ' The form-load flag is set before the interval control is
                                    ' changed, and `Imort_export1.formload_aktiv` is set before
                                    ' the checkboxes are changed, so their change handlers can
                                    ' tell start-up loading from a user edit.
                                    formload_aktiv_speicherinterval = 1
                                    NUD_Speicherintervall_LOG.Value = CInt(reader("5"))
                                    ' The control holds seconds while the timer needs
                                    ' milliseconds. For example, a stored 5 gives
                                    ' `Timer2.Interval` = 5000.
                                    Timer2.Interval = Convert.ToInt32(NUD_Speicherintervall_LOG.Value * 1000)
                                    Imort_export1.formload_aktiv = 1
                                    ' Each checkbox is ticked only when its column holds the text
                                    ' "1". Any other content, including an empty value, unticks
                                    ' it.
                                    If reader("6") = "1" Then
                                        Imort_export1.CB_autoimport.Checked = True
                                    Else
                                        Imort_export1.CB_autoimport.Checked = False
                                    End If
                                    If reader("Field15") = "1" Then
                                        Imort_export1.CB_autoexport.Checked = True
                                    Else
                                        Imort_export1.CB_autoexport.Checked = False
                                    End If
                                    If reader("Field16") = "1" Then
                                        Imort_export1.CB_auto_loeschen.Checked = True
                                    Else
                                        Imort_export1.CB_auto_loeschen.Checked = False
                                    End If
                                    ' Cleared here too, for when no box changed and no event
                                    ' cleared it; else the user's first change is not saved.
                                    Imort_export1.formload_aktiv = 0
                                Catch ex As Exception
                                    ' If reading any of these settings fails, auto-import and
                                    ' auto-export are unticked. Auto-delete keeps its current
                                    ' state, and `Imort_export1.formload_aktiv` stays at 1 because
                                    ' the reset line above was skipped.
                                    Imort_export1.CB_autoimport.Checked = False
                                    Imort_export1.CB_autoexport.Checked = False
                                End Try
                            Catch ex As Exception
                                MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-Start-" & ex.Message)
                            End Try
                        End While
                        reader.Close()
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        Dim st As New StackTrace(ex, True)
                        reader.Close()
                        con.Close()
                        MessageBox.Show(st.ToString() & vbCrLf & "-/-" & ex.Message)
                    End Try

                ' Fills the shared `myData` with the search result and returns only `""`. The
                ' caller reads the found rows from `myData` after the call.
                Case "Suchen-Datensatz-finden"
                    Try
                        myData.Clear()
                        con.ConnectionString = datenbanklink
                        cmd.Connection = con
                        con.Open()
                        cmd.CommandText = db_command_str
                        Dim cmd_Suchen As SQLiteCommand = New SQLiteCommand(db_command_str, con)
                        myAdapter.SelectCommand = cmd_Suchen
                        myData.Clear()
                        myAdapter.Fill(myData)
                        con.Close()
                        Return ""
                    Catch ex As Exception
                        con.Close()
                        MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
                    End Try

            End Select
            ' Reached for an unknown key, for `CC_comport_update` while `formload_aktiv` is not 0,
            ' and after every caught error in the branches. In all these cases the caller gets an
            ' empty string rather than a count or a table.
            Return ""
        End SyncLock
    End Function

End Class

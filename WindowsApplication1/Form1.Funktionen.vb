' Event handlers of the main form that keep the three intervention-time thresholds, the PRE
' settings of each bath position, the log save interval and a search table in step with the
' database. PRE data flows from the pre table into the shared pre arrays in PRE_Daten_laden. Each
' multi-value column is held there joined with ";" at index 0 and split into indices 1 to 4, or 1
' to 24 for the unit assignment. PRE_anzeige_refresh then copies the entry of the position chosen
' in NUD_PRE_Position into the boxes. Editing runs change, then save or cancel, and both of those
' end by locking the boxes again. The threshold boxes are normalised on Leave, kept as seconds in
' val_gruen, val_orange and val_rot, and mirrored into the legends of Diagramme11.
Imports System.IO.Ports
Imports System.Threading
Imports System.Data.Odbc
Imports System.Threading.Tasks
Imports System.Timers
Imports System.Windows.Forms
Imports System.Data.SQLite

Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form1-Funktionen"

#Region "Diagramme Verwaltung"

    ''' <summary>
    ''' Runs when Diagramme11 raises trackbar_2_event and redraws by calling sub_chart with 1.
    ''' </summary>
    Private Sub chart_zeichnen_neu() Handles Diagramme11.trackbar_2_event
        sub_chart(1)
    End Sub

#End Region

#Region "Suchfunktion"
    ''' <summary>
    ''' Fills Suchen1 by running one INSERT ... SELECT DISTINCT for each pair of table log0 to log23
    ''' and column Auftrag1 to Auftrag4, which makes 24 times 4 = 96 statements; f = 2 and u = 3,
    ''' for example, copy the distinct values of Auftrag3 from log2 into column `1`.
    ''' </summary>
    Private Sub suchen(ByVal fertigungsauftrag As String, ByVal stromplan As String) Handles Diagramme11.suchen

        ' An exception from any statement leaves both loops, so the statements for later tables
        ' and columns are not run, and only its message is shown.
        Try
            Dim f As Integer = 0
            Dim u As Integer = 0
            Dim strompl(100) As String
            Do
                ' u is reset for each table so that every table gets all four columns.
                u = 1
                Do
                    strompl(0) = "INSERT into Suchen1 (`1`) SELECT DISTINCT Auftrag" & u.ToString & " FROM log" & f.ToString & ";"
                    db_aktion(strompl(0), "Suchen-Datensatz-finden", EventArgs.Empty)
                    u += 1
                Loop Until u > 4

                f += 1
            Loop Until f > 23

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Verwaltung Eingriffzeiten"
    ''' <summary>
    ''' Each of the three Leave handlers passes the typed text and a colour key. The key must match
    ''' a Case label in eingriffzeiten exactly, including the umlaut in "grün", or nothing is
    ''' stored.
    ''' </summary>
    Sub gruenleave() Handles TextBox_gruen.Leave
        Call eingriffzeiten(TextBox_gruen.Text, "grün")
    End Sub

    Sub orange_leave() Handles TextBox_orange.Leave
        Call eingriffzeiten(TextBox_orange.Text, "orange")
    End Sub
    Sub rot_leave() Handles TextBox_rot.Leave
        Call eingriffzeiten(TextBox_rot.Text, "rot")
    End Sub

    ''' <summary>
    ''' Turns the text of one threshold box into seconds, rewrites the box in the fixed form
    ''' HHHhMMmSSs, updates the matching legends and stores that text in comport_config. After the
    ''' separators are removed the input must be exactly seven characters: three for hours, two for
    ''' minutes and two for seconds.
    ''' </summary>
    Sub eingriffzeiten(ByVal text As String, ByVal farbe As String, Optional ByVal start As Integer = 0)
        ' Every comma, colon and semicolon and every h, m and s is removed wherever it appears. So
        ' "012h30m15s" and "012:30:15" both become "0123015", while "12:30:15" becomes "123015"
        ' and is rejected for having six characters.
        text = Replace(text, ",", "")
        text = Replace(text, ":", "")
        text = Replace(text, ";", "")
        text = Replace(text, "h", "")
        text = Replace(text, "m", "")
        text = Replace(text, "s", "")
        Dim Converter As Single
        Dim ss As String, mm As String, hh As String
        Dim gesamtsekunden As Integer
        Dim textval As String = text
        Dim laenge, s, m, h As Integer
        laenge = Linq.Enumerable.Count(textval)

        ' Any length other than seven is rejected. The message box is queued on the UI scheduler,
        ' so it appears after the Leave handler has returned, and the box keeps its unformatted
        ' text.
        If laenge > 7 Or laenge < 7 Then
            Task.Factory.StartNew(Sub() MessageBox.Show(Labels(27)), System.Threading.Tasks.Task.Factory.CancellationToken, TaskCreationOptions.None, System.Threading.Tasks.TaskScheduler.FromCurrentSynchronizationContext)
            Exit Sub
        End If

        Try
            textval = textval.Substring(0, laenge)
            ' The implicit String to Single conversion throws for non-numeric text, which shows
            ' the message with the prefix "1". The prefixes 1, 2 and 3 tell the three rejection
            ' reasons apart.
            Converter = textval
            ' Here gesamtsekunden only holds the seven digits read as one number ("0123015" gives
            ' 123015) for the range checks below. The next block overwrites it with the real count
            ' of seconds.
            gesamtsekunden = Converter
        Catch ex As Exception
            Task.Factory.StartNew(Sub() MessageBox.Show("1" & Labels(27)), System.Threading.Tasks.Task.Factory.CancellationToken, TaskCreationOptions.None, System.Threading.Tasks.TaskScheduler.FromCurrentSynchronizationContext)
            Exit Sub
        End Try

        If gesamtsekunden < 0 Then
            Task.Factory.StartNew(Sub() MessageBox.Show("2" & Labels(27)), System.Threading.Tasks.Task.Factory.CancellationToken, TaskCreationOptions.None, System.Threading.Tasks.TaskScheduler.FromCurrentSynchronizationContext)

            Exit Sub

        ElseIf gesamtsekunden > 9999999 Then
            Task.Factory.StartNew(Sub() MessageBox.Show("3" & Labels(27)), System.Threading.Tasks.Task.Factory.CancellationToken, TaskCreationOptions.None, System.Threading.Tasks.TaskScheduler.FromCurrentSynchronizationContext)
            Exit Sub
        End If
        ' Any exception in this block is reported. Assignments made before the failing statement
        ' keep their new values.
        Try
            ' The fixed positions split "0123015" into h = 12, m = 30 and s = 15, which gives 12 *
            ' 3600 + 30 * 60 + 15 = 45015 seconds.
            h = textval.Substring(0, 3)
            m = textval.Substring(3, 2)
            s = textval.Substring(5, 2)
            gesamtsekunden = h * 3600
            gesamtsekunden = m * 60 + gesamtsekunden
            gesamtsekunden = s + gesamtsekunden
            ' Padding brings h back to three digits and m and s to two. For digit-only input h
            ' lies in 0 to 999 and m and s in 0 to 99, so h = 12 gives hh = "012".
            Select Case h
                Case 0 To 9
                    hh = "00" & h.ToString
                Case 10 To 99
                    hh = "0" & h.ToString
                Case 100 To 999
                    hh = "" & h.ToString
            End Select
            Select Case m
                Case 0 To 9
                    mm = "0" & m.ToString
                Case 10 To 99
                    mm = m.ToString
            End Select
            Select Case s
                Case 0 To 9
                    ss = "0" & s.ToString
                Case 10 To 99
                    ss = s.ToString
            End Select
            ' Each colour writes its seconds, the reformatted text, its legends and its own column
            ' of the comport_config row Eingriffzeiten: grün goes to column 1, orange to 2 and rot
            ' to 3. The legends show hours and minutes only, so 012h30m15s appears as ">012h30m";
            ' only red also sets a "<" legend.
            Select Case farbe
                Case "rot"
                    val_rot = gesamtsekunden
                    TextBox_rot.Text = hh & "h" & mm & "m" & ss & "s"
                    Diagramme11.Legende5.Text = ">" & hh & "h" & mm & "m"
                    Diagramme11.Legende6.Text = "<" & hh & "h" & mm & "m"

                    ' The database keeps the formatted text, not the seconds, so reading it back
                    ' means parsing this same form.
                    db_command_str = "UPDATE `comport_config` SET `3`='" & TextBox_rot.Text & "' WHERE `Element`='Eingriffzeiten'"
                    db_aktion(db_command_str, "CC_comport_update", EventArgs.Empty)
                Case "orange"
                    val_orange = gesamtsekunden
                    TextBox_orange.Text = hh & "h" & mm & "m" & ss & "s"
                    Diagramme11.Legende4.Text = ">" & hh & "h" & mm & "m"

                    db_command_str = "UPDATE `comport_config` SET `2`='" & TextBox_orange.Text & "' WHERE `Element`='Eingriffzeiten'"
                    db_aktion(db_command_str, "CC_comport_update", EventArgs.Empty)

                Case "grün"
                    val_gruen = gesamtsekunden
                    TextBox_gruen.Text = hh & "h" & mm & "m" & ss & "s"
                    Diagramme11.Legende3.Text = ">" & hh & "h" & mm & "m"

                    db_command_str = "UPDATE `comport_config` SET `1`='" & TextBox_gruen.Text & "' WHERE `Element`='Eingriffzeiten'"
                    db_aktion(db_command_str, "CC_comport_update", EventArgs.Empty)
            End Select
        Catch ex As Exception
            MessageBox.Show(New Diagnostics.StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
    End Sub
#End Region

#Region "PRE Zuordnung Ändern"
    ''' <summary>
    ''' Unlocks the process name, the unit assignment group and the AH settings group for the
    ''' position shown, and swaps the change button for save and cancel.
    ''' </summary>
    Private Sub B_pre_zuordnung_aendern_Click(sender As Object, e As EventArgs) Handles B_PRE_Zuordnung_aendern.Click
        Dim cbox() As CheckBox = {CB_PRE_Unit_1, CB_PRE_Unit_2, CB_PRE_Unit_3, CB_PRE_Unit_4, CB_PRE_Unit_5, CB_PRE_Unit_6, CB_PRE_Unit_7, CB_PRE_Unit_8, CB_PRE_Unit_9,
            CB_PRE_Unit_10, CB_PRE_Unit_11, CB_PRE_Unit_12, CB_PRE_Unit_13, CB_PRE_Unit_14, CB_PRE_Unit_15, CB_PRE_Unit_16, CB_PRE_Unit_17, CB_PRE_Unit_18, CB_PRE_Unit_19, CB_PRE_Unit_20,
            CB_PRE_Unit_21, CB_PRE_Unit_22, CB_PRE_Unit_23, CB_PRE_Unit_24, PreCheckBoxK1, PreCheckBoxK2, PreCheckBoxK3, PreCheckBoxK4}

        TB_PRE_Prozessname.Enabled = True
        TB_PRE_Prozessname.BackColor = SystemColors.ControlLightLight
        AssignmentGroupBox.Enabled = True
        B_PRE_Zuordnung_aendern.Enabled = False
        B_Pre_zuordnung_veraenderung_speichern.Visible = True
        B_PRE_Zuordnung_abbrechen.Visible = True
        GB_PRE_Settings_AH.Enabled = True

    End Sub
    ''' <summary>
    ''' Copies the boxes into the pre arrays at the position chosen in NUD_PRE_Position and rebuilds
    ''' each index-0 string by joining fields 1 to 4 with ";", for example "A;B;C;D". That is the
    ''' form PRE_Daten_laden splits again. It then updates that row of the PRE table, found by
    ''' Badposition, doubling single quotes inside the SQL literals.
    ''' </summary>
    Private Sub B_Pre_zuordnung_veraenderung_speichern_Click(sender As Object, e As EventArgs) Handles B_Pre_zuordnung_veraenderung_speichern.Click
        Try
            ' Only the 24 unit checkboxes are listed here, so cbox(u - 1) maps to unit u.
            Dim cbox() As CheckBox = {CB_PRE_Unit_1, CB_PRE_Unit_2, CB_PRE_Unit_3, CB_PRE_Unit_4, CB_PRE_Unit_5, CB_PRE_Unit_6, CB_PRE_Unit_7, CB_PRE_Unit_8, CB_PRE_Unit_9,
                                CB_PRE_Unit_10, CB_PRE_Unit_11, CB_PRE_Unit_12, CB_PRE_Unit_13, CB_PRE_Unit_14, CB_PRE_Unit_15, CB_PRE_Unit_16, CB_PRE_Unit_17, CB_PRE_Unit_18, CB_PRE_Unit_19, CB_PRE_Unit_20,
                                CB_PRE_Unit_21, CB_PRE_Unit_22, CB_PRE_Unit_23, CB_PRE_Unit_24}

            Dim i As Integer = 0
            i = NUD_PRE_Position.Value
            pre.Bezeichnung_Substanz(i, 1) = TB_PRE_Dosage1.Text
            pre.Bezeichnung_Substanz(i, 2) = TB_PRE_Dosage2.Text
            pre.Bezeichnung_Substanz(i, 3) = TB_PRE_Dosage3.Text
            pre.Bezeichnung_Substanz(i, 4) = TB_PRE_Dosage4.Text
            pre.Bezeichnung_Substanz(i, 0) = ""
            pre.Bezeichnung_Substanz(i, 0) = pre.Bezeichnung_Substanz(i, 1) + ";" + pre.Bezeichnung_Substanz(i, 2) + ";" + pre.Bezeichnung_Substanz(i, 3) + ";" + pre.Bezeichnung_Substanz(i, 4)

            pre.Intervall_Substanz(i, 1) = TB_PRE_Intervall_soll_1.Text
            pre.Intervall_Substanz(i, 2) = TB_PRE_Intervall_soll_2.Text
            pre.Intervall_Substanz(i, 3) = TB_PRE_Intervall_soll_3.Text
            pre.Intervall_Substanz(i, 4) = TB_PRE_Intervall_soll_4.Text
            pre.Intervall_Substanz(i, 0) = pre.Intervall_Substanz(i, 1) + ";" + pre.Intervall_Substanz(i, 2) + ";" + pre.Intervall_Substanz(i, 3) + ";" + pre.Intervall_Substanz(i, 4)

            pre.Vorgabemenge_Substanz(i, 1) = TB_PRE_Menge_soll_1.Text
            pre.Vorgabemenge_Substanz(i, 2) = TB_PRE_Menge_soll_2.Text
            pre.Vorgabemenge_Substanz(i, 3) = TB_PRE_Menge_soll_3.Text
            pre.Vorgabemenge_Substanz(i, 4) = TB_PRE_Menge_soll_4.Text
            pre.Vorgabemenge_Substanz(i, 0) = pre.Vorgabemenge_Substanz(i, 1) + ";" + pre.Vorgabemenge_Substanz(i, 2) + ";" + pre.Vorgabemenge_Substanz(i, 3) + ";" + pre.Vorgabemenge_Substanz(i, 4)

            pre.Dossierte_Menge(i, 1) = TB_PRE_Dossierte_Menge_1.Text
            pre.Dossierte_Menge(i, 2) = TB_PRE_Dossierte_Menge_2.Text
            pre.Dossierte_Menge(i, 3) = TB_PRE_Dossierte_Menge_3.Text
            pre.Dossierte_Menge(i, 4) = TB_PRE_Dossierte_Menge_4.Text
            pre.Dossierte_Menge(i, 0) = pre.Dossierte_Menge(i, 1) + ";" + pre.Dossierte_Menge(i, 2) + ";" + pre.Dossierte_Menge(i, 3) + ";" + pre.Dossierte_Menge(i, 4)

            pre.Prozessname(i) = TB_PRE_Prozessname.Text

            For u As Integer = 1 To 24
                If cbox(u - 1).Checked = True Then
                    pre.Zuordnung_Units(i, u) = "1"
                Else
                    pre.Zuordnung_Units(i, u) = "0"
                End If
            Next

            ' The join starts from an empty string and puts ";" before every flag, so the result
            ' is ";1;0;...;0" with 24 flags. Splitting it yields 25 parts with an empty part 0,
            ' which is why the loader reads units from arr(1) to arr(24).
            pre.Zuordnung_Units(i, 0) = ""

            For b As Integer = 1 To 24
                pre.Zuordnung_Units(i, 0) = pre.Zuordnung_Units(i, 0) + ";" + pre.Zuordnung_Units(i, b)

            Next

            ' The statement sets five columns: substance names, intervals, target amounts, unit
            ' assignment and process name.
            db_command_str = "Update PRE SET Bezeichnung_Substanz = '" + Replace(pre.Bezeichnung_Substanz(i, 0), "'", "''") + "' , Intervall_Substanz ='" + Replace(pre.Intervall_Substanz(i, 0), "'", "''") + "' " +
                ", Vorgabemenge_Substanz ='" + Replace(pre.Vorgabemenge_Substanz(i, 0), "'", "''") + "' , Zuordnung_Units ='" + Replace(pre.Zuordnung_Units(i, 0), "'", "''") + "' , Prozessname ='" + Replace(pre.Prozessname(i), "'", "''") + "' " +
                "Where Badposition = '" + (i).ToString() + "'"

            db_aktion(db_command_str, "schreiben", EventArgs.Empty)
        Catch ex As Exception
            MessageBox.Show(New Diagnostics.StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
        ' These resets come after the Try block, so the form leaves edit mode even when building
        ' or running the update failed.
        TB_PRE_Prozessname.Enabled = False
        TB_PRE_Prozessname.BackColor = SystemColors.ActiveCaption
        AssignmentGroupBox.Enabled = False
        B_PRE_Zuordnung_aendern.Enabled = True
        B_Pre_zuordnung_veraenderung_speichern.Visible = False
        B_PRE_Zuordnung_abbrechen.Visible = False
        GB_PRE_Settings_AH.Enabled = False
    End Sub

    ''' <summary>
    ''' The control states are reset and PRE_anzeige_refresh puts the stored values of the
    ''' position back into the boxes.
    ''' </summary>
    Private Sub B_PRE_Zuordnung_abbrechen_Click(sender As Object, e As EventArgs) Handles B_PRE_Zuordnung_abbrechen.Click
        PRE_anzeige_refresh()
        TB_PRE_Prozessname.Enabled = False
        TB_PRE_Prozessname.BackColor = SystemColors.ActiveCaption
        B_PRE_Zuordnung_aendern.Enabled = True
        B_Pre_zuordnung_veraenderung_speichern.Visible = False
        B_PRE_Zuordnung_abbrechen.Visible = False
        GB_PRE_Settings_AH.Enabled = False
        AssignmentGroupBox.Enabled = False
    End Sub
#End Region

#Region "PRE Daten laden"
    ''' <summary>
    ''' Reads every row of the pre table into the shared pre arrays in reader order, splits the
    ''' joined columns and then shows the current position. It opens the shared con and cmd objects
    ''' and closes them again on both the normal and the failing path.
    ''' </summary>
    Private Sub PRE_Daten_laden() Handles PRE_L_PRE_POSITION.Click
        Dim read As SQLiteDataReader = Nothing
        Try
            ' Rows fill from index 1 upward, matching the loops over positions 1 to 24 below; f
            ' has no upper bound of its own.
            Dim f As Integer = 1
            con.ConnectionString = datenbanklink
            cmd.Connection = con
            con.Open()
            cmd.CommandText = "select * from pre"
            read = cmd.ExecuteReader
            While read.Read
                pre.Badposition(f) = (read("Badposition"))
                pre.Prozessname(f) = (read("Prozessname"))
                pre.Bezeichnung_Substanz(f, 0) = (read("Bezeichnung_Substanz"))
                pre.Intervall_Substanz(f, 0) = (read("Intervall_Substanz"))
                pre.Vorgabemenge_Substanz(f, 0) = (read("Vorgabemenge_Substanz"))
                pre.Dossierte_Menge(f, 0) = (read("Dossierte_Menge"))
                pre.Zuordnung_Units(f, 0) = (read("Zuordnung_Units"))
                pre.pH_SOLL(f) = (read("pH_SOLL"))
                pre.pH_kalibrieren_digits(f, 0) = (read("pH_kalibrieren_digits"))
                pre.pH_kalibrieren_Werte(f, 0) = (read("pH_kalibrieren_Werte"))
                pre.Comport(f) = (read("Comport"))
                pre.Baud(f) = (read("Baud"))
                pre.Gestartet(f) = (read("Gestartet"))
                pre.D_Pre(f, 1) = (read("D1"))
                pre.D_Pre(f, 2) = (read("D2"))
                pre.D_Pre(f, 3) = (read("D3"))
                pre.D_Pre(f, 4) = (read("D4"))
                pre.D_Pre(f, 5) = (read("D5"))
                pre.D_Pre(f, 6) = (read("D6"))
                pre.T_PRE(f, 1) = (read("T1"))
                pre.T_PRE(f, 2) = (read("T2"))
                pre.T_PRE(f, 3) = (read("T3"))
                pre.T_PRE(f, 4) = (read("T4"))
                pre.T_PRE(f, 5) = (read("T5"))
                pre.T_PRE(f, 6) = (read("T6"))


                f += 1
            End While
            read.Close()
            con.Close()
        Catch ex As Exception
            ' The reader is closed only if ExecuteReader got as far as creating it.
            If read IsNot Nothing Then read.Close()
            con.Close()
            MessageBox.Show(New Diagnostics.StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
        ' Second pass: each joined string is split on ";" into fields 1 to 4, so "10;20;30;40"
        ' gives 10, 20, 30 and 40. A string with fewer than four parts throws on arr(3), and that
        ' exception ends the loop for all later positions, whose fields keep their previous
        ' values.
        Try
            Dim arr() As String
            ' The loop always covers positions 1 to 24, whatever number of rows was read.
            For d As Integer = 1 To 24

                arr = pre.Bezeichnung_Substanz(d, 0).Split(";")
                pre.Bezeichnung_Substanz(d, 1) = arr(0)
                pre.Bezeichnung_Substanz(d, 2) = arr(1)
                pre.Bezeichnung_Substanz(d, 3) = arr(2)
                pre.Bezeichnung_Substanz(d, 4) = arr(3)
                Array.Clear(arr, 0, arr.Length)

                arr = pre.Intervall_Substanz(d, 0).Split(";")
                pre.Intervall_Substanz(d, 1) = arr(0)
                pre.Intervall_Substanz(d, 2) = arr(1)
                pre.Intervall_Substanz(d, 3) = arr(2)
                pre.Intervall_Substanz(d, 4) = arr(3)
                Array.Clear(arr, 0, arr.Length)

                arr = pre.Vorgabemenge_Substanz(d, 0).Split(";")
                pre.Vorgabemenge_Substanz(d, 1) = arr(0)
                pre.Vorgabemenge_Substanz(d, 2) = arr(1)
                pre.Vorgabemenge_Substanz(d, 3) = arr(2)
                pre.Vorgabemenge_Substanz(d, 4) = arr(3)
                Array.Clear(arr, 0, arr.Length)

                arr = pre.Dossierte_Menge(d, 0).Split(";")
                pre.Dossierte_Menge(d, 1) = arr(0)
                pre.Dossierte_Menge(d, 2) = arr(1)
                pre.Dossierte_Menge(d, 3) = arr(2)
                pre.Dossierte_Menge(d, 4) = arr(3)
                Array.Clear(arr, 0, arr.Length)

                ' Unit flags come from arr(1) to arr(24) because the stored string begins with
                ' ";", which leaves arr(0) empty.
                arr = pre.Zuordnung_Units(d, 0).Split(";")
                For h As Integer = 1 To 24
                    pre.Zuordnung_Units(d, h) = arr(h)

                Next
                Array.Clear(arr, 0, arr.Length)

            Next
        Catch ex As Exception
            MessageBox.Show(New Diagnostics.StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
        ' Runs even when loading or splitting failed, so the boxes show whatever the arrays hold
        ' at that moment.
        PRE_anzeige_refresh()
    End Sub
#End Region

#Region "PRE anzeige refresh"
    ''' <summary>
    ''' Also runs on every change of NUD_PRE_Position. It copies only the split fields 1 to 4 of
    ''' that position into the boxes and labels, never the joined strings at index 0.
    ''' </summary>
    Private Sub PRE_anzeige_refresh() Handles NUD_PRE_Position.ValueChanged
        Dim position As Integer = NUD_PRE_Position.Value
        Try
            TB_PRE_Prozessname.Text = pre.Prozessname(position)

            ' Current and Ah are refreshed first, from the unit assignment the arrays hold at that
            ' moment.
            PRE_strom_ah_anzeigen()
            TB_PRE_Dossierte_Menge_1.Text = pre.Dossierte_Menge(position, 1)
            TB_PRE_Dossierte_Menge_2.Text = pre.Dossierte_Menge(position, 2)
            TB_PRE_Dossierte_Menge_3.Text = pre.Dossierte_Menge(position, 3)
            TB_PRE_Dossierte_Menge_4.Text = pre.Dossierte_Menge(position, 4)

            TB_PRE_Dosage1.Text = pre.Bezeichnung_Substanz(position, 1)
            TB_PRE_Dosage2.Text = pre.Bezeichnung_Substanz(position, 2)
            TB_PRE_Dosage3.Text = pre.Bezeichnung_Substanz(position, 3)
            TB_PRE_Dosage4.Text = pre.Bezeichnung_Substanz(position, 4)

            ' The substance names also serve as labels for the four dosed-amount fields.
            PRE_L_Menge_dossiert_1.Text = pre.Bezeichnung_Substanz(position, 1)
            PRE_L_Menge_dossiert_2.Text = pre.Bezeichnung_Substanz(position, 2)
            PRE_L_Menge_dossiert_3.Text = pre.Bezeichnung_Substanz(position, 3)
            PRE_L_Menge_dossiert_4.Text = pre.Bezeichnung_Substanz(position, 4)

            TB_PRE_Intervall_soll_1.Text = pre.Intervall_Substanz(position, 1)
            TB_PRE_Intervall_soll_2.Text = pre.Intervall_Substanz(position, 2)
            TB_PRE_Intervall_soll_3.Text = pre.Intervall_Substanz(position, 3)
            TB_PRE_Intervall_soll_4.Text = pre.Intervall_Substanz(position, 4)


            TB_PRE_Menge_soll_1.Text = pre.Vorgabemenge_Substanz(position, 1)
            TB_PRE_Menge_soll_2.Text = pre.Vorgabemenge_Substanz(position, 2)
            TB_PRE_Menge_soll_3.Text = pre.Vorgabemenge_Substanz(position, 3)
            TB_PRE_Menge_soll_4.Text = pre.Vorgabemenge_Substanz(position, 4)

            Dim cbox() As CheckBox = {CB_PRE_Unit_1, CB_PRE_Unit_2, CB_PRE_Unit_3, CB_PRE_Unit_4, CB_PRE_Unit_5, CB_PRE_Unit_6, CB_PRE_Unit_7, CB_PRE_Unit_8, CB_PRE_Unit_9,
            CB_PRE_Unit_10, CB_PRE_Unit_11, CB_PRE_Unit_12, CB_PRE_Unit_13, CB_PRE_Unit_14, CB_PRE_Unit_15, CB_PRE_Unit_16, CB_PRE_Unit_17, CB_PRE_Unit_18, CB_PRE_Unit_19, CB_PRE_Unit_20,
            CB_PRE_Unit_21, CB_PRE_Unit_22, CB_PRE_Unit_23, CB_PRE_Unit_24}

            ' Only the exact string "1" checks a box; "0", an empty string or any other value
            ' clears it.
            For i As Integer = 1 To 24
                If pre.Zuordnung_Units(position, i) = "1" Then
                    cbox(i - 1).Checked = True
                Else
                    cbox(i - 1).Checked = False
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(New Diagnostics.StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Current and Ah of the chosen bath position: the sum over the units assigned to it. Both are
    ''' written per unit index (unit u is index u - 1), the Ah already summed over the type's
    ''' channels, the current per channel.
    ''' </summary>
    Private Sub PRE_strom_ah_anzeigen()
        Dim position As Integer = NUD_PRE_Position.Value
        Dim strom As Integer = 0
        Dim ah As Single = 0
        For u As Integer = 1 To 24
            If pre.Zuordnung_Units(position, u) = "1" Then
                strom += pre.Strom_aktuell(u - 1, 1) + pre.Strom_aktuell(u - 1, 2) + pre.Strom_aktuell(u - 1, 3) + pre.Strom_aktuell(u - 1, 4)
                ah += CSng(pre.AH_summe_PRE(u - 1, 0))
            End If
        Next
        TB_pre_Strom_aktuell.Text = strom.ToString
        TB_pre_ah_aktuell.Text = ah.ToString
    End Sub
#End Region

#Region "Timer für Log-Zeiten"
    ''' <summary>
    ''' Runs on clicks of B_save_LOG_intervall, despite its name. While
    ''' formload_aktiv_speicherinterval is nonzero, a call only clears the flag. Otherwise Timer2
    ''' gets the interval in milliseconds, so 30 in the box gives 30000, and the value in seconds is
    ''' saved to column 5 of the Dateilink row.
    ''' </summary>
    Private Sub NUD_Speicherintervall_LOG_ValueChanged(sender As Object, e As EventArgs) Handles B_save_LOG_intervall.Click

        If formload_aktiv_speicherinterval = 0 Then
            Try
                Timer2.Interval = NUD_Speicherintervall_LOG.Value * 1000
                db_command_str = "UPDATE `comport_config` SET `5`='" & NUD_Speicherintervall_LOG.Value.ToString & "' WHERE `Element`='Dateilink'"
                db_aktion(db_command_str, "CC_comport_update", EventArgs.Empty)
            Catch ex As Exception
                MessageBox.Show(New Diagnostics.StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
            End Try
        End If
        ' The flag is cleared on both paths, so any later click applies the interval.
        formload_aktiv_speicherinterval = 0
    End Sub

#End Region

#End Region
End Class

' Handles the operator's controls of the process editor. These cover switching between the
' negative, voltage and positive modes, toggling between the recipe editor view and the transfer
' view, deleting recipes, checking the area and start-delay entries, and forwarding button presses
' of the 24 unit controls as events. A confirmed mode click loads the matching recipe list by
' raising db_aktion with a SELECT, sets status_prozess_anzeige to 0 and clicks
' B_Prozess_anlegen_uebergeben in code, which lays out the fields for the checked mode and view
' and redraws the chart. Reads, deletes and sends in this file leave as raised events carrying SQL
' text or a target name, so what the grids show depends on the host handling those events. The
' methods share state through class fields such as status_prozess_anzeige,
' Programm_anpassen_modus, sprache_var, labels and startzeit.
Partial Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Last mode button whose switch was confirmed. It stays Nothing until the first confirmed
    ''' switch, so a refusal before then falls back to RB_positiv.
    ''' </summary>
    Private letzter_modus_rb As RadioButton

    ''' <summary>
    ''' Toggles the screen between two views on each click. With status_prozess_anzeige at 0 it
    ''' shows the editor panel of the checked mode and sets the flag to 1; with 1 it shows
    ''' Panel_Uebergeben and sets it to 0; any other value is only reset to 0. Before that it
    ''' relabels the step controls for language and mode, and it always ends by redrawing the chart.
    ''' </summary>
    Private Sub B_Prozess_anlegen_uebergeben_Click(sender As Object, e As EventArgs) Handles B_Prozess_anlegen_uebergeben.Click
        ' The 16 step controls in an array indexed 0 to 15, so the loops below can relabel them
        ' together; UserControl11 is step 0 and UserControl116 is step 15.
        Dim usercontrolfeld(15) As UserControl1
        usercontrolfeld(0) = UserControl11
        usercontrolfeld(1) = UserControl12
        usercontrolfeld(2) = UserControl13
        usercontrolfeld(3) = UserControl14
        usercontrolfeld(4) = UserControl15
        usercontrolfeld(5) = UserControl16
        usercontrolfeld(6) = UserControl17
        usercontrolfeld(7) = UserControl18
        usercontrolfeld(8) = UserControl19
        usercontrolfeld(9) = UserControl110
        usercontrolfeld(10) = UserControl111
        usercontrolfeld(11) = UserControl112
        usercontrolfeld(12) = UserControl113
        usercontrolfeld(13) = UserControl114
        usercontrolfeld(14) = UserControl115
        usercontrolfeld(15) = UserControl116
        ' Unless Programm_anpassen_modus is 1, each click re-enables the positive-mode group
        ' boxes, hides the area field and restores the default colors of the area box and
        ' B_senden. Mode 1 is therefore the only state whose locked boxes and colors survive the
        ' toggle.
        If Programm_anpassen_modus <> 1 Then
            KSQ_p_GB_Schutzpotenzial.Enabled = True
            KSQ_p_GB_Vornickel.Enabled = True
            KSQ_p_GB_Belegen.Enabled = True
            KSQ_p_GB_Belegen1.Enabled = True
            KSQ_p_GB_Belegen2.Enabled = True
            KSQ_p_GB_Belegen3.Enabled = True
            L_Flaeche_in_dm2.Visible = False
            TB_flaeche_in_dm2_vorgabe.Visible = False
            TB_flaeche_in_dm2_vorgabe.Enabled = False
            TB_flaeche_in_dm2_vorgabe.BackColor = SystemColors.Window
            B_senden.BackColor = SystemColors.Control
        End If

        ' Mode 2 is cleared only after the block above has run for it. B_senden reads this mode to
        ' choose between "Prozess_anpassen" and "Prozesseditor", so an adjustment has to be sent
        ' before this toggle, or it goes out as a normal editor send.
        If Programm_anpassen_modus = 2 Then
            Programm_anpassen_modus = 0
        End If



        ' sprache_var 0 gives German step texts and 1 gives English. Any other value, or positive
        ' mode where neither inner branch runs, leaves the step labels as they were.
        If sprache_var = 0 Then

            For r = 0 To 15
                ' Negative mode sets start and end as current density in Adm² and hides the
                ' current-limit box.
                If RB_negativ.Checked = True Then
                    usercontrolfeld(r).GroupBox1.Text = "Schritt"
                    usercontrolfeld(r).Rampe.Text = "Rampe"
                    usercontrolfeld(r).Label1.Text = "Adm² Start"
                    usercontrolfeld(r).Label2.Text = "Bearbeitungszeit"
                    usercontrolfeld(r).Label3.Text = "Adm² Ende"
                    usercontrolfeld(r).TB_Strom_maximum.Visible = False

                End If
                ' Voltage mode sets start and end in volts and shows the current-limit box
                ' together with its label.
                If RB_Spannung.Checked = True Then

                    usercontrolfeld(r).GroupBox1.Text = "Schritt"
                    usercontrolfeld(r).Rampe.Text = "Rampe"
                    usercontrolfeld(r).Label1.Text = "Volt Start"
                    usercontrolfeld(r).Label2.Text = "Bearbeitungszeit"
                    usercontrolfeld(r).Label3.Text = "Volt Ende"
                    usercontrolfeld(r).TB_Strom_maximum.Visible = True
                    usercontrolfeld(r).L_Strom_maximum.Text = "Stromlimit"
                    usercontrolfeld(r).L_Strom_maximum.Visible = True
                End If
            Next
        End If

        ' Same layout as the German block, with English texts.
        If sprache_var = 1 Then

            For r = 0 To 15
                If RB_negativ.Checked = True Then
                    usercontrolfeld(r).GroupBox1.Text = "Step"
                    usercontrolfeld(r).Rampe.Text = "Ramp"
                    usercontrolfeld(r).Label1.Text = "Adm² Start"
                    usercontrolfeld(r).Label2.Text = "Duration"
                    usercontrolfeld(r).Label3.Text = "Adm² End"
                    usercontrolfeld(r).TB_Strom_maximum.Visible = False

                End If
                If RB_Spannung.Checked = True Then

                    usercontrolfeld(r).GroupBox1.Text = "Step"
                    usercontrolfeld(r).Rampe.Text = "Ramp"
                    usercontrolfeld(r).Label1.Text = "Volt Start"
                    usercontrolfeld(r).Label2.Text = "Duration"
                    usercontrolfeld(r).Label3.Text = "Volt End"
                    usercontrolfeld(r).TB_Strom_maximum.Visible = True
                    usercontrolfeld(r).L_Strom_maximum.Text = "Current Limit"
                    usercontrolfeld(r).L_Strom_maximum.Visible = True
                End If
            Next
        End If



        ' The flag holds the view left by the last click. At 0, this click opens the editor; at 1,
        ' it opens the transfer view.
        Select Case status_prozess_anzeige
            Case 0

                ' Editor view. The step count and current plan are editable, derived values (end
                ' time, Ah/dm², layer thickness, duration) are shown read-only, and the order
                ' fields used for handing over stay hidden.
                status_prozess_anzeige = 1
                Panel_Uebergeben.Visible = False
                ' Negative and voltage recipes share Panel_negativ_Prozess. The button shows
                ' labels(9) on blue as the way to the transfer view.
                If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then

                    Panel_negativ_Prozess.Visible = True
                    KSQpositiv_panel.Visible = False
                    B_Prozess_anlegen_uebergeben.Text = labels(9)
                    B_Prozess_anlegen_uebergeben.BackColor = Color.FromArgb(0, 102, 255)
                    L_ende_start_jetzt.Visible = True
                    TB_vorraussichtliches_ende.Visible = True
                    TB_vorraussichtliches_ende.Enabled = False
                    L_Anzahl_Schritte.Visible = True
                    NuD_Anzahl_Schritte.Visible = True
                    NuD_Anzahl_Schritte.Enabled = True

                    L_AH_dm2.Visible = True
                    TB_AH_DM2.Visible = True
                    TB_AH_DM2.Enabled = False

                    L_Schichtdicke.Visible = True
                    TB_SChichtdicke.Visible = True
                    TB_SChichtdicke.Enabled = False

                    L_Dauer.Visible = True
                    TB_dauer.Visible = True
                    TB_dauer.Enabled = False

                    L_Stromplan.Visible = True
                    TB_Stromplan.Visible = True
                    TB_Stromplan.Enabled = True

                    KSQ_P_L_Sollmenge.Visible = False
                    KSQ_P_TB_Sollmenge.Visible = False
                    KSQ_P_TB_Sollmenge.Enabled = False

                    KSQ_P_L_Einsatzmenge.Visible = False
                    KSQ_P_TB_Einsatzmenge.Visible = False
                    KSQ_P_TB_Einsatzmenge.Enabled = False

                    KSQ_P_L_Istmenge.Visible = False
                    KSQ_P_TB_Istmenge.Visible = False
                    KSQ_P_TB_Istmenge.Enabled = False

                    ' Only negative mode has a rest potential; voltage mode hides it.
                    If RB_negativ.Checked = True Then
                        L_Ruhepotenzial.Visible = True
                        TB_Schutzpotenzial.Visible = True
                        TB_Schutzpotenzial.Enabled = True
                    End If
                    If RB_Spannung.Checked = True Then
                        L_Ruhepotenzial.Visible = False
                        TB_Schutzpotenzial.Visible = False
                        TB_Schutzpotenzial.Enabled = False
                    End If

                    L_Fertigungsauftrag.Visible = False
                    TB_Fertigungsauftrag.Visible = False
                    TB_Fertigungsauftrag.Enabled = False

                    L_Wiederholungen.Visible = False
                    T_Wiederholungen.Visible = False
                    T_Wiederholungen.Enabled = False
                    ' Both branches hide the area box, so in the editor view it is hidden in
                    ' either mode.
                    If RB_Spannung.Checked = True Then
                        L_Flaeche_in_dm2.Visible = False
                        TB_flaeche_in_dm2_vorgabe.Visible = False
                        TB_flaeche_in_dm2_vorgabe.Enabled = False
                    Else
                        L_Flaeche_in_dm2.Visible = False
                        TB_flaeche_in_dm2_vorgabe.Visible = False
                        TB_flaeche_in_dm2_vorgabe.Enabled = False
                    End If

                    L_Startzeitvorwahl.Visible = False
                    TB_Startzeitvorwahl.Visible = False
                    TB_Startzeitvorwahl.Enabled = False

                    ' Load, save and delete (Button3) are offered in the editor view. Barcode
                    ' loading is offered only in positive mode.
                    B_load.Visible = True
                    B_Save.Visible = True
                    Button3.Visible = True
                    B_barcode_laden.Visible = False
                    TB_barcode.Visible = False

                End If
                ' Positive editor. The step-related fields are hidden, and the target, input and
                ' actual quantities and the production order are shown editable on
                ' KSQpositiv_panel.
                If RB_positiv.Checked = True Then

                    Panel_negativ_Prozess.Visible = False
                    KSQpositiv_panel.Visible = True
                    B_Prozess_anlegen_uebergeben.Text = labels(9)
                    B_Prozess_anlegen_uebergeben.BackColor = Color.FromArgb(0, 102, 255)
                    L_ende_start_jetzt.Visible = False
                    TB_vorraussichtliches_ende.Visible = False
                    TB_vorraussichtliches_ende.Enabled = False
                    L_Anzahl_Schritte.Visible = False
                    NuD_Anzahl_Schritte.Visible = False
                    NuD_Anzahl_Schritte.Enabled = False

                    L_AH_dm2.Visible = False
                    TB_AH_DM2.Visible = False
                    TB_AH_DM2.Enabled = False

                    L_Schichtdicke.Visible = False
                    TB_SChichtdicke.Visible = False
                    TB_SChichtdicke.Enabled = False

                    L_Dauer.Visible = False
                    TB_dauer.Visible = False
                    TB_dauer.Enabled = False

                    L_Stromplan.Visible = True
                    TB_Stromplan.Visible = True
                    TB_Stromplan.Enabled = True

                    KSQ_P_L_Sollmenge.Visible = True
                    KSQ_P_TB_Sollmenge.Visible = True
                    KSQ_P_TB_Sollmenge.Enabled = True

                    KSQ_P_L_Einsatzmenge.Visible = True
                    KSQ_P_TB_Einsatzmenge.Visible = True
                    KSQ_P_TB_Einsatzmenge.Enabled = True

                    KSQ_P_L_Istmenge.Visible = True
                    KSQ_P_TB_Istmenge.Visible = True
                    KSQ_P_TB_Istmenge.Enabled = True

                    L_Ruhepotenzial.Visible = False
                    TB_Schutzpotenzial.Visible = False
                    TB_Schutzpotenzial.Enabled = False

                    L_Fertigungsauftrag.Visible = True
                    TB_Fertigungsauftrag.Visible = True
                    TB_Fertigungsauftrag.Enabled = True

                    L_Wiederholungen.Visible = False
                    T_Wiederholungen.Visible = False
                    T_Wiederholungen.Enabled = False

                    L_Flaeche_in_dm2.Visible = False
                    TB_flaeche_in_dm2_vorgabe.Visible = False
                    TB_flaeche_in_dm2_vorgabe.Enabled = False

                    L_Startzeitvorwahl.Visible = False
                    TB_Startzeitvorwahl.Visible = False
                    TB_Startzeitvorwahl.Enabled = False

                    B_load.Visible = True
                    B_Save.Visible = True
                    Button3.Visible = True
                    B_barcode_laden.Visible = True
                    TB_barcode.Visible = True

                End If

            ' Transfer view. Both editor panels are hidden and Panel_Uebergeben is shown, with the
            ' button green and labelled labels(8). The recipe values stay visible but read-only,
            ' while order-related fields become editable.
            Case 1
                status_prozess_anzeige = 0
                Panel_Uebergeben.Visible = True
                Panel_negativ_Prozess.Visible = False
                KSQpositiv_panel.Visible = False
                If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then

                    B_Prozess_anlegen_uebergeben.Text = labels(8)
                    B_Prozess_anlegen_uebergeben.BackColor = Color.FromArgb(51, 255, 0)
                    L_ende_start_jetzt.Visible = True
                    TB_vorraussichtliches_ende.Visible = True
                    TB_vorraussichtliches_ende.Enabled = False
                    L_Anzahl_Schritte.Visible = True
                    NuD_Anzahl_Schritte.Visible = True
                    ' The step count is locked here, so the number of steps can only change in the
                    ' editor view.
                    NuD_Anzahl_Schritte.Enabled = False

                    L_AH_dm2.Visible = True
                    TB_AH_DM2.Visible = True
                    TB_AH_DM2.Enabled = False

                    L_Schichtdicke.Visible = True
                    TB_SChichtdicke.Visible = True
                    TB_SChichtdicke.Enabled = False

                    L_Dauer.Visible = True
                    TB_dauer.Visible = True
                    TB_dauer.Enabled = False

                    L_Stromplan.Visible = True
                    TB_Stromplan.Visible = True
                    ' The current plan chosen in the editor is read-only in this view.
                    TB_Stromplan.Enabled = False

                    KSQ_P_L_Sollmenge.Visible = False
                    KSQ_P_TB_Sollmenge.Visible = False
                    KSQ_P_TB_Sollmenge.Enabled = False

                    KSQ_P_L_Einsatzmenge.Visible = False
                    KSQ_P_TB_Einsatzmenge.Visible = False
                    KSQ_P_TB_Einsatzmenge.Enabled = False

                    KSQ_P_L_Istmenge.Visible = False
                    KSQ_P_TB_Istmenge.Visible = False
                    KSQ_P_TB_Istmenge.Enabled = False

                    ' In negative mode the rest potential stays visible for checking but cannot be
                    ' edited here.
                    If RB_negativ.Checked = True Then
                        L_Ruhepotenzial.Visible = True
                        TB_Schutzpotenzial.Visible = True
                        TB_Schutzpotenzial.Enabled = False
                    End If
                    If RB_Spannung.Checked = True Then
                        L_Ruhepotenzial.Visible = False
                        TB_Schutzpotenzial.Visible = False
                        TB_Schutzpotenzial.Enabled = False
                    End If

                    ' Production order, repetitions and start delay are entered only in this view
                    ' for negative and voltage recipes.
                    L_Fertigungsauftrag.Visible = True
                    TB_Fertigungsauftrag.Visible = True
                    TB_Fertigungsauftrag.Enabled = True

                    L_Wiederholungen.Visible = True
                    T_Wiederholungen.Visible = True
                    T_Wiederholungen.Enabled = True
                    ' The area in dm² is asked for only in negative mode; voltage mode keeps it
                    ' hidden.
                    If RB_Spannung.Checked = True Then
                        L_Flaeche_in_dm2.Visible = False
                        TB_flaeche_in_dm2_vorgabe.Visible = False
                        TB_flaeche_in_dm2_vorgabe.Enabled = False
                    Else
                        L_Flaeche_in_dm2.Visible = True
                        TB_flaeche_in_dm2_vorgabe.Visible = True
                        TB_flaeche_in_dm2_vorgabe.Enabled = True
                    End If

                    L_Startzeitvorwahl.Visible = True
                    TB_Startzeitvorwahl.Visible = True
                    TB_Startzeitvorwahl.Enabled = True

                    ' Only loading stays available here; saving and deleting are hidden.
                    B_load.Visible = True
                    B_Save.Visible = False
                    Button3.Visible = False
                    B_barcode_laden.Visible = False
                    TB_barcode.Visible = False

                End If
                ' Positive transfer view. Target and input quantities become read-only while the
                ' actual quantity stays editable, and B_senden later reads it as the
                ' measured-value count. The area is editable, while repetitions and start delay
                ' stay hidden.
                If RB_positiv.Checked = True Then

                    B_Prozess_anlegen_uebergeben.Text = labels(8)
                    B_Prozess_anlegen_uebergeben.BackColor = Color.FromArgb(51, 255, 0)
                    L_ende_start_jetzt.Visible = False
                    TB_vorraussichtliches_ende.Visible = False
                    TB_vorraussichtliches_ende.Enabled = False
                    L_Anzahl_Schritte.Visible = False
                    NuD_Anzahl_Schritte.Visible = False
                    NuD_Anzahl_Schritte.Enabled = False

                    L_AH_dm2.Visible = False
                    TB_AH_DM2.Visible = False
                    TB_AH_DM2.Enabled = False

                    L_Schichtdicke.Visible = False
                    TB_SChichtdicke.Visible = False
                    TB_SChichtdicke.Enabled = False

                    L_Dauer.Visible = False
                    TB_dauer.Visible = False
                    TB_dauer.Enabled = False

                    L_Stromplan.Visible = True
                    TB_Stromplan.Visible = True
                    TB_Stromplan.Enabled = False

                    KSQ_P_L_Sollmenge.Visible = True
                    KSQ_P_TB_Sollmenge.Visible = True
                    KSQ_P_TB_Sollmenge.Enabled = False

                    KSQ_P_L_Einsatzmenge.Visible = True
                    KSQ_P_TB_Einsatzmenge.Visible = True
                    KSQ_P_TB_Einsatzmenge.Enabled = False

                    KSQ_P_L_Istmenge.Visible = True
                    KSQ_P_TB_Istmenge.Visible = True
                    KSQ_P_TB_Istmenge.Enabled = True

                    L_Ruhepotenzial.Visible = False
                    TB_Schutzpotenzial.Visible = False
                    TB_Schutzpotenzial.Enabled = False

                    L_Fertigungsauftrag.Visible = True
                    TB_Fertigungsauftrag.Visible = True
                    TB_Fertigungsauftrag.Enabled = True

                    L_Wiederholungen.Visible = False
                    T_Wiederholungen.Visible = False
                    T_Wiederholungen.Enabled = False

                    L_Flaeche_in_dm2.Visible = True
                    TB_flaeche_in_dm2_vorgabe.Visible = True
                    TB_flaeche_in_dm2_vorgabe.Enabled = True

                    L_Startzeitvorwahl.Visible = False
                    TB_Startzeitvorwahl.Visible = False
                    TB_Startzeitvorwahl.Enabled = False

                    B_load.Visible = True
                    B_Save.Visible = False
                    Button3.Visible = False
                    B_barcode_laden.Visible = True
                    TB_barcode.Visible = True


                End If
            ' An unexpected flag value is only reset to 0. The panels keep their state until the
            ' next click opens the editor.
            Case Else
                status_prozess_anzeige = 0
        End Select
        ' Runs after every branch, so the chart matches the new layout.
        chart_zeichnen()

    End Sub

    ''' <summary>
    ''' Runs on a click of any of the three mode buttons, including one that is already checked.
    ''' Outside form loading it asks for confirmation first. After a Yes it switches panels and
    ''' grids, reloads the recipe list for the new mode through db_aktion and opens the editor view.
    ''' </summary>
    Public Sub RB_positiv_CheckedChanged() Handles RB_negativ.Click, RB_positiv.Click, RB_Spannung.Click

        Dim msgtext11 As String = labels(27)
        Dim msgtitel11 As String = labels(28)
        Dim msgbuttons11 As MessageBoxButtons = MessageBoxButtons.YesNo
        Dim msgicon As MessageBoxIcon = MessageBoxIcon.Warning

        ' A formload value of 1 skips the prompt, so mode changes made while the form loads happen
        ' without asking.
        If formload <> 1 Then
            ' MessageBox.Show returns a DialogResult, which is compared here with MsgBoxResult
            ' values; Yes and No carry the same numbers in both enumerations.
            Select Case MessageBox.Show(msgtext11, msgtitel11, msgbuttons11, msgicon)
                ' Yes falls through to the switch below.
                Case MsgBoxResult.Yes

                Case MsgBoxResult.No
                    ' Answering No checks the previous mode button again (RB_positiv, as the
                    ' designer sets it, before the first switch) and leaves the panels and the
                    ' recipe list as they were.
                    If letzter_modus_rb Is Nothing Then RB_positiv.Checked = True Else letzter_modus_rb.Checked = True
                    Exit Sub
            End Select
        End If
        ' Stored only after the switch is accepted, so a later No returns to this button.
        letzter_modus_rb = If(RB_positiv.Checked, RB_positiv, If(RB_Spannung.Checked, RB_Spannung, RB_negativ))

        ' The transfer view is hidden before the editor opens below.
        Panel_Uebergeben.Visible = False
        Try


            ' Negative and voltage recipes share Panel_negativ_Prozess. The master data group
            ' GB_Stammdaten is shown only in positive mode.
            If RB_negativ.Checked = True Or RB_Spannung.Checked Then

                Panel_negativ_Prozess.Visible = True
                KSQpositiv_panel.Visible = False
                GB_Stammdaten.Visible = False
            End If
            If RB_positiv.Checked = True Then


                KSQpositiv_panel.Visible = True

                Panel_negativ_Prozess.Visible = False
                GB_Stammdaten.Visible = True


            End If

            ' Full-row selection lets Button3 read the selected negative or voltage recipe through
            ' SelectedRows(0).
            DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            initialwert_setzen = 1
            ' der Umschaltklick unten öffnet so immer den Designer des neuen Modus
            status_prozess_anzeige = 0
            If RB_negativ.Checked = True Then
                DataGridView1.Visible = True
                DataGridView2.Visible = False
                ' Negative and voltage recipes share the Prozesseditor table, where
                ' KSQproductionart '3' marks the voltage list. The NULL test keeps rows without a
                ' type in the negative list, because != '3' alone is not true for NULL in SQL.
                db_command = "Begin;SELECT * FROM `Prozesseditor` where KSQproductionart is  NULL or  KSQproductionart != '3'; End;"
                ' The second argument tags the query; the positive list below uses "PE_auslesen1"
                ' instead.
                RaiseEvent db_aktion(db_command, "PE_auslesen", EventArgs.Empty)
                ' Besides the layout, this click also relabels the step controls for the new mode.
                B_Prozess_anlegen_uebergeben.PerformClick()

            End If

            If RB_Spannung.Checked = True Then
                DataGridView1.Visible = True
                DataGridView2.Visible = False
                db_command = "Begin;SELECT * FROM `Prozesseditor` where KSQproductionart = '3'; End;"
                RaiseEvent db_aktion(db_command, "PE_auslesen", EventArgs.Empty)
                B_Prozess_anlegen_uebergeben.PerformClick()
            End If
            If RB_positiv.Checked = True Then
                DataGridView1.Visible = False
                DataGridView2.Visible = True
                ' Positive recipes come from their own table, Programm_positiv, and are shown in
                ' DataGridView2.
                db_command = "Begin;SELECT * FROM `Programm_positiv`; End;"
                RaiseEvent db_aktion(db_command, "PE_auslesen1", EventArgs.Empty)
                B_Prozess_anlegen_uebergeben.PerformClick()

            End If
        Catch ex As Exception
            ' Any failure ends here with the stack trace shown, including one thrown by a
            ' db_aktion handler, since RaiseEvent calls handlers directly. Steps done before the
            ' failing line stay applied.
            MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "Fehler-Message:" & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Checks the area entry when focus leaves the box. number_separator_nicht is first replaced
    ''' with culture_number_separator, so a value typed with the other decimal sign parses under the
    ''' current culture. The converted value is only a test and is not stored.
    ''' </summary>
    Private Sub Flaeche_feld_verlassen(sender As Object, e As EventArgs) Handles TB_flaeche_in_dm2_vorgabe.Leave

        Try

            TB_flaeche_in_dm2_vorgabe.Text = Replace(TB_flaeche_in_dm2_vorgabe.Text, number_separator_nicht, culture_number_separator)
            ' An empty box also fails this conversion, so leaving the field blank shows the
            ' message as well.
            Dim ergebnis As Single = CType(TB_flaeche_in_dm2_vorgabe.Text, Single)

        Catch ex As Exception
            MessageBox.Show("Bitte nur Zahlenwerte eintragen !" & vbCrLf & "Please enter only numerical values !")
            ' Clearing the text leaves no unparsable value for later reads.
            TB_flaeche_in_dm2_vorgabe.Text = ""
        End Try

    End Sub


    ''' <summary>
    ''' Forwards the click as the Button event with an empty string and no further data.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        RaiseEvent Button("", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Calls B_Save_Click, then raises Daten_senden_button. Mode 2 sends as "Prozess_anpassen" to
    ''' the device and channel stored in Programm_anpassen_modus_Geräteadresse and
    ''' Programm_anpassen_modus_Kanaladresse; every other mode sends as "Prozesseditor" with
    ''' addresses 0 and 0.
    ''' </summary>
    Private Sub B_senden_click() Handles B_senden.Click
        Dim messwert_zaehler As Integer
        Select Case Programm_anpassen_modus
            Case 2
                Call B_Save_Click()


                Try
                    ' The actual quantity becomes the measured-value count, and an empty or
                    ' non-numeric box falls back to 1. CInt rounds a fraction to the nearest whole
                    ' number, with halves going to the even one, so 2.5 gives 2.
                    messwert_zaehler = CInt(KSQ_P_TB_Istmenge.Text)
                Catch ex As Exception
                    messwert_zaehler = CInt(1)

                End Try
                RaiseEvent Daten_senden_button("Prozess_anpassen", Programm_anpassen_modus_Geräteadresse, Programm_anpassen_modus_Kanaladresse, messwert_zaehler)
            Case Else
                Call B_Save_Click()

                Try
                    messwert_zaehler = CInt(KSQ_P_TB_Istmenge.Text)
                Catch ex As Exception
                    messwert_zaehler = CInt(1)

                End Try
                RaiseEvent Daten_senden_button("Prozesseditor", 0, 0, messwert_zaehler)
        End Select


    End Sub

    ''' <summary>
    ''' The 24 unit controls share one handler per button. Each one forwards as "Prozesseditor" with
    ''' addresses 0 and 0, so the event itself does not say which unit was pressed.
    ''' </summary>
    Public Sub startbutton_gedrueckt2() Handles Unit1.startbutton_gedrueckt, Unit2.startbutton_gedrueckt, Unit3.startbutton_gedrueckt, Unit4.startbutton_gedrueckt, Unit5.startbutton_gedrueckt, Unit6.startbutton_gedrueckt, Unit7.startbutton_gedrueckt, Unit8.startbutton_gedrueckt, Unit9.startbutton_gedrueckt, Unit10.startbutton_gedrueckt, Unit11.startbutton_gedrueckt, Unit12.startbutton_gedrueckt, Unit13.startbutton_gedrueckt, Unit14.startbutton_gedrueckt, Unit15.startbutton_gedrueckt, Unit16.startbutton_gedrueckt, Unit17.startbutton_gedrueckt, Unit18.startbutton_gedrueckt, Unit19.startbutton_gedrueckt, Unit20.startbutton_gedrueckt, Unit21.startbutton_gedrueckt, Unit22.startbutton_gedrueckt, Unit23.startbutton_gedrueckt, Unit24.startbutton_gedrueckt

        RaiseEvent startbutton_gedrueckt("Prozesseditor", 0, 0)
    End Sub
    ''' <summary>
    ''' Same forwarding for the HOPP button of all 24 units.
    ''' </summary>
    Public Sub HOPP_gedruckt() Handles Unit1.hopp_gedrueckt, Unit2.hopp_gedrueckt, Unit3.hopp_gedrueckt, Unit4.hopp_gedrueckt, Unit5.hopp_gedrueckt, Unit6.hopp_gedrueckt, Unit7.hopp_gedrueckt, Unit8.hopp_gedrueckt, Unit9.hopp_gedrueckt, Unit10.hopp_gedrueckt, Unit11.hopp_gedrueckt, Unit12.hopp_gedrueckt, Unit13.hopp_gedrueckt, Unit14.hopp_gedrueckt, Unit15.hopp_gedrueckt, Unit16.hopp_gedrueckt, Unit17.hopp_gedrueckt, Unit18.hopp_gedrueckt, Unit19.hopp_gedrueckt, Unit20.hopp_gedrueckt, Unit21.hopp_gedrueckt, Unit22.hopp_gedrueckt, Unit23.hopp_gedrueckt, Unit24.hopp_gedrueckt

        RaiseEvent HOPP_gedrueckt("Prozesseditor", 0, 0)
    End Sub
    ''' <summary>
    ''' Same forwarding for the delete button of all 24 units.
    ''' </summary>
    Public Sub deletebutton_gedrueckt2() Handles Unit1.deletebutton_gedrueckt, Unit2.deletebutton_gedrueckt, Unit3.deletebutton_gedrueckt, Unit4.deletebutton_gedrueckt, Unit5.deletebutton_gedrueckt, Unit6.deletebutton_gedrueckt, Unit7.deletebutton_gedrueckt, Unit8.deletebutton_gedrueckt, Unit9.deletebutton_gedrueckt, Unit10.deletebutton_gedrueckt, Unit11.deletebutton_gedrueckt, Unit12.deletebutton_gedrueckt, Unit13.deletebutton_gedrueckt, Unit14.deletebutton_gedrueckt, Unit15.deletebutton_gedrueckt, Unit16.deletebutton_gedrueckt, Unit17.deletebutton_gedrueckt, Unit18.deletebutton_gedrueckt, Unit19.deletebutton_gedrueckt, Unit20.deletebutton_gedrueckt, Unit21.deletebutton_gedrueckt, Unit22.deletebutton_gedrueckt, Unit23.deletebutton_gedrueckt, Unit24.deletebutton_gedrueckt

        RaiseEvent deletebutton_gedrueckt("Prozesseditor", 0, 0)
    End Sub
    ''' <summary>
    ''' Same forwarding for the adjust button of all 24 units.
    ''' </summary>
    Public Sub anpassen_gedrueckt2() Handles Unit1.B_anpassen_gedrueckt, Unit2.B_anpassen_gedrueckt, Unit3.B_anpassen_gedrueckt, Unit4.B_anpassen_gedrueckt, Unit5.B_anpassen_gedrueckt, Unit6.B_anpassen_gedrueckt, Unit7.B_anpassen_gedrueckt, Unit8.B_anpassen_gedrueckt, Unit9.B_anpassen_gedrueckt, Unit10.B_anpassen_gedrueckt, Unit11.B_anpassen_gedrueckt, Unit12.B_anpassen_gedrueckt, Unit13.B_anpassen_gedrueckt, Unit14.B_anpassen_gedrueckt, Unit15.B_anpassen_gedrueckt, Unit16.B_anpassen_gedrueckt, Unit17.B_anpassen_gedrueckt, Unit18.B_anpassen_gedrueckt, Unit19.B_anpassen_gedrueckt, Unit20.B_anpassen_gedrueckt, Unit21.B_anpassen_gedrueckt, Unit22.B_anpassen_gedrueckt, Unit23.B_anpassen_gedrueckt, Unit24.B_anpassen_gedrueckt


        RaiseEvent anpassenbutton_gedrueckt("Prozesseditor", 0, 0)
    End Sub

    ''' <summary>
    ''' Deletes the recipe selected in the grid of the current mode after a Yes/No prompt, then
    ''' reloads that grid's list. With no row selected, SelectedRows(0) throws and the catch shows
    ''' the stack trace; nothing is deleted.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then

            Try
                Dim ausgewählte_Zeile As Integer = DataGridView1.SelectedRows(0).Index
                ' Column 0 of DataGridView1 holds the value matched against Bezeichnung in the
                ' delete below; an empty cell makes ToString throw and ends in the catch.
                Dim ausgewaehlter_eintrag As String = DataGridView1.Item(0, ausgewählte_Zeile).Value.ToString
                Dim msgtext11 As String = labels(10) & ausgewaehlter_eintrag & labels(11)
                Dim msgtitel11 As String = labels(12)
                Dim msgbuttons11 As MessageBoxButtons = MessageBoxButtons.YesNo
                Dim msgicon11 As MessageBoxIcon = MessageBoxIcon.Warning
                ' Backslashes and single quotes are doubled so the name fits inside a quoted SQL
                ' literal. For example, a\b'c becomes a\\b''c.
                Dim eintrag_sql As String = Replace(Replace(ausgewaehlter_eintrag, "\", "\\"), "'", "''")

                Select Case MessageBox.Show(msgtext11, msgtitel11, msgbuttons11, msgicon11)
                    Case MsgBoxResult.Yes


                        If RB_negativ.Checked = True Then


                            ' The type condition matches the negative list query, so a voltage
                            ' recipe with the same Bezeichnung is kept. Every negative row with
                            ' that name is removed.
                            db_command = "DELETE from Prozesseditor where Bezeichnung = '" & eintrag_sql & "' and (KSQproductionart is NULL or KSQproductionart != '3')"
                            cc_adress = "schreiben"
                            ' The delete goes out tagged "schreiben", and the list query follows
                            ' it, so the grid is refilled after the removal.
                            RaiseEvent db_aktion(db_command, cc_adress, EventArgs.Empty)
                            db_command = "Begin;SELECT * FROM `Prozesseditor` where KSQproductionart is  NULL or  KSQproductionart != '3'; End;"
                            RaiseEvent db_aktion(db_command, "PE_auslesen", EventArgs.Empty)
                        End If
                        If RB_Spannung.Checked = True Then

                            ' Voltage counterpart: only rows typed '3' with that Bezeichnung are
                            ' removed.
                            db_command = "DELETE from Prozesseditor where Bezeichnung = '" & eintrag_sql & "' and KSQproductionart = '3'"
                            cc_adress = "schreiben"
                            RaiseEvent db_aktion(db_command, cc_adress, EventArgs.Empty)
                            db_command = "Begin;SELECT * FROM `Prozesseditor` where KSQproductionart = '3'; End;"
                            RaiseEvent db_aktion(db_command, "PE_auslesen", EventArgs.Empty)
                        End If

                    Case MsgBoxResult.No

                End Select


            Catch ex As Exception
                MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "Fehler-Message:" & ex.Message)
            End Try
        End If

        If RB_positiv.Checked = True Then
            Try
                Dim ausgewählte_Zeile As Integer = DataGridView2.SelectedRows(0).Index
                ' Positive recipes are identified by their Stromplan cell rather than column 0.
                ' The delete removes every Programm_positiv row with that Stromplan.
                Dim ausgewaehlter_eintrag As String = DataGridView2.Rows(ausgewählte_Zeile).Cells("Stromplan").Value.ToString
                Dim msgtext11 As String = labels(10) & ausgewaehlter_eintrag & labels(11)
                Dim msgtitel11 As String = labels(12)
                Dim msgbuttons11 As MessageBoxButtons = MessageBoxButtons.YesNo
                Dim msgicon11 As MessageBoxIcon = MessageBoxIcon.Warning
                Dim eintrag_sql As String = Replace(Replace(ausgewaehlter_eintrag, "\", "\\"), "'", "''")


                Select Case MessageBox.Show(msgtext11, msgtitel11, msgbuttons11, msgicon11)
                    Case MsgBoxResult.Yes

                        db_command = "DELETE from Programm_positiv where Stromplan = '" & eintrag_sql & "'"
                        cc_adress = "schreiben"
                        RaiseEvent db_aktion(db_command, cc_adress, EventArgs.Empty)
                        db_command = "SELECT * FROM `Programm_positiv`; "
                        RaiseEvent db_aktion(db_command, "PE_auslesen1", EventArgs.Empty)

                    Case MsgBoxResult.No
                        Exit Sub
                End Select


            Catch ex As Exception
                MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "Fehler-Message:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Parses the start-delay entry when focus leaves the box, stores the result in startzeit in
    ''' seconds, rewrites the box as HHHhMMmSSs and redraws the chart. Separators and lowercase unit
    ''' letters are stripped first, so a box already showing "009h26m00s" reads back as "0092600"
    ''' and keeps its value.
    ''' </summary>
    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TB_Startzeitvorwahl.Leave
        TB_Startzeitvorwahl.Text = Replace(TB_Startzeitvorwahl.Text, ",", "")
        TB_Startzeitvorwahl.Text = Replace(TB_Startzeitvorwahl.Text, ":", "")
        TB_Startzeitvorwahl.Text = Replace(TB_Startzeitvorwahl.Text, ";", "")
        TB_Startzeitvorwahl.Text = Replace(TB_Startzeitvorwahl.Text, "h", "")
        TB_Startzeitvorwahl.Text = Replace(TB_Startzeitvorwahl.Text, "m", "")
        TB_Startzeitvorwahl.Text = Replace(TB_Startzeitvorwahl.Text, "s", "")
        Dim lenge_array As Integer
        Dim zeichen As String = TB_Startzeitvorwahl.Text
        ' At most seven digits are used; extra ones are dropped by the Substring below.
        lenge_array = zeichen.Count
        If lenge_array > 7 Then
            lenge_array = 7
        End If
        ' An empty box changes nothing, so startzeit keeps its previous value.
        If lenge_array <> 0 Then

            Try
                zeichen = zeichen.Substring(0, lenge_array)
                ' For text that is not a number, the message shows and the range checks run on the
                ' previous startzeit. The split further down then fails and leaves without
                ' changing the box.
                startzeit = CType(zeichen, Single)
            Catch ex As Exception
                MessageBox.Show(labels(13))
            End Try
            ' A leading minus survives the stripping, so "-5" parses to -5 and is rejected here.
            If startzeit < 0 Then
                MessageBox.Show(labels(14))
                Exit Sub
            End If
            If startzeit > 9999999 Then
                MessageBox.Show(labels(15))
                Exit Sub
            End If
            ' The digits are padded to seven characters read as HHHMMSS. One or two digits count
            ' as hours, three as HMM, four as HHMM, five as HHHMM and six as HHMMSS, as labels(13)
            ' shows. For example, "2" becomes "0020000" (2 h), "926" becomes "0092600" (9 h 26 min),
            ' "1230" becomes "0123000" (12 h 30 min), and "123015" becomes "01230150", whose eighth
            ' character is never read.
            Select Case lenge_array

                Case 1
                    zeichen = "00" & zeichen & "0000"
                Case 2
                    zeichen = "0" & zeichen & "0000"
                Case 3
                    zeichen = "00" & zeichen & "00"
                Case 4
                    zeichen = "0" & zeichen & "00"
                Case 5
                    zeichen = zeichen & "00"
                Case 6
                    zeichen = "0" & zeichen & "0"
                Case Else
                    zeichen = zeichen
            End Select
            Dim minuten, sekunden, stunden As String
            Try
                ' The padded string splits into three hour, two minute and two second digits. For
                ' "926" that is 009, 26 and 00, giving 9 × 3600 + 26 × 60 = 33960 seconds and the
                ' text "009h26m00s".
                stunden = zeichen.Substring(0, 3)
                minuten = zeichen.Substring(3, 2)
                sekunden = zeichen.Substring(5, 2)
                startzeit = CType(stunden, Single) * 3600
                startzeit = CType(minuten, Single) * 60 + startzeit
                startzeit = CType(sekunden, Single) + startzeit

                TB_Startzeitvorwahl.Text = stunden & "h" & minuten & "m" & sekunden & "s"
                chart_zeichnen()
            Catch ex As Exception

                ' A part that does not convert leaves the box as typed and skips the chart redraw.
                Exit Sub
            End Try

            chart_zeichnen()


        End If


    End Sub

End Class

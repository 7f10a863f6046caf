Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised by the editor and the four port displays. sender is a name string that the positive
    ''' block compares against "Prozess_anpassen" and the "Display_Com_Port" names. geraeteadresse
    ''' is used as an index 0 to 23 into the unit arrays, and kanaladresse picks channel 0 to 3.
    ''' istmenge is only used by the positive block. The negative block ignores all three of these
    ''' and works from the channel check boxes alone.
    ''' </summary>
    Private Sub Daten_senden(sender As String, geraeteadresse As Integer, kanaladresse As Integer, istmenge As Integer) Handles Prozsseditor2.Daten_senden_button, Display_Com_Port3.Daten_senden_button, Display_Com_Port2.Daten_senden_button, Display_Com_Port4.Daten_senden_button, Display_Com_Port1.Daten_senden_button

        '---------------------------------Negativprogramm
        If Prozsseditor2.RB_negativ.Checked = True Or Prozsseditor2.RB_Spannung.Checked = True Then

            ' Index i means the same device in all of these arrays, so cc_comports(i),
            ' einzelu_uebersicht(i), Units(i), typnummer(i) and status_step_pogramm(channel, i)
            ' always describe one unit together.
            Dim cc_comports() As comport3.cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}

            Dim uebersichten() As Einzeluebersicht.Einzeluebersicht = {Einzeluebersicht1, Einzeluebersicht2, Einzeluebersicht3, Einzeluebersicht4, Einzeluebersicht5, Einzeluebersicht6, Einzeluebersicht7, Einzeluebersicht8, Einzeluebersicht9, Einzeluebersicht10, Einzeluebersicht11, Einzeluebersicht12, Einzeluebersicht13, Einzeluebersicht14, Einzeluebersicht15, Einzeluebersicht16, Einzeluebersicht17, Einzeluebersicht18, Einzeluebersicht19, Einzeluebersicht20, Einzeluebersicht21, Einzeluebersicht22, Einzeluebersicht23, Einzeluebersicht24}

            Dim Units() As Prozesseditor.Unit = {Prozsseditor2.Unit1, Prozsseditor2.Unit2, Prozsseditor2.Unit3, Prozsseditor2.Unit4, Prozsseditor2.Unit5, Prozsseditor2.Unit6, Prozsseditor2.Unit7, Prozsseditor2.Unit8, Prozsseditor2.Unit9, Prozsseditor2.Unit10, Prozsseditor2.Unit11, Prozsseditor2.Unit12, Prozsseditor2.Unit13, Prozsseditor2.Unit14, Prozsseditor2.Unit15, Prozsseditor2.Unit16, Prozsseditor2.Unit17, Prozsseditor2.Unit18, Prozsseditor2.Unit19, Prozsseditor2.Unit20, Prozsseditor2.Unit21, Prozsseditor2.Unit22, Prozsseditor2.Unit23, Prozsseditor2.Unit24}

            Dim einzelu_uebersicht() As Einzeluebersicht.Einzeluebersicht = {Einzeluebersicht1, Einzeluebersicht2, Einzeluebersicht3, Einzeluebersicht4, Einzeluebersicht5, Einzeluebersicht6, Einzeluebersicht7, Einzeluebersicht8, Einzeluebersicht9, Einzeluebersicht10, Einzeluebersicht11, Einzeluebersicht12, Einzeluebersicht13, Einzeluebersicht14, Einzeluebersicht15, Einzeluebersicht16, Einzeluebersicht17, Einzeluebersicht18, Einzeluebersicht19, Einzeluebersicht20, Einzeluebersicht21, Einzeluebersicht22, Einzeluebersicht23, Einzeluebersicht24}

            ' zeit accumulates step durations per unit; z is declared here so both step loops
            ' below share the same variable.
            Dim zeit, z As Integer
            Dim unitzähler As Integer = 0
            Dim Fertig, Fertigungsauftrag, Stromplan As String
            ' Holds text lengths that are capped at 10 before they drive the padding switches.
            Dim Fertiglänge As Byte


            'anzahl geladene units zählen
            For i As Integer = 0 To 23
                ' A unit counts once however many of its four channel boxes are checked; only zero
                ' versus non-zero matters here.
                If Units(i).K1.Checked Or Units(i).K2.Checked Or Units(i).K3.Checked Or Units(i).K4.Checked Then
                    unitzähler = unitzähler + 1
                End If
            Next
            ' No unit has any channel selected, so nothing would be sent: message 36 and the
            ' negative run stops.
            If unitzähler = 0 Then
                ' StartNew with the scheduler from the current synchronization context queues the
                ' message box on the UI thread instead of showing it now, so the handler carries
                ' on to the GoTo and finishes before the user sees the text. Every validation
                ' message in this method uses this pattern.
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(36)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                ' GoTo leaves the negative block; the positive block after the label only runs if
                ' RB_positiv is checked, so in negative or voltage mode this ends the send without
                ' disabling B_senden.
                GoTo Positivprogramm
            End If

            'Prüfen ob Bezeichnung etc. ausgefopllt ist

            If Prozsseditor2.TB_Stromplan.Text = "" Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(7)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                GoTo Positivprogramm
            End If

            ' The plan name is rejected whenever DelSpecCharInDotNet would change it, so it must
            ' already consist only of characters that function keeps.
            If Prozsseditor2.TB_Stromplan.Text <> DelSpecCharInDotNet(Prozsseditor2.TB_Stromplan.Text) Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(37)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                GoTo Positivprogramm
            End If

            If Prozsseditor2.TB_Fertigungsauftrag.Text = "" Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(8)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                GoTo Positivprogramm
            End If

            ' The order number follows the same rule as the plan name: any character
            ' DelSpecCharInDotNet would remove makes it invalid.
            If Prozsseditor2.TB_Fertigungsauftrag.Text <> DelSpecCharInDotNet(Prozsseditor2.TB_Fertigungsauftrag.Text) Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(38)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                GoTo Positivprogramm
            End If

            Dim flaeche_in_dm2 As Integer

            If Prozsseditor2.RB_Spannung.Checked Then
                ' In voltage mode the area field is overwritten with "1", which after the ×1000
                ' conversion below gives flaeche_in_dm2 = 1000, so the stored values are scaled as
                ' for an area of one unit.
                Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text = "1"
            End If

            If Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text = "" Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(9)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                GoTo Positivprogramm
            End If

            If Prozsseditor2.TB_Startzeitvorwahl.Text <> "" Then
                ' A preset start time above 2 needs confirmation; OK continues, Cancel aborts the
                ' negative run.
                If Prozsseditor2.startzeit > 2 Then
                    Select Case MessageBox.Show(messageboxtext(10), messageboxtext(11), MessageBoxButtons.OKCancel)
                        Case DialogResult.OK
                        Case DialogResult.Cancel, DialogResult.No
                            GoTo Positivprogramm
                    End Select
                End If
            End If

            Try
                ' The separator held in number_separator_nicht is swapped for
                ' culture_number_separator and written back into the text box, so CSng, which
                ' parses with the current culture, reads the decimal part.
                Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text = Replace(Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text, number_separator_nicht, culture_number_separator)
                ' The area is kept in thousandths: an entry of 1.5 (in the culture's notation)
                ' gives 1.5 × 1000 = 1500. CInt rounds to the nearest integer, halves to even.
                flaeche_in_dm2 = CInt(CSng(Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text) * 1000)

                ' Accepted range is 1 to 99,999,999 thousandths, that is 0.001 to 99,999.999 of
                ' the entered unit; zero or negative areas are rejected here.
                If flaeche_in_dm2 < 1 Or flaeche_in_dm2 > 99999999 Then
                    Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(12)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                    GoTo Positivprogramm
                End If

            Catch ex As Exception
                ' Reached when the text is not a number CSng can parse or the product is too large
                ' for CInt.
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(13)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                GoTo Positivprogramm
            End Try


            ' Single quotes are doubled so the plan name stays inside the SQL string literal.
            ' db_aktion in "Reader-Datensatz-finden" mode is what this code relies on to put the
            ' row count into anzahl_Datensatz_finden, read just below.
            db_command_str = "select count (*) from Prozesseditor where Bezeichnung = '" & Replace(Prozsseditor2.TB_Stromplan.Text, "'", "''") & "'"
            db_aktion(db_command_str, "Reader-Datensatz-finden", System.EventArgs.Empty)


            ' No stored program with this name: message 14 and the run stops before any data are
            ' read.
            If anzahl_Datensatz_finden = 0 Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(14)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                GoTo Positivprogramm
            End If


            ' The "Reader-Datentransfer" call is the one whose results are read next. These are
            ' Schutzpotenzial_datensatz, autowiederholungen_datensatz and the per-step arrays
            ' startstrom_datentransfer, endstrom_datentransfer, Zeit_datentransfer and
            ' strom_spannung_datensatz.
            db_command_str = "SELECT * FROM `Prozesseditor` where Bezeichnung = '" & Replace(Prozsseditor2.TB_Stromplan.Text, "'", "''") & "'"
            db_aktion(db_command_str, "Reader-Datentransfer", System.EventArgs.Empty)

            '_____________________________lesen der parameter___bei negativverfahren ist schutz und vorschubpotenzial gleich______________________
            Dim einzelschutzpotenzial, einzelautowiederholungen As Integer

            ' The protection value is scaled once and reused for every unit and channel; for
            ' instance a stored 2 with an area of 1500 gives 3000.
            einzelschutzpotenzial = Schutzpotenzial_datensatz * flaeche_in_dm2 'ampere in milliampere

            einzelautowiederholungen = autowiederholungen_datensatz

            Dim anstieg_Strom, endanstieg As Single

            ' All 12 steps are scaled in place before any unit is filled, so the limit checks and
            ' daten_set entries below see area-scaled values, for example 2.5 × 1500 = 3750.
            ' Because the arrays are overwritten, their values only stay correct if each send
            ' reads them fresh from the database first.
            For z = 0 To 11


                'umrechnen der ströme mit der gewünschten fläche
                Try
                    anstieg_Strom = startstrom_datentransfer(z) * flaeche_in_dm2
                    endanstieg = endstrom_datentransfer(z) * flaeche_in_dm2

                    ' CInt rounds the Single product to a whole number before it goes back into
                    ' the array.
                    startstrom_datentransfer(z) = CInt(anstieg_Strom)
                    endstrom_datentransfer(z) = CInt(endanstieg)

                Catch ex As Exception
                    ' A conversion failure only shows Code120 and continues with the next step,
                    ' leaving that step's values as they were.
                    MessageBox.Show("Code120 " & ex.Message)
                End Try
            Next

            'auftrag in array begrenzen
            'umwandeln in string befor übergabe wsa wegen umrechnung sende routine string notwendig ist

            Fertig = Prozsseditor2.TB_Fertigungsauftrag.Text
            Stromplan = Prozsseditor2.TB_Stromplan.Text
            ' Fertig.Count is the character count of the order text; capping it at 10 makes
            ' Substring take at most the first ten characters.
            Fertiglänge = CByte(Fertig.Count)
            If Fertiglänge > 10 Then Fertiglänge = 10
            Fertigungsauftrag = Fertig.Substring(0, Fertiglänge)

            ' Pads with spaces to exactly 10 characters, so a 4-character order such as "A123"
            ' gets six spaces. Texts that reach 10 characters after the cut match no case and stay
            ' as they are.
            Select Case Fertiglänge
                Case 0 : Fertigungsauftrag = Fertigungsauftrag + "          "
                Case 1 : Fertigungsauftrag = Fertigungsauftrag + "         "
                Case 2 : Fertigungsauftrag = Fertigungsauftrag + "        "
                Case 3 : Fertigungsauftrag = Fertigungsauftrag + "       "
                Case 4 : Fertigungsauftrag = Fertigungsauftrag + "      "
                Case 5 : Fertigungsauftrag = Fertigungsauftrag + "     "
                Case 6 : Fertigungsauftrag = Fertigungsauftrag + "    "
                Case 7 : Fertigungsauftrag = Fertigungsauftrag + "   "
                Case 8 : Fertigungsauftrag = Fertigungsauftrag + "  "
                Case 9 : Fertigungsauftrag = Fertigungsauftrag + " "

            End Select

            ' The plan name gets the same 10-character cut and padding before both strings are
            ' written into every comport.
            Fertiglänge = CByte(Stromplan.Count)
            If Fertiglänge > 10 Then Fertiglänge = 10
            Stromplan = Stromplan.Substring(0, Fertiglänge)

            Select Case Fertiglänge
                Case 0 : Stromplan = Stromplan + "          "
                Case 1 : Stromplan = Stromplan + "         "
                Case 2 : Stromplan = Stromplan + "        "
                Case 3 : Stromplan = Stromplan + "       "
                Case 4 : Stromplan = Stromplan + "      "
                Case 5 : Stromplan = Stromplan + "     "
                Case 6 : Stromplan = Stromplan + "    "
                Case 7 : Stromplan = Stromplan + "   "
                Case 8 : Stromplan = Stromplan + "  "
                Case 9 : Stromplan = Stromplan + " "

            End Select


            'vorher alle übertragungsflags zurücksetzen
            For i As Integer = 0 To 23
                ' Clears the per-channel transfer flags of all 24 comports first, so a channel
                ' only ends up marked 1 if it is filled during this call. Order and plan names are
                ' written to every comport, including those without a selected channel.
                cc_comports(i).daten_uebertragen(0) = 0
                cc_comports(i).daten_uebertragen(1) = 0
                cc_comports(i).daten_uebertragen(2) = 0
                cc_comports(i).daten_uebertragen(3) = 0
                cc_comports(i).Auftrag_name = Fertigungsauftrag
                cc_comports(i).programm_name = Stromplan

            Next

            ' One flag per unit, all 0 at the start. It becomes 1 once the operator has confirmed
            ' the step query for any channel of that unit, so the unit's later channels are not
            ' asked again.
            Dim trank(23) As Byte

            Try

                For i As Integer = 0 To 23

                    Dim grenzstrom_max_negativ, grenzstrom_min_negativ As Integer

                    ' Limits depend on the unit's type number and are compared against the
                    ' area-scaled values. grenzstrom_max_negativ applies in negative mode;
                    ' grenzstrom_min_negativ applies in voltage mode and to
                    ' strom_spannung_datensatz. Unknown type numbers fall back to 2500 and 7500.
                    Select Case typnummer(i)
                        Case 1204
                            grenzstrom_max_negativ = 4000
                            grenzstrom_min_negativ = 10000
                        Case 1210
                            grenzstrom_max_negativ = 2500
                            grenzstrom_min_negativ = 7500
                        Case 1216
                            grenzstrom_max_negativ = 4000
                            grenzstrom_min_negativ = 7500
                        Case 1224
                            grenzstrom_max_negativ = 6000
                            grenzstrom_min_negativ = 7500
                        Case 1225
                            grenzstrom_max_negativ = 25000
                            grenzstrom_min_negativ = 7500
                        Case 1250
                            grenzstrom_max_negativ = 50000
                            grenzstrom_min_negativ = 10000
                        Case 2180
                            grenzstrom_max_negativ = 8000
                            grenzstrom_min_negativ = 7500
                        Case 3025
                            grenzstrom_max_negativ = 25000
                            grenzstrom_min_negativ = 30000
                        Case Else
                            grenzstrom_max_negativ = 2500
                            grenzstrom_min_negativ = 7500
                    End Select


                    ' zeit restarts for each unit and adds each step's duration, so
                    ' daten_set(...,2,z) gets the running end time of step z: durations 10, 20 and
                    ' 30 become 10, 30 and 60.
                    zeit = 0
                    For z = 0 To 11


                        zeit = zeit + Zeit_datentransfer(z)

                        ' Limit checks and channel filling only happen for units with at least one
                        ' channel selected; the running time above is summed either way.
                        If Units(i).K1.Checked Or Units(i).K2.Checked Or Units(i).K3.Checked Or Units(i).K4.Checked Then


                            'grenzimitierung

                            If Prozsseditor2.RB_Spannung.Checked Then

                                ' Voltage mode: a start or end value above grenzstrom_min_negativ
                                ' aborts. Example: type 1210 at z = 2 passes "1210*3" to
                                ' ReplaceInLabels, naming step 3.
                                If startstrom_datentransfer(z) > grenzstrom_min_negativ Or endstrom_datentransfer(z) > grenzstrom_min_negativ Then
                                    Dim schritt As Integer = z + 1
                                    ' schritt copies z + 1 into a local captured by the queued
                                    ' lambda, so the message shows the 1-based step number.
                                    Task.Factory.StartNew(Sub() MessageBox.Show(ReplaceInLabels(1220, messageboxtext(39), typnummer(i) & "*" & schritt)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                                    ' Units handled earlier in the i loop have already been filled
                                    ' and possibly sent at this point; the jump stops only the
                                    ' remaining units.
                                    GoTo Positivprogramm
                                End If

                            End If

                            If Prozsseditor2.RB_negativ.Checked Then

                                ' Negative mode: the lower grenzstrom_max_negativ applies to the
                                ' start and end values of each step.
                                If startstrom_datentransfer(z) > grenzstrom_max_negativ Or endstrom_datentransfer(z) > grenzstrom_max_negativ Then
                                    Dim schritt As Integer = z + 1
                                    Task.Factory.StartNew(Sub() MessageBox.Show(ReplaceInLabels(1220, messageboxtext(15), typnummer(i) & "*" & schritt)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                                    GoTo Positivprogramm
                                End If

                            End If

                            ' Checked in both modes against grenzstrom_min_negativ; this code does
                            ' not scale strom_spannung_datensatz by the area.
                            If strom_spannung_datensatz(z) > grenzstrom_min_negativ Then
                                Dim schritt As Integer = z + 1
                                Task.Factory.StartNew(Sub() MessageBox.Show(ReplaceInLabels(1220, messageboxtext(15), typnummer(i) & "*" & schritt)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                                GoTo Positivprogramm
                            End If


                            If Prozsseditor2.RB_negativ.Checked Then

                                ' The protection value is the same for every step, so if it is too
                                ' high this fails at the first step (z = 0); the step's end value
                                ' is checked again here and reported with message 20.
                                If einzelschutzpotenzial > grenzstrom_max_negativ Or endstrom_datentransfer(z) > grenzstrom_max_negativ Then
                                    Dim schritt As Integer = z + 1
                                    Task.Factory.StartNew(Sub() MessageBox.Show(ReplaceInLabels(1220, messageboxtext(20), typnummer(i) & "*" & schritt)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                                    GoTo Positivprogramm
                                End If

                            End If

                            If Prozsseditor2.RB_Spannung.Checked Then

                                If einzelschutzpotenzial > grenzstrom_min_negativ Or endstrom_datentransfer(z) > grenzstrom_min_negativ Then
                                    Dim schritt As Integer = z + 1
                                    Task.Factory.StartNew(Sub() MessageBox.Show(ReplaceInLabels(1220, messageboxtext(20), typnummer(i) & "*" & schritt)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                                    GoTo Positivprogramm
                                End If

                            End If
                        End If

                        Try

                            ' Channel 1 block; K2 to K4 below repeat it with channel index 1 to 3.
                            ' It runs once per step z, so for each checked channel all twelve
                            ' daten_set columns are filled as the step loop proceeds.
                            If Units(i).K1.Checked Then


                                'überprüfen der aktiven steps
                                If trank(i) = 0 Then

                                    ' A status_step_pogramm(channel, unit) of 1 or 2 passes
                                    ' without a question, as does any value other than 0. At 0 the
                                    ' operator gets a Yes/No box that, unlike the validation
                                    ' messages, is shown immediately and blocks. Because this sits
                                    ' inside the step loop, the status set to 2 also keeps the
                                    ' question from returning at steps 2 to 12.
                                    Select Case status_step_pogramm(0, i)

                                        Case 1
                                        Case 2

                                        Case 0

                                            Select Case MessageBox.Show(messageboxtext(18), messageboxtext(19), MessageBoxButtons.YesNo)

                                                Case DialogResult.Yes


                                                    status_step_pogramm(0, i) = 2
                                                    trank(i) = 1

                                                Case DialogResult.No
                                                    ' No stops the negative run, but channels and units
                                                    ' already filled in earlier iterations keep their
                                                    ' values.
                                                    GoTo Positivprogramm

                                            End Select

                                    End Select

                                End If

                                ' Area, repeat count and start time go into slot 0 of the
                                ' comport's per-channel arrays; they are rewritten with the same
                                ' values at every step.
                                cc_comports(i).flaeche(0) = flaeche_in_dm2
                                cc_comports(i).Autowiederholungen(0) = einzelautowiederholungen

                                cc_comports(i).startzeit(0) = CInt(Prozsseditor2.startzeit)

                                ' Units of type 1204 receive protection and current values ten
                                ' times larger, so a scaled start current of 3750 is stored as
                                ' 37500. The ×10 comes after the limit checks, which compare the
                                ' unmultiplied values.
                                If typnummer(i) = 1204 Then
                                    cc_comports(i).schutzpotenzial(0) = einzelschutzpotenzial * 10
                                    cc_comports(i).daten_set(0, 0, z) = CInt(startstrom_datentransfer(z) * 10)
                                    cc_comports(i).daten_set(0, 1, z) = CInt(endstrom_datentransfer(z) * 10)
                                Else
                                    cc_comports(i).schutzpotenzial(0) = einzelschutzpotenzial
                                    cc_comports(i).daten_set(0, 0, z) = CInt(startstrom_datentransfer(z))
                                    cc_comports(i).daten_set(0, 1, z) = CInt(endstrom_datentransfer(z))
                                End If

                                ' Column 2 holds the running end time from above; column 3 holds
                                ' the unscaled strom_spannung_datensatz value of the step.
                                cc_comports(i).daten_set(0, 2, z) = zeit

                                'Strom spannungsumschaltfür kabale  
                                cc_comports(i).daten_set(0, 3, z) = strom_spannung_datensatz(z)

                                ' Marks channel 1 of this comport as carrying data for this send.
                                cc_comports(i).daten_uebertragen(0) = 1

                                ' The production kind is 0 in negative mode and 2 in voltage mode.
                                ' It is stored per comport, not per channel, so every checked
                                ' channel writes the same value.
                                If Prozsseditor2.RB_negativ.Checked Then
                                    cc_comports(i).ksqproductionart = 0
                                End If

                                If Prozsseditor2.RB_Spannung.Checked Then
                                    cc_comports(i).ksqproductionart = 2
                                End If

                                ' The channel's label in the editor is disabled and coloured
                                ' LightCoral and the overview's start button is shown, marking the
                                ' channel as loaded.
                                einzelu_uebersicht(i).B_Startbutton1.Visible = True
                                Units(i).B_Label_1.Enabled = False
                                Units(i).B_Label_1.BackColor = Color.LightCoral

                            End If

                            ' Channel 2, index 1, with the same steps as channel 1; if channel 1
                            ' of this unit was already confirmed, trank(i) is 1 and the question
                            ' is skipped.
                            If Units(i).K2.Checked Then

                                'überprüfen der aktiven steps
                                If trank(i) = 0 Then

                                    Select Case status_step_pogramm(1, i)

                                        Case 1
                                        Case 2

                                        Case 0

                                            Select Case MessageBox.Show(messageboxtext(18), messageboxtext(19), MessageBoxButtons.YesNo)

                                                Case DialogResult.Yes

                                                    status_step_pogramm(1, i) = 2
                                                    trank(i) = 1

                                                Case DialogResult.No
                                                    GoTo Positivprogramm

                                            End Select

                                    End Select

                                End If

                                cc_comports(i).flaeche(1) = flaeche_in_dm2
                                cc_comports(i).Autowiederholungen(1) = einzelautowiederholungen
                                cc_comports(i).startzeit(1) = CInt(Prozsseditor2.startzeit)

                                If typnummer(i) = 1204 Then
                                    cc_comports(i).schutzpotenzial(1) = einzelschutzpotenzial * 10
                                    cc_comports(i).daten_set(1, 0, z) = CInt(startstrom_datentransfer(z) * 10)
                                    cc_comports(i).daten_set(1, 1, z) = CInt(endstrom_datentransfer(z) * 10)
                                Else
                                    cc_comports(i).schutzpotenzial(1) = einzelschutzpotenzial
                                    cc_comports(i).daten_set(1, 0, z) = CInt(startstrom_datentransfer(z))
                                    cc_comports(i).daten_set(1, 1, z) = CInt(endstrom_datentransfer(z))
                                End If

                                cc_comports(i).daten_set(1, 2, z) = zeit

                                'Strom spannungsumschaltfür kabale  
                                cc_comports(i).daten_set(1, 3, z) = strom_spannung_datensatz(z)
                                cc_comports(i).daten_uebertragen(1) = 1
                                If Prozsseditor2.RB_negativ.Checked Then
                                    cc_comports(i).ksqproductionart = 0
                                End If
                                If Prozsseditor2.RB_Spannung.Checked Then
                                    cc_comports(i).ksqproductionart = 2
                                End If
                                Units(i).B_Label_2.Visible = True
                                einzelu_uebersicht(i).B_Startbutton2.Visible = True
                                Units(i).B_Label_2.Enabled = False
                                Units(i).B_Label_2.BackColor = Color.LightCoral

                            End If

                            ' Channel 3, index 2, with the same steps and question handling as
                            ' channel 1.
                            If Units(i).K3.Checked Then

                                'überprüfen der aktiven steps
                                If trank(i) = 0 Then

                                    Select Case status_step_pogramm(2, i)

                                        Case 1
                                        Case 2

                                        Case 0

                                            Select Case MessageBox.Show(messageboxtext(18), messageboxtext(19), MessageBoxButtons.YesNo)

                                                Case DialogResult.Yes

                                                    status_step_pogramm(2, i) = 2
                                                    trank(i) = 1

                                                Case DialogResult.No
                                                    GoTo Positivprogramm

                                            End Select

                                    End Select

                                End If

                                cc_comports(i).flaeche(2) = flaeche_in_dm2
                                cc_comports(i).Autowiederholungen(2) = einzelautowiederholungen
                                cc_comports(i).startzeit(2) = CInt(Prozsseditor2.startzeit)

                                If typnummer(i) = 1204 Then
                                    cc_comports(i).schutzpotenzial(2) = einzelschutzpotenzial * 10
                                    cc_comports(i).daten_set(2, 0, z) = CInt(startstrom_datentransfer(z) * 10)
                                    cc_comports(i).daten_set(2, 1, z) = CInt(endstrom_datentransfer(z) * 10)
                                Else
                                    cc_comports(i).schutzpotenzial(2) = einzelschutzpotenzial
                                    cc_comports(i).daten_set(2, 0, z) = CInt(startstrom_datentransfer(z))
                                    cc_comports(i).daten_set(2, 1, z) = CInt(endstrom_datentransfer(z))
                                End If

                                cc_comports(i).daten_set(2, 2, z) = zeit

                                'Strom spannungsumschaltfür kabale  
                                cc_comports(i).daten_set(2, 3, z) = strom_spannung_datensatz(z)

                                cc_comports(i).daten_uebertragen(2) = 1

                                If Prozsseditor2.RB_negativ.Checked Then
                                    cc_comports(i).ksqproductionart = 0
                                End If

                                If Prozsseditor2.RB_Spannung.Checked Then
                                    cc_comports(i).ksqproductionart = 2
                                End If

                                Units(i).B_Label_3.Visible = True
                                Units(i).B_Label_3.Enabled = False
                                Units(i).B_Label_3.BackColor = Color.LightCoral

                            End If

                            ' Channel 4, index 3, with the same steps and question handling as
                            ' channel 1.
                            If Units(i).K4.Checked Then

                                'überprüfen der aktiven steps
                                If trank(i) = 0 Then

                                    Select Case status_step_pogramm(3, i)

                                        Case 1
                                        Case 2

                                        Case 0

                                            Select Case MessageBox.Show(messageboxtext(18), messageboxtext(19), MessageBoxButtons.YesNo)

                                                Case DialogResult.Yes

                                                    status_step_pogramm(3, i) = 2
                                                    trank(i) = 1

                                                Case DialogResult.No
                                                    GoTo Positivprogramm

                                            End Select

                                    End Select

                                End If

                                cc_comports(i).flaeche(3) = flaeche_in_dm2
                                cc_comports(i).Autowiederholungen(3) = einzelautowiederholungen
                                cc_comports(i).startzeit(3) = CInt(Prozsseditor2.startzeit)

                                If typnummer(i) = 1204 Then
                                    cc_comports(i).schutzpotenzial(3) = einzelschutzpotenzial * 10
                                    cc_comports(i).daten_set(3, 0, z) = CInt(startstrom_datentransfer(z) * 10)
                                    cc_comports(i).daten_set(3, 1, z) = CInt(endstrom_datentransfer(z) * 10)
                                Else
                                    cc_comports(i).schutzpotenzial(3) = einzelschutzpotenzial
                                    cc_comports(i).daten_set(3, 0, z) = CInt(startstrom_datentransfer(z))
                                    cc_comports(i).daten_set(3, 1, z) = CInt(endstrom_datentransfer(z))
                                End If

                                cc_comports(i).daten_set(3, 2, z) = zeit

                                'Strom spannungsumschaltfür kabale  
                                cc_comports(i).daten_set(3, 3, z) = strom_spannung_datensatz(z)

                                cc_comports(i).daten_uebertragen(3) = 1

                                If Prozsseditor2.RB_negativ.Checked Then
                                    cc_comports(i).ksqproductionart = 0
                                End If

                                If Prozsseditor2.RB_Spannung.Checked Then
                                    cc_comports(i).ksqproductionart = 2
                                End If

                                Units(i).B_Label_4.Visible = True
                                Units(i).B_Label_4.Enabled = False
                                Units(i).B_Label_4.BackColor = Color.LightCoral

                            End If

                        Catch ex As Exception
                            ' An error while filling one step is reported with Code119 and the
                            ' step loop continues with the next step.
                            MessageBox.Show("Code119 " & ex.Message)
                        End Try


                    Next


                    ' After all 12 steps the unit's data are sent only if its editor unit is
                    ' enabled and the comport's Start button is disabled. This test does not look
                    ' at the channel boxes, so it also runs for units with no channel selected.
                    If Units(i).Enabled = True Then

                        'parameter senden der units
                        If cc_comports(i).Start.Enabled = False Then

                            ' unit_lizenz must be 1 for daten_senden_negativ to run; otherwise
                            ' labels(28) is shown and the loop goes on with the next unit.
                            If cc_comports(i).unit_lizenz = 1 Then cc_comports(i).daten_senden_negativ() Else MessageBox.Show(labels(28))

                        End If


                    End If
                Next

                'aktion nach dem absenden-----------------

            Catch ex As Exception
                ' Any error escaping the unit loop shows its stack trace and message and ends the
                ' loop; execution then still reaches the line that disables B_senden.
                MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
            End Try

            ' Reached after a completed or failed unit loop but never after a GoTo, so the button
            ' stays usable when validation fails.
            Prozsseditor2.B_senden.Enabled = False


        End If

' Every negative abort lands here; from a negative or voltage run the code only continues if
' RB_positiv is also checked.
Positivprogramm:

        '-------------------------------------Positivprogramm

        If Prozsseditor2.RB_positiv.Checked = True Then

            ' Same index alignment as in the negative block; the arrays are declared again because
            ' the earlier ones belong to that If block.
            Dim cc_comports() As comport3.cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}

            Dim einzelu_uebersicht() As Einzeluebersicht.Einzeluebersicht = {Einzeluebersicht1, Einzeluebersicht2, Einzeluebersicht3, Einzeluebersicht4, Einzeluebersicht5, Einzeluebersicht6, Einzeluebersicht7, Einzeluebersicht8, Einzeluebersicht9, Einzeluebersicht10, Einzeluebersicht11, Einzeluebersicht12, Einzeluebersicht13, Einzeluebersicht14, Einzeluebersicht15, Einzeluebersicht16, Einzeluebersicht17, Einzeluebersicht18, Einzeluebersicht19, Einzeluebersicht20, Einzeluebersicht21, Einzeluebersicht22, Einzeluebersicht23, Einzeluebersicht24}

            Dim Units() As Prozesseditor.Unit = {Prozsseditor2.Unit1, Prozsseditor2.Unit2, Prozsseditor2.Unit3, Prozsseditor2.Unit4, Prozsseditor2.Unit5, Prozsseditor2.Unit6, Prozsseditor2.Unit7, Prozsseditor2.Unit8, Prozsseditor2.Unit9, Prozsseditor2.Unit10, Prozsseditor2.Unit11, Prozsseditor2.Unit12, Prozsseditor2.Unit13, Prozsseditor2.Unit14, Prozsseditor2.Unit15, Prozsseditor2.Unit16, Prozsseditor2.Unit17, Prozsseditor2.Unit18, Prozsseditor2.Unit19, Prozsseditor2.Unit20, Prozsseditor2.Unit21, Prozsseditor2.Unit22, Prozsseditor2.Unit23, Prozsseditor2.Unit24}

            Dim belegen_index As Integer

            Dim unitzähler As Integer = 0
            Dim länge As Integer
            ' Holds 18 text fields, 16 numeric transfer fields and 16 Belegen values (four phases
            ' of four values), all filled from the positiv_ fields further down.
            Dim textuebergabe_Parameter(17), textuebergabe_übertragungsparameter(15) As String
            Dim textübergabe_gekürzt(15) As String
            Dim länge_i As Integer


            'rausfinden von sender
            'Steuerstand ist sender Prozess_anpassen

            If sender = "Prozess_anpassen" Then
                ' For the Prozess_anpassen sender, the unit at geraeteadresse gets the current
                ' step copied into its comport. kanaladresse 0 to 3 then checks the matching
                ' channel box in addition to any already checked; other kanaladresse values check
                ' nothing.
                cc_comports(geraeteadresse).prozess_anpassen_aktueller_Prozessstep = prozess_anpassen_aktueller_Prozessstep
                Select Case kanaladresse
                    Case 0
                        Units(geraeteadresse).K1.Checked = True
                    Case 1
                        Units(geraeteadresse).K2.Checked = True
                    Case 2
                        Units(geraeteadresse).K3.Checked = True
                    Case 3
                        Units(geraeteadresse).K4.Checked = True
                End Select
            End If

            'anzahl geladene units zählen
            For i As Integer = 0 To 23
                If Units(i).K1.Checked Or Units(i).K2.Checked Or Units(i).K3.Checked Or Units(i).K4.Checked Then
                    unitzähler = unitzähler + 1
                End If
            Next

            ' A port display sends for exactly one channel: all 96 boxes are cleared, the
            ' addressed one is checked, and the unit count is set to 1 without recounting.
            If sender = "Display_Com_Port1" Or sender = "Display_Com_Port2" Or sender = "Display_Com_Port3" Or sender = "Display_Com_Port4" Or sender = "Display_Com_Port5" Or sender = "Display_Com_Port6" Then

                'checked zurücksetzen
                For i As Integer = 0 To 23
                    Units(i).K1.Checked = False
                    Units(i).K2.Checked = False
                    Units(i).K3.Checked = False
                    Units(i).K4.Checked = False

                Next
                Select Case kanaladresse
                    Case 0
                        Units(geraeteadresse).K1.Checked = True
                    Case 1
                        Units(geraeteadresse).K2.Checked = True
                    Case 2
                        Units(geraeteadresse).K3.Checked = True
                    Case 3
                        Units(geraeteadresse).K4.Checked = True
                End Select
                unitzähler = 1

            End If


            ' Unlike the negative block, each failed check from here on leaves the method with
            ' Exit Sub.
            If unitzähler = 0 Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(36)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End If

            'Prüfen ob Bezeichnung etc. ausgefopllt ist

            If Prozsseditor2.TB_Stromplan.Text = "" Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(7)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End If

            If Prozsseditor2.TB_Stromplan.Text <> DelSpecCharInDotNet(Prozsseditor2.TB_Stromplan.Text) Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(37)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End If

            If Prozsseditor2.TB_Fertigungsauftrag.Text = "" Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(8)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End If

            If Prozsseditor2.TB_Fertigungsauftrag.Text <> DelSpecCharInDotNet(Prozsseditor2.TB_Fertigungsauftrag.Text) Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(38)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End If


            ' There is no voltage-mode override of the area here; the entered value is used as it
            ' stands.
            If Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text = "" Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(9)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End If

            If Prozsseditor2.TB_Startzeitvorwahl.Text <> "" Then
                If Prozsseditor2.startzeit > 2 Then
                    Select Case MessageBox.Show(messageboxtext(10), messageboxtext(11), MessageBoxButtons.OKCancel)
                        Case DialogResult.OK
                        Case DialogResult.Cancel, DialogResult.No
                            Exit Sub
                    End Select
                End If
            End If

            'umrechnen der flaeche
            Dim flaeche_in_dm2 As Integer


            Try
                ' Same conversion to thousandths and the same 1 to 99,999,999 range check as in
                ' the negative block.
                Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text = Replace(Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text, number_separator_nicht, culture_number_separator)
                flaeche_in_dm2 = CInt(CSng(Prozsseditor2.TB_flaeche_in_dm2_vorgabe.Text) * 1000)

                If flaeche_in_dm2 < 1 Or flaeche_in_dm2 > 99999999 Then
                    Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(12)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                    Exit Sub
                End If

            Catch ex As Exception
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(13)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End Try
            'prüfnachfrage

            db_command_str = "select count (*) from Programm_positiv where Stromplan = '" & Replace(Prozsseditor2.TB_Stromplan.Text, "'", "''") & "'"
            ' Positive programs are stored in Programm_positiv and matched on the Stromplan
            ' column; the count is again read from anzahl_Datensatz_finden.
            db_aktion(db_command_str, "Reader-Datensatz-finden", System.EventArgs.Empty)

            If anzahl_Datensatz_finden = 0 Then
                Task.Factory.StartNew(Sub() MessageBox.Show(messageboxtext(14)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                Exit Sub
            End If

            Try

                db_command_str = "SELECT * FROM `Programm_positiv` where Stromplan = '" & Replace(Prozsseditor2.TB_Stromplan.Text, "'", "''") & "'"
                ' This call is relied on to load the positiv_ fields that the rest of this block
                ' reads and rewrites. A failure only shows the stack trace, and processing
                ' continues with whatever those fields hold.
                db_aktion(db_command_str, "Reader-Datentransfer_positiv", System.EventArgs.Empty)

            Catch ex As Exception
                MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
            End Try

            Try
                ' The Integer parameter becomes the actual-quantity string that is later
                ' zero-padded as transfer field 1.
                positiv_Istmenge = istmenge.ToString
            Catch ex As Exception
                positiv_Istmenge = ""
            End Try

            'umrechnen der flächen abhängigen parameter

            positiv_Schutzpotenzial_1 = CInt(CSng(positiv_Schutzpotenzial_1) * flaeche_in_dm2).ToString
            ' This and the line above rework values stored as strings. Each is parsed with CSng,
            ' multiplied by the area in thousandths and rounded back to a string, replacing the
            ' loaded value: "2" with an area of 1500 gives "3000".
            positiv_Vornickel_Stromdichte = CInt(CSng(positiv_Vornickel_Stromdichte) * flaeche_in_dm2).ToString
            positiv_Vornickel_Schutzpotenzial = CInt(CSng(positiv_Vornickel_Schutzpotenzial) * flaeche_in_dm2).ToString

            ' All four Belegen phases get the same scaling for current density and protection
            ' potential; their preset times and repeat counts are left unscaled.
            For belegen_index = 0 To 3

                positiv_Belegen_Stromdichte(belegen_index) = CInt(CSng(positiv_Belegen_Stromdichte(belegen_index)) * flaeche_in_dm2).ToString
                positiv_Belegen_Schutzpotenzial(belegen_index) = CInt(CSng(positiv_Belegen_Schutzpotenzial(belegen_index)) * flaeche_in_dm2).ToString

            Next
            positiv_Einbetten_Stromdichte = CInt(CSng(positiv_Einbetten_Stromdichte) * flaeche_in_dm2).ToString
            positiv_Einbetten_Schutzpotenzial = CInt(CSng(positiv_Einbetten_Schutzpotenzial) * flaeche_in_dm2).ToString

            'array mit textparametern füllen
            textuebergabe_Parameter(0) = positiv_Stromplan
            ' Text slots 0 and 1 both hold the plan name; which slots matter is decided by what is
            ' copied to the comport further down.
            textuebergabe_Parameter(1) = positiv_Stromplan
            textuebergabe_Parameter(2) = positiv_Arbeitsgangnummer
            textuebergabe_Parameter(3) = positiv_Materialnummer_1
            textuebergabe_Parameter(4) = positiv_Materialnummer_2
            textuebergabe_Parameter(5) = positiv_Materialnummer_3
            textuebergabe_Parameter(6) = positiv_Materialnummer_4
            textuebergabe_Parameter(7) = positiv_Kurztext
            textuebergabe_Parameter(8) = positiv_Sollarbeitsplatz
            textuebergabe_Parameter(9) = positiv_Eckstart
            textuebergabe_Parameter(10) = positiv_Eckende
            textuebergabe_Parameter(11) = positiv_Kunde
            textuebergabe_Parameter(12) = positiv_Startzeit_ist
            textuebergabe_Parameter(13) = positiv_Endzeit_ist
            textuebergabe_Parameter(14) = positiv_Gleichrichter_ID
            textuebergabe_Parameter(15) = positiv_Einsatzmenge
            textuebergabe_Parameter(16) = positiv_Personalnummer
            textuebergabe_Parameter(17) = positiv_Vornickel_Autostart


            'array mit übertragungsparameter füllen
            textuebergabe_übertragungsparameter(0) = positiv_Sollmenge.ToString
            ' Transfer field 3 carries the area in thousandths. Fields 13 to 15 repeat the
            ' operation number, personnel number and input quantity so they also receive the
            ' numeric zero padding.
            textuebergabe_übertragungsparameter(1) = positiv_Istmenge.ToString
            textuebergabe_übertragungsparameter(2) = positiv_Ausschussmenge.ToString
            textuebergabe_übertragungsparameter(3) = flaeche_in_dm2.ToString
            textuebergabe_übertragungsparameter(4) = positiv_Schutzpotenzial_1
            textuebergabe_übertragungsparameter(5) = positiv_Vornickel_Stromdichte
            textuebergabe_übertragungsparameter(6) = positiv_Vornickel_Vorgabezeit
            textuebergabe_übertragungsparameter(7) = positiv_Vornickel_Schutzpotenzial
            textuebergabe_übertragungsparameter(8) = positiv_Vornickel_Autostart
            textuebergabe_übertragungsparameter(9) = positiv_Vornickel_Autostartverzögerung
            textuebergabe_übertragungsparameter(10) = positiv_Einbetten_Stromdichte
            textuebergabe_übertragungsparameter(11) = positiv_Einbetten_Vorgabezeit
            textuebergabe_übertragungsparameter(12) = positiv_Einbetten_Schutzpotenzial
            textuebergabe_übertragungsparameter(13) = positiv_Arbeitsgangnummer
            textuebergabe_übertragungsparameter(14) = positiv_Personalnummer
            textuebergabe_übertragungsparameter(15) = positiv_Einsatzmenge


            'textparameter kommas bereinigen zur abgabe an das unit
            For i As Integer = 0 To 17
                ' Count on a string counts its characters; a Nothing entry makes it throw, and the
                ' catch turns that into length 0, which becomes eleven spaces below.
                Try
                    länge = CInt(textuebergabe_Parameter(i).Count)
                Catch m As Exception
                    länge = 0
                End Try

                ' Texts longer than 10 characters are cut to their first 10.
                If länge > 10 Then
                    länge = 10
                    textuebergabe_Parameter(i) = textuebergabe_Parameter(i).Substring(0, länge)
                End If

                ' Pads each text to exactly 11 characters: length 0 gives 11 spaces, length 3 gets
                ' 8 spaces and length 10 one space. This is one character wider than the 10 used
                ' in the negative block.
                Select Case länge
                    Case 0 : textuebergabe_Parameter(i) = "           "
                    Case 1 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "          "
                    Case 2 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "         "
                    Case 3 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "        "
                    Case 4 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "       "
                    Case 5 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "      "
                    Case 6 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "     "
                    Case 7 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "    "
                    Case 8 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "   "
                    Case 9 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + "  "
                    Case 10 : textuebergabe_Parameter(i) = textuebergabe_Parameter(i) + " "
                End Select

            Next

            'auftrag kürzer machen, da unit längster-string nur 15 zeichen verträgt
            Try
                ' The order is split into two parts for the unit, and at most 15 of its characters
                ' are used.
                länge = positiv_Fertigungsauftrag.Count
            Catch m As Exception
                länge = 0
            End Try

            If länge > 15 Then länge = 15

            ' Above 10 characters, the first 10 go to part 1 and the rest, up to character 15, go
            ' to part 2.
            If länge > 10 Then
                positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag.Substring(0, 10)
                positiv_Fertigungsauftrag2 = positiv_Fertigungsauftrag.Substring(10, länge - 10)
            End If

            ' Both parts end up 11 characters wide. Up to 10 characters, the whole order is padded
            ' into part 1 and part 2 is 11 spaces; from 11 on, part 1 gets one space and part 2 is
            ' padded. A 13-character order gives part 1 = first 10 + one space and part 2 = last 3
            ' + eight spaces.
            Select Case länge
                Case 0
                    positiv_Fertigungsauftrag1 = "           "
                    positiv_Fertigungsauftrag2 = "           "

                Case 1
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "          "
                    positiv_Fertigungsauftrag2 = "           "


                Case 2
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "         "
                    positiv_Fertigungsauftrag2 = "           "

                Case 3
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "        "
                    positiv_Fertigungsauftrag2 = "           "

                Case 4
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "       "
                    positiv_Fertigungsauftrag2 = "           "

                Case 5
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "      "
                    positiv_Fertigungsauftrag2 = "           "

                Case 6
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "     "
                    positiv_Fertigungsauftrag2 = "           "

                Case 7
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "    "
                    positiv_Fertigungsauftrag2 = "           "

                Case 8
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "   "
                    positiv_Fertigungsauftrag2 = "           "

                Case 9
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & "  "
                    positiv_Fertigungsauftrag2 = "           "

                Case 10
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag & " "
                    positiv_Fertigungsauftrag2 = "           "

                Case 11
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag1 & " "
                    positiv_Fertigungsauftrag2 = positiv_Fertigungsauftrag2 & "          "

                Case 12
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag1 & " "
                    positiv_Fertigungsauftrag2 = positiv_Fertigungsauftrag2 & "         "

                Case 13
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag1 & " "
                    positiv_Fertigungsauftrag2 = positiv_Fertigungsauftrag2 & "        "

                Case 14
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag1 & " "
                    positiv_Fertigungsauftrag2 = positiv_Fertigungsauftrag2 & "       "

                Case 15
                    positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag1 & " "
                    positiv_Fertigungsauftrag2 = positiv_Fertigungsauftrag2 & "      "

            End Select


            'uebertragungsparameterkommas bereinigen zur abgabe an das unit

            For i As Integer = 0 To 15
                ' Numeric transfer fields get the same Nothing handling and 10-character cut as
                ' the text fields.
                Try
                    länge = textuebergabe_übertragungsparameter(i).Count
                Catch m As Exception
                    länge = 0
                End Try

                If länge > 10 Then
                    länge = 10
                    textuebergabe_übertragungsparameter(i) = textuebergabe_übertragungsparameter(i).Substring(0, länge)
                End If

                ' Lengths 0 to 9 are zero-padded on the left to 11 characters, so "250" becomes
                ' "00000000250" and an empty or Nothing field becomes eleven zeros. A field of 10
                ' or more characters stays at the 10 characters left after the cut.
                Select Case länge

                    Case 0 : textuebergabe_übertragungsparameter(i) = "00000000000"
                    Case 1 : textuebergabe_übertragungsparameter(i) = "0000000000" & textuebergabe_übertragungsparameter(i)
                    Case 2 : textuebergabe_übertragungsparameter(i) = "000000000" & textuebergabe_übertragungsparameter(i)
                    Case 3 : textuebergabe_übertragungsparameter(i) = "00000000" & textuebergabe_übertragungsparameter(i)
                    Case 4 : textuebergabe_übertragungsparameter(i) = "0000000" & textuebergabe_übertragungsparameter(i)
                    Case 5 : textuebergabe_übertragungsparameter(i) = "000000" & textuebergabe_übertragungsparameter(i)
                    Case 6 : textuebergabe_übertragungsparameter(i) = "00000" & textuebergabe_übertragungsparameter(i)
                    Case 7 : textuebergabe_übertragungsparameter(i) = "0000" & textuebergabe_übertragungsparameter(i)
                    Case 8 : textuebergabe_übertragungsparameter(i) = "000" & textuebergabe_übertragungsparameter(i)
                    Case 9 : textuebergabe_übertragungsparameter(i) = "00" & textuebergabe_übertragungsparameter(i)

                End Select
            Next

            ' The Belegen values are laid out phase by phase, four slots each: current density,
            ' preset time, repeats, protection potential.
            textübergabe_gekürzt(0) = positiv_Belegen_Stromdichte(0)
            textübergabe_gekürzt(1) = positiv_Belegen_Vorgabezeit(0)
            textübergabe_gekürzt(2) = positiv_Belegen_Wiederholungen(0)
            textübergabe_gekürzt(3) = positiv_Belegen_Schutzpotenzial(0)
            textübergabe_gekürzt(4) = positiv_Belegen_Stromdichte(1)
            textübergabe_gekürzt(5) = positiv_Belegen_Vorgabezeit(1)
            textübergabe_gekürzt(6) = positiv_Belegen_Wiederholungen(1)
            textübergabe_gekürzt(7) = positiv_Belegen_Schutzpotenzial(1)
            textübergabe_gekürzt(8) = positiv_Belegen_Stromdichte(2)
            textübergabe_gekürzt(9) = positiv_Belegen_Vorgabezeit(2)
            textübergabe_gekürzt(10) = positiv_Belegen_Wiederholungen(2)
            textübergabe_gekürzt(11) = positiv_Belegen_Schutzpotenzial(2)
            textübergabe_gekürzt(12) = positiv_Belegen_Stromdichte(3)
            textübergabe_gekürzt(13) = positiv_Belegen_Vorgabezeit(3)
            textübergabe_gekürzt(14) = positiv_Belegen_Wiederholungen(3)
            textübergabe_gekürzt(15) = positiv_Belegen_Schutzpotenzial(3)

            'laengenbereinigung für textuebergabekuerzt
            For i As Integer = 0 To 15
                Try
                    länge_i = textübergabe_gekürzt(i).Count
                Catch m As Exception
                    länge_i = 0
                End Try

                If länge_i > 10 Then
                    länge_i = 10
                    textübergabe_gekürzt(i) = textübergabe_gekürzt(i).Substring(0, länge_i)
                End If

                ' Zero-padded on the left to exactly 10 characters, one fewer than the transfer
                ' fields, so "45" becomes "0000000045"; a value cut to 10 characters stays as it
                ' is.
                Select Case länge_i

                    Case 0 : textübergabe_gekürzt(i) = "0000000000"
                    Case 1 : textübergabe_gekürzt(i) = "000000000" & textübergabe_gekürzt(i)
                    Case 2 : textübergabe_gekürzt(i) = "00000000" & textübergabe_gekürzt(i)
                    Case 3 : textübergabe_gekürzt(i) = "0000000" & textübergabe_gekürzt(i)
                    Case 4 : textübergabe_gekürzt(i) = "000000" & textübergabe_gekürzt(i)
                    Case 5 : textübergabe_gekürzt(i) = "00000" & textübergabe_gekürzt(i)
                    Case 6 : textübergabe_gekürzt(i) = "0000" & textübergabe_gekürzt(i)
                    Case 7 : textübergabe_gekürzt(i) = "000" & textübergabe_gekürzt(i)
                    Case 8 : textübergabe_gekürzt(i) = "00" & textübergabe_gekürzt(i)
                    Case 9 : textübergabe_gekürzt(i) = "0" & textübergabe_gekürzt(i)

                End Select
            Next

            'allle übertragungsflags zurücksetzen
            For i As Integer = 0 To 23
                ' As in the negative block, only channels filled during this call end up flagged.
                cc_comports(i).daten_uebertragen(0) = 0
                cc_comports(i).daten_uebertragen(1) = 0
                cc_comports(i).daten_uebertragen(2) = 0
                cc_comports(i).daten_uebertragen(3) = 0
            Next

            ' Per-unit confirmation flags, all 0 at the start of every call, with the same meaning
            ' as trank in the negative block.
            Dim trank As Byte() = New Byte(23) {}

            Try

                'übergabe der parameter an die units
                For i As Integer = 0 To 23

                    Dim grenzstrom_positiv As Single

                    ' Positive limit per type number, compared against the area-scaled current and
                    ' protection values; unknown types use 2500.
                    Select Case typnummer(i)
                        Case 1204
                            grenzstrom_positiv = 400
                        Case 1210
                            grenzstrom_positiv = 2500
                        Case 1216
                            grenzstrom_positiv = 4000
                        Case 1224
                            grenzstrom_positiv = 6000
                        Case 1225
                            grenzstrom_positiv = 25000
                        Case 1250
                            grenzstrom_positiv = 50000
                        Case 2180
                            grenzstrom_positiv = 8000
                        Case 3025
                            grenzstrom_positiv = 50000
                        Case Else
                            grenzstrom_positiv = 2500
                    End Select


                    ' Limits are only checked for units with a selected channel; the other units
                    ' still reach the send test below.
                    If Units(i).K1.Checked Or Units(i).K2.Checked Or Units(i).K3.Checked Or Units(i).K4.Checked Then


                        'grenzimitierung
                        Dim Grenzwerte_strom() As String = {positiv_Schutzpotenzial_1, positiv_Vornickel_Stromdichte, positiv_Vornickel_Schutzpotenzial, positiv_Belegen_Stromdichte(0), positiv_Belegen_Schutzpotenzial(0), positiv_Belegen_Stromdichte(1), positiv_Belegen_Schutzpotenzial(1), positiv_Belegen_Stromdichte(2), positiv_Belegen_Schutzpotenzial(2), positiv_Belegen_Stromdichte(3), positiv_Belegen_Schutzpotenzial(3), positiv_Einbetten_Stromdichte, positiv_Einbetten_Schutzpotenzial}
                        ' All 13 area-scaled current and protection values must stay at or below
                        ' the type's limit. The list is in the order of messageboxtext(23) to (35),
                        ' so the message names the value; it reports its 1-based position in this
                        ' list, not a process step.
                        For z As Integer = 0 To Grenzwerte_strom.Length - 1

                            If CSng(Grenzwerte_strom(z)) > grenzstrom_positiv Then
                                ' The message names the offending value through messageboxtext(23
                                ' + z) followed by messageboxtext(15). The first failing value
                                ' ends the whole method, so units earlier in the loop may already
                                ' have been sent.
                                Task.Factory.StartNew(Sub() MessageBox.Show(ReplaceInLabels(1220, messageboxtext(23 + z) & vbCrLf & messageboxtext(15), typnummer(i) & "*" & (z + 1))), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                                Exit Sub
                            End If

                        Next

                    End If

                    ' k(n) is 1 for each checked channel, so the loop below handles all four
                    ' channels with one body.
                    Dim k(3) As Byte

                    If Units(i).K1.Checked Then
                        k(0) = 1
                    Else
                        k(0) = 0
                    End If
                    If Units(i).K2.Checked Then
                        k(1) = 1
                    Else
                        k(1) = 0
                    End If
                    If Units(i).K3.Checked Then
                        k(2) = 1
                    Else
                        k(2) = 0
                    End If
                    If Units(i).K4.Checked Then
                        k(3) = 1
                    Else
                        k(3) = 0
                    End If

                    For n As Integer = 0 To 3

                        'aktion nur durchführen wenn auch kanal ausgewählt wurde
                        If k(n) = 1 Then


                            'überprüfen der aktiven steps
                            If trank(i) = 0 Then

                                ' Same step query as in the negative block. A status of 0 asks
                                ' with a blocking Yes/No box, and Yes sets the channel to 2 and
                                ' trank(i) to 1 so the unit's other channels are not asked. No
                                ' ends the method.
                                Select Case status_step_pogramm(n, i)

                                    Case 1
                                    Case 2

                                    Case 0

                                        Select Case MessageBox.Show(messageboxtext(18), messageboxtext(19), MessageBoxButtons.YesNo)

                                            Case DialogResult.Yes

                                                status_step_pogramm(n, i) = 2
                                                trank(i) = 1

                                            Case DialogResult.No
                                                Exit Sub

                                        End Select

                                End Select

                            End If


                            'nicht auf programausführung warten da die comports im try die units sperren!
                            cc_comports(i).positiv_Stromplan = textuebergabe_Parameter(0)
                            ' Every selected channel of the unit writes the same positiv_
                            ' properties on its comport, so a unit with several checked channels
                            ' receives identical values; only daten_uebertragen(n) and the label
                            ' differ per channel.
                            cc_comports(i).positiv_Fertigungsauftrag1 = positiv_Fertigungsauftrag1
                            cc_comports(i).positiv_Fertigungsauftrag2 = positiv_Fertigungsauftrag2
                            ' The operation number goes over in its zero-padded numeric form from
                            ' transfer slot 13, not the space-padded text form; personnel number
                            ' and input quantity likewise come from slots 14 and 15.
                            cc_comports(i).positiv_Arbeitsgangnummer = textuebergabe_übertragungsparameter(13)
                            cc_comports(i).positiv_Materialnummer_1 = textuebergabe_Parameter(3)
                            cc_comports(i).positiv_Materialnummer_2 = textuebergabe_Parameter(4)
                            cc_comports(i).positiv_Materialnummer_3 = textuebergabe_Parameter(5)
                            cc_comports(i).positiv_Materialnummer_4 = textuebergabe_Parameter(6)
                            cc_comports(i).positiv_Kurztext = textuebergabe_Parameter(7)
                            cc_comports(i).positiv_Sollarbeitsplatz = textuebergabe_Parameter(8)
                            cc_comports(i).positiv_Eckstart = textuebergabe_Parameter(9)
                            cc_comports(i).positiv_Eckende = textuebergabe_Parameter(10)
                            cc_comports(i).positiv_Sollmenge = textuebergabe_übertragungsparameter(0)
                            cc_comports(i).positiv_Istmenge = textuebergabe_übertragungsparameter(1)
                            cc_comports(i).positiv_Ausschussmenge = textuebergabe_übertragungsparameter(2)
                            cc_comports(i).positiv_Belagfläche = textuebergabe_übertragungsparameter(3)
                            cc_comports(i).positiv_Kunde = textuebergabe_Parameter(11)
                            cc_comports(i).positiv_Startzeit_ist = textuebergabe_Parameter(12)
                            cc_comports(i).positiv_Endzeit_ist = textuebergabe_Parameter(13)
                            cc_comports(i).positiv_Gleichrichter_ID = textuebergabe_Parameter(14)
                            cc_comports(i).positiv_Einsatzmenge = textuebergabe_übertragungsparameter(15)
                            cc_comports(i).positiv_Personalnummer = textuebergabe_übertragungsparameter(14)
                            cc_comports(i).positiv_Schutzpotenzial_1 = textuebergabe_übertragungsparameter(4)
                            cc_comports(i).positiv_Vornickel_Stromdichte = textuebergabe_übertragungsparameter(5)
                            cc_comports(i).positiv_Vornickel_Vorgabezeit = textuebergabe_übertragungsparameter(6)
                            cc_comports(i).positiv_Vornickel_Schutzpotenzial = textuebergabe_übertragungsparameter(7)
                            ' The Vornickel autostart slot is set to eleven zeros just before it
                            ' is copied, so the loaded positiv_Vornickel_Autostart value never
                            ' reaches the comport from this method.
                            textuebergabe_übertragungsparameter(8) = "00000000000"
                            cc_comports(i).positiv_Vornickel_Autostart = textuebergabe_übertragungsparameter(8)
                            cc_comports(i).positiv_Vornickel_Autostartverzögerung = textuebergabe_übertragungsparameter(9)
                            cc_comports(i).positiv_Belegen_Stromdichte(0) = textuebergabe_übertragungsparameter(10)
                            cc_comports(i).positiv_Belegen_Vorgabezeit(0) = textuebergabe_übertragungsparameter(11)
                            cc_comports(i).positiv_Belegen_Wiederholungen(0) = textuebergabe_übertragungsparameter(12)
                            cc_comports(i).positiv_Belegen_Schutzpotenzial(0) = textuebergabe_übertragungsparameter(13)
                            ' Transfer slots 10 to 12 hold the area-scaled Einbetten current
                            ' density, the preset time and the scaled protection potential.
                            cc_comports(i).positiv_Einbetten_Stromdichte = textuebergabe_übertragungsparameter(10)
                            cc_comports(i).positiv_Einbetten_Vorgabezeit = textuebergabe_übertragungsparameter(11)
                            cc_comports(i).positiv_Einbetten_Schutzpotenzial = textuebergabe_übertragungsparameter(12)
                            cc_comports(i).positiv_Belegen_Seiten = positiv_Belegenseiten
                            ' These lines give the final Belegen values for all four phases, taken
                            ' from the 10-character textübergabe_gekürzt array in groups of four.
                            cc_comports(i).positiv_Belegen_Stromdichte(0) = textübergabe_gekürzt(0)
                            cc_comports(i).positiv_Belegen_Vorgabezeit(0) = textübergabe_gekürzt(1)
                            cc_comports(i).positiv_Belegen_Wiederholungen(0) = textübergabe_gekürzt(2)
                            cc_comports(i).positiv_Belegen_Schutzpotenzial(0) = textübergabe_gekürzt(3)
                            cc_comports(i).positiv_Belegen_Stromdichte(1) = textübergabe_gekürzt(4)
                            cc_comports(i).positiv_Belegen_Vorgabezeit(1) = textübergabe_gekürzt(5)
                            cc_comports(i).positiv_Belegen_Wiederholungen(1) = textübergabe_gekürzt(6)
                            cc_comports(i).positiv_Belegen_Schutzpotenzial(1) = textübergabe_gekürzt(7)
                            cc_comports(i).positiv_Belegen_Stromdichte(2) = textübergabe_gekürzt(8)
                            cc_comports(i).positiv_Belegen_Vorgabezeit(2) = textübergabe_gekürzt(9)
                            cc_comports(i).positiv_Belegen_Wiederholungen(2) = textübergabe_gekürzt(10)
                            cc_comports(i).positiv_Belegen_Schutzpotenzial(2) = textübergabe_gekürzt(11)
                            cc_comports(i).positiv_Belegen_Stromdichte(3) = textübergabe_gekürzt(12)
                            cc_comports(i).positiv_Belegen_Vorgabezeit(3) = textübergabe_gekürzt(13)
                            cc_comports(i).positiv_Belegen_Wiederholungen(3) = textübergabe_gekürzt(14)
                            cc_comports(i).positiv_Belegen_Schutzpotenzial(3) = textübergabe_gekürzt(15)

                            ' Flags channel n of this comport as carrying data for this send.
                            cc_comports(i).daten_uebertragen(n) = 1

                            'abdunklen der unit labels
                            Dim unit_label() As Button = {Units(i).B_Label_1, Units(i).B_Label_2, Units(i).B_Label_3, Units(i).B_Label_4}
                            ' Indexing the four label buttons by n disables and colours the
                            ' selected channel's label.
                            unit_label(n).Visible = True
                            unit_label(n).Enabled = False
                            unit_label(n).BackColor = Color.LightCoral

                        End If


                    Next


                    ' Same send condition as in the negative block: editor unit enabled and
                    ' comport Start button disabled, regardless of which channels are checked.
                    If Units(i).Enabled = True Then

                        'parameter senden der units
                        If cc_comports(i).Start.Enabled = False Then
                            ' Because this is a single-line If, the Exit Sub belongs to the Else
                            ' part. A unit without licence 1 shows labels(28) and ends the whole
                            ' method, leaving later units unsent and B_senden enabled.
                            ' daten_senden_positiv receives the sender name.
                            If cc_comports(i).unit_lizenz = 1 Then cc_comports(i).daten_senden_positiv(sender) Else MessageBox.Show(labels(28)) : Exit Sub
                        End If

                    End If

                Next

                ' After all units are sent, a Prozess_anpassen request also triggers the editor's
                ' B_Prozess_anlegen_uebergeben click handler.
                If sender = "Prozess_anpassen" Then Prozsseditor2.B_Prozess_anlegen_uebergeben.PerformClick()

            Catch ex As Exception
                MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & ex.Message)
            End Try

            ' Disabled only after the unit loop completes or throws; every Exit Sub above leaves
            ' the button as it was.
            Prozsseditor2.B_senden.Enabled = False


        End If

    End Sub

    ''' <summary>
    ''' Meldung bei Grenzwertüberschreitung: werte = Typnummer * Prozessschritt, eingesetzt in
    ''' text und die Satzteile messageboxtext(16) und (17).
    ''' </summary>
    Private Function ReplaceInLabels(code As Integer, text As String, werte As String) As String
        ' werte must contain a '*'; without one, teile has a single entry and teile(1) throws
        ' IndexOutOfRangeException.
        Dim teile() As String = werte.Split("*"c)
        ' Example: code 1220 with werte "1210*3" gives "Code1220 " & text & "1210 " &
        ' messageboxtext(16) & "3" & messageboxtext(17); text is placed directly before the type
        ' number with no separator.
        Return "Code" & code & " " & text & teile(0) & " " & messageboxtext(16) & teile(1) & messageboxtext(17)
    End Function

End Class

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs on every Timer_GUI tick and repaints all 24 units in two passes. The first pass sets
    ''' connection, licence and operating-mode state per unit. The second sets per-channel values,
    ''' colours and buttons and copies the same values to the four Display_Com_Port outputs. Nothing
    ''' is cleared beforehand, so a control a branch does not touch keeps whatever an earlier tick
    ''' set.
    ''' </summary>
    Private Sub GUI_timer() Handles Timer_GUI.Tick
        ' jahr holds the year as text so it can be appended straight to the serial number before
        ' hashing. It is set once per tick, after the ramp-plan block, and all 24 units reuse it.
        Dim jahr As String
        ' Now is read only once per tick. Every unit in a tick is therefore hashed with the same
        ' year, even if the tick runs across the turn of the year.
        Dim datum As Date = Now
        ' eine_ubersicht and einzel_uebersicht hold the same 24 controls, so both names index the
        ' same panel for a given unit.
        Dim eine_ubersicht() As Einzeluebersicht.Einzeluebersicht = {Einzeluebersicht1, Einzeluebersicht2, Einzeluebersicht3, Einzeluebersicht4, Einzeluebersicht5, Einzeluebersicht6, Einzeluebersicht7, Einzeluebersicht8, Einzeluebersicht9, Einzeluebersicht10, Einzeluebersicht11, Einzeluebersicht12, Einzeluebersicht13, Einzeluebersicht14, Einzeluebersicht15, Einzeluebersicht16, Einzeluebersicht17, Einzeluebersicht18, Einzeluebersicht19, Einzeluebersicht20, Einzeluebersicht21, Einzeluebersicht22, Einzeluebersicht23, Einzeluebersicht24}
        ' comport(i) is the per-unit connection control. Its Start button, no_data, licence
        ' fields, mode and busy flags steer both passes, and several of them are written back
        ' here. Reordering this array against units or einzel_uebersicht would mix the data of two
        ' units.
        Dim comport() As comport3.cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}
        ' Index i is the same unit in all these arrays, 0 to 23. The loops below rely on every
        ' array having exactly 24 entries in the same order.
        Dim units() As Prozesseditor.Unit = {Prozsseditor2.Unit1,
        Prozsseditor2.Unit2, Prozsseditor2.Unit3, Prozsseditor2.Unit4, Prozsseditor2.Unit5, Prozsseditor2.Unit6, Prozsseditor2.Unit7, Prozsseditor2.Unit8, Prozsseditor2.Unit9, Prozsseditor2.Unit10, Prozsseditor2.Unit11, Prozsseditor2.Unit12, Prozsseditor2.Unit13, Prozsseditor2.Unit14, Prozsseditor2.Unit15, Prozsseditor2.Unit16, Prozsseditor2.Unit17, Prozsseditor2.Unit18, Prozsseditor2.Unit19, Prozsseditor2.Unit20, Prozsseditor2.Unit21, Prozsseditor2.Unit22, Prozsseditor2.Unit23, Prozsseditor2.Unit24}

        ' Both passes mostly use einzel_uebersicht. eine_ubersicht is read only for the overview's
        ' start and HOPP buttons in the second pass.
        Dim einzel_uebersicht() As Einzeluebersicht.Einzeluebersicht = {Einzeluebersicht1, Einzeluebersicht2, Einzeluebersicht3, Einzeluebersicht4, Einzeluebersicht5, Einzeluebersicht6, Einzeluebersicht7, Einzeluebersicht8, Einzeluebersicht9, Einzeluebersicht10, Einzeluebersicht11, Einzeluebersicht12, Einzeluebersicht13, Einzeluebersicht14, Einzeluebersicht15, Einzeluebersicht16, Einzeluebersicht17, Einzeluebersicht18, Einzeluebersicht19, Einzeluebersicht20, Einzeluebersicht21, Einzeluebersicht22, Einzeluebersicht23, Einzeluebersicht24}
        ' Index 0 repeats channel 1 so these arrays can be addressed with channel numbers 1 to 4,
        ' matching Strom_set, Spannung_set and Auftragsnummer.
        Dim TB_Strom() As TextBox = {Diagramme11.Strom_Kanal1, Diagramme11.Strom_Kanal1, Diagramme11.Strom_Kanal2, Diagramme11.Strom_Kanal3, Diagramme11.Strom_Kanal4}
        Dim TB_Spannung() As TextBox = {Diagramme11.Spannung_Kanal1, Diagramme11.Spannung_Kanal1, Diagramme11.Spannung_Kanal2, Diagramme11.Spannung_Kanal3, Diagramme11.Spannung_Kanal4}

        Dim TB_F() As TextBox = {Diagramme11.Auftrag1, Diagramme11.Auftrag1, Diagramme11.Auftrag2, Diagramme11.Auftrag3, Diagramme11.Auftrag4}


        ' Shows the unit chosen by diagramm_gewaelt in the ramp-plan view. Any exception, such as
        ' an index outside the arrays, ends the block silently and leaves boxes not yet written
        ' with their old text.
        Try 'Diagramme  Rampenplan
            ' Strom_set, Auftragsnummer and Spannung_set are indexed as (channel, unit), with
            ' channel rows 1 to 4. diagramm_gewaelt therefore picks the unit column, and n runs
            ' over the rows. Entry 0 of each box array is never written here.
            For n = 1 To 4

                ' The current setpoint is shown unscaled here. The overview's order-number mode
                ' divides the same value by 1000, so the two views can show different numbers for
                ' one channel. All three writes for a channel sit inside one Try, so an exception
                ' on channel n also skips every later channel.
                TB_Strom(n).Text = Strom_set(n, diagramm_gewaelt).ToString
                TB_F(n).Text = Auftragsnummer(n, diagramm_gewaelt).ToString
                ' Spannung_set is kept in tenths of the displayed value: 245 is shown as 24.5.
                TB_Spannung(n).Text = CSng(Spannung_set(n, diagramm_gewaelt) / 10).ToString

            Next

        Catch ex As Exception
        End Try
        ' The licence hash depends on the current calendar year. A licence entry therefore matches
        ' only in the year it was made for, apart from the fixed-year fallback below.
        jahr = datum.Year.ToString

        ' i is shared by both passes. It counts 0 to 23 in the first Do loop, ends at 24, and is
        ' reset to 0 before the second loop starts.
        Dim i As Integer = 0
        ' First pass, once per unit 0 to 23. A disabled Start button on the comport control counts
        ' as an active connection; an enabled one hides the unit.
        Do 'ohne comportfreigabe wird die einzelübersicht unsichtbar gemacht
            ' Both branches below set visibility for the unit on every tick. A unit therefore
            ' appears or disappears on the first tick after its Start button changes state, with
            ' no separate refresh needed.
            If comport(i).Start.Enabled = False Then
                ' no_data 0 shows normal colours and reports the link as "True", and 1 shows coral
                ' and reports "False". Any other value leaves colours and link flags as they were.
                If comport(i).no_data = 0 Then ' durch "no data ="  wird der aktive ctrl verdeckt von diesem control
                    ' With no_data 0 the overview panel gets Control and the unit panel gets
                    ' ControlDark, so their normal colours differ. The coral case below gives both
                    ' panels the same colour.
                    einzel_uebersicht(i).BackColor = SystemColors.Control
                    units(i).BackColor = SystemColors.ControlDark
                    For k = 0 To 3
                        ' All four channel entries of a unit get the same link string. The second
                        ' pass copies this grid unchanged to each Display_Com_Port, so these
                        ' strings are what those outputs receive as link state.
                        HMI_Comverbindung_Unit(k, i) = "True"
                    Next
                End If

                ' This is a separate If rather than ElseIf. no_data is not changed between the two
                ' tests, so at most one of the two blocks runs per unit.
                If comport(i).no_data = 1 Then
                    einzel_uebersicht(i).BackColor = Color.Coral
                    units(i).BackColor = Color.Coral
                    For k = 0 To 3
                        HMI_Comverbindung_Unit(k, i) = "False"
                    Next
                End If


                ' An active unit is re-enabled and shown on every tick. This reverses the inactive
                ' branch, including the disabled state that unit 0 gets while its port is
                ' inactive.
                einzel_uebersicht(i).Enabled = True
                einzel_uebersicht(i).Visible = True
                ' Seriennummer(i) is both shown here and hashed below. The label and the licence
                ' check therefore always use the same serial number within a tick.
                einzel_uebersicht(i).L_Seriennummer.Text = Seriennummer(i)
                units(i).Visible = True
                units(i).Enabled = True

                ' The hash is built from the serial number followed by the four-digit year and
                ' compared in lower case against lizenz_daten.
                md5_seriennummer(i) = Crypto1.encrypt_SHA256(Seriennummer(i).ToString & jahr).ToLower
                ' If the lookup throws, unit_lizenz and the licence colour keep their previous
                ' values.
                Try
                    ' In every branch unit_lizenz and the Lizenz colour are written together, 1
                    ' with green or 0 with red. The flag and the indicator therefore stay in step
                    ' whenever the lookup completes.
                    If lizenz_daten.Contains(md5_seriennummer(i)) = True Then
                        comport(i).unit_lizenz = 1

                        comport(i).Lizenz.BackColor = Color.Green
                    Else
                        ' This is a second try with a fixed year suffix. On a match,
                        ' md5_seriennummer keeps this fallback hash rather than the current-year
                        ' one.
                        md5_seriennummer(i) = Crypto1.encrypt_SHA256(Seriennummer(i).ToString & "2017").ToLower
                        If lizenz_daten.Contains(md5_seriennummer(i)) = True Then
                            comport(i).unit_lizenz = 1
                            comport(i).Lizenz.BackColor = Color.Green
                        Else

                        ' A unit is marked unlicensed only after both the current-year hash and
                        ' the fixed-year hash miss. A match on either one is enough for 1 and
                        ' green.
                        comport(i).unit_lizenz = 0
                        comport(i).Lizenz.BackColor = Color.Red
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' The unit name comes from TextBox2 on the comport control. It is copied here to
                ' the overview and unit labels, and in the second pass to unit_bezeichnung for the
                ' outputs, so editing that box renames the unit everywhere on the next tick.
                einzel_uebersicht(i).L_Bezeichnung.Text = comport(i).TextBox2.Text
                units(i).Label1.Text = comport(i).TextBox2.Text

                ' The same typnummer(i) selects the channel panels and the cover in the second
                ' pass and is sent to the outputs as HMI_Gleichrichter_Typ. The label and the
                ' outputs therefore always show the type that drives the layout.
                einzel_uebersicht(i).L_Typnummer.Text = typnummer(i)
                ' While timer_1_stopp is 1, the shown software version is not refreshed.
                If comport(i).timer_1_stopp = 1 Then
                Else
                    ' When the stop flag is not 1, softwareversion(i) overwrites this box on every
                    ' tick, so text typed directly into it does not last past the next tick.
                    comport(i).Softwareversion.Text = softwareversion(i)

                End If
                ' The mode is pushed into the comport control before the mode buttons are
                ' coloured. The control and the button colours therefore reflect the same
                ' Externe_Steuerung value within a tick.
                comport(i).Externe_Steuerung = Externe_Steuerung(i)
                ' Only 2 selects the KSQ button. 0, 1 and any other value highlight manual
                ' operation.
                Select Case Externe_Steuerung(i)
                    Case 2
                        comport(i).B_maueller_Betrieb.BackColor = SystemColors.ControlLight
                        comport(i).B_KSQ_Betrieb.BackColor = Color.LightGreen
                    Case Else
                        comport(i).B_maueller_Betrieb.BackColor = Color.LightGreen
                        comport(i).B_KSQ_Betrieb.BackColor = SystemColors.ControlLight

                End Select
            Else
                ' Unit 0 always stays visible, and is disabled when no port is active, so the
                ' screen is never empty. Units 1 to 23 are hidden.
                einzel_uebersicht(i).Enabled = False
                If i <> 0 Then
                    einzel_uebersicht(i).Visible = False
                Else
                    einzel_uebersicht(0).Visible = True
                End If

                ' This colour is set even while the unit is hidden. If the port later becomes
                ' active with a no_data value other than 0 or 1, RosyBrown stays, because the
                ' active branch then sets no background.
                einzel_uebersicht(i).BackColor = Color.RosyBrown
                If i <> 0 Then
                    units(i).Visible = False
                Else
                    ' Unit 0's unit panel is kept visible but disabled, matching its overview
                    ' panel above. The operator sees the slot but cannot use its controls.
                    units(0).Visible = True
                    units(0).Enabled = False
                End If
                ' Only the labels are cleared. The Seriennummer and typnummer arrays are not
                ' changed, and the second pass still sends them to the outputs for inactive units.
                einzel_uebersicht(i).L_Seriennummer.Text = ""
                einzel_uebersicht(i).L_Typnummer.Text = ""
                ' Inactive units also report "True" for the link. Only an active unit with no_data
                ' 1 reports "False".
                For k = 0 To 3
                    HMI_Comverbindung_Unit(k, i) = "True"
                Next


            End If

            ' The first loop visits exactly the 24 indexes 0 to 23, which matches the length of
            ' every array it reads. An array shorter than 24 would throw here, and this part has
            ' no Try around it.
            i += 1
        Loop While i <= 23

        ' Second pass over the same 24 units. Its per-unit and per-channel control arrays are
        ' rebuilt for each unit.
        i = 0

        Do

            ' Every per-channel array built here is indexed by k from 0 to 3. Entry k of one array
            ' and entry k of another therefore always belong to the same channel of unit i.
            Dim b_loschen() As Button = {units(i).B_loeschen1, units(i).B_loeschen2, units(i).B_loeschen3, units(i).B_loeschen4}
            Dim B_anpassen() As Button = {units(i).B_Anpassen_1, units(i).B_Anpassen_2, units(i).B_Anpassen_3, units(i).B_Anpassen_4}
            Dim B_GO1() As Button = {units(i).B_GO_1, units(i).B_GO_2, units(i).B_GO_3, units(i).B_GO_4}
            ' ubersicht_GO and ubersicht_HOPP are the overview copies of B_GO1 and B_HOPP1. The
            ' button blocks at the end always set each pair together, so both panels show the same
            ' GO and skip state.
            Dim ubersicht_GO() As Button = {eine_ubersicht(i).B_Startbutton1, eine_ubersicht(i).B_Startbutton2, eine_ubersicht(i).B_Startbutton3, eine_ubersicht(i).B_Startbutton4}
            Dim B_HOPP1() As Button = {units(i).B_HOPP_1, units(i).B_HOPP_2, units(i).B_HOPP_3, units(i).B_HOPP_4}
            Dim ubersicht_HOPP() As Button = {eine_ubersicht(i).B_Hopp_1, eine_ubersicht(i).B_Hopp_2, eine_ubersicht(i).B_Hopp_3, eine_ubersicht(i).B_Hopp_4}
            ' unit_cb is the only array here whose Checked value this method changes. The others
            ' only get colour, text, enabled or visible state.
            Dim unit_cb() As CheckBox = {units(i).K1, units(i).K2, units(i).K3, units(i).K4}

            ' kanalzustand rows 1 to 4 are the four channels. kanal_zustand re-indexes them 0 to 3
            ' to match k below.
            Dim kanal_zustand() As Integer = {kanalzustand(1, i), kanalzustand(2, i), kanalzustand(3, i), kanalzustand(4, i)}
            ' The contents are the same for every unit, and only the four-entry slice taken below
            ' depends on i. The panels are grouped by unit and then by channel within the unit.
            Dim display() As FlowLayoutPanel = {Diagramme11.i011, Diagramme11.i012, Diagramme11.i013, Diagramme11.i014, Diagramme11.i021, Diagramme11.i022, Diagramme11.i023, Diagramme11.i024, Diagramme11.i031, Diagramme11.i032, Diagramme11.i033, Diagramme11.i034, Diagramme11.i041, Diagramme11.i042, Diagramme11.i043, Diagramme11.i044, Diagramme11.i051, Diagramme11.i052, Diagramme11.i053, Diagramme11.i054, Diagramme11.i061, Diagramme11.i062, Diagramme11.i063, Diagramme11.i064, Diagramme11.i071, Diagramme11.i072, Diagramme11.i073, Diagramme11.i074, Diagramme11.i081, Diagramme11.i082, Diagramme11.i083, Diagramme11.i084, Diagramme11.i091, Diagramme11.i092, Diagramme11.i093, Diagramme11.i094, Diagramme11.i101, Diagramme11.i102, Diagramme11.i103, Diagramme11.i104, Diagramme11.i111, Diagramme11.i112, Diagramme11.i113, Diagramme11.i114, Diagramme11.i121, Diagramme11.i122, Diagramme11.i123, Diagramme11.i124, Diagramme11.i131, Diagramme11.i132, Diagramme11.i133, Diagramme11.i134, Diagramme11.i141, Diagramme11.i142, Diagramme11.i143, Diagramme11.i144, Diagramme11.i151, Diagramme11.i152, Diagramme11.i153, Diagramme11.i154, Diagramme11.i161, Diagramme11.i162, Diagramme11.i163, Diagramme11.i164, Diagramme11.i171, Diagramme11.i172, Diagramme11.i173, Diagramme11.i174, Diagramme11.i181, Diagramme11.i182, Diagramme11.i183, Diagramme11.i184, Diagramme11.i191, Diagramme11.i192, Diagramme11.i193, Diagramme11.i194, Diagramme11.i201, Diagramme11.i202, Diagramme11.i203, Diagramme11.i204, Diagramme11.i211, Diagramme11.i212, Diagramme11.i213, Diagramme11.i214, Diagramme11.i221, Diagramme11.i222, Diagramme11.i223, Diagramme11.i224, Diagramme11.i231, Diagramme11.i232, Diagramme11.i233, Diagramme11.i234, Diagramme11.i241, Diagramme11.i242, Diagramme11.i243, Diagramme11.i244}
        ' Each unit has four panels in display order, display(i*4) to display(i*4+3). For example,
        ' i = 2 gives i031 to i034.
        Dim display1() As FlowLayoutPanel = {display(i * 4), display(i * 4 + 1), display(i * 4 + 2), display(i * 4 + 3)}

        ' Only these four types show the panels for channels 2 to 4. The first channel's panel
        ' visibility is never changed here.
        If typnummer(i) = 1204 Or typnummer(i) = 1210 Or typnummer(i) = 1216 Or typnummer(i) = 1224 Then


            ' The three panels are switched together. For any type not in this list, channels 2 to
            ' 4 are hidden on screen, but their data are still written to the outputs below.
            display1(1).Visible = True : display1(2).Visible = True : display1(3).Visible = True
        Else
            display1(1).Visible = False : display1(2).Visible = False : display1(3).Visible = False

        End If

        ' Restzeit is in seconds. The formatted strings go to the overview and the external
        ' displays, while the raw seconds drive the colour bands.
        Dim restzeit1 As String = sekunden_zu_stunden(Restzeit(1, i))
        ' Each channel's seconds are formatted once per unit here and reused for the overview, the
        ' unit step box and HMI_Zeit. All three therefore show the same text.
        Dim restzeit2 As String = sekunden_zu_stunden(Restzeit(2, i))
        Dim restzeit3 As String = sekunden_zu_stunden(Restzeit(3, i))
        Dim restzeit4 As String = sekunden_zu_stunden(Restzeit(4, i))

        ' restzeit_ubersicht and restzeit_ubersicht2 hold the same four second counts. The first
        ' feeds the colour bands and the second feeds HMI_Restzeit_Sekunden.
        Dim restzeit_ubersicht() As Integer = {Restzeit(1, i), Restzeit(2, i), Restzeit(3, i), Restzeit(4, i)}
        Dim restzeit_vorlauf() As String = {restzeit1, restzeit2, restzeit3, restzeit4}
        Dim restzeit_ubersicht2() As Integer = {Restzeit(1, i), Restzeit(2, i), Restzeit(3, i), Restzeit(4, i)}

        ' unit_label_1 in the button pass is built from the same four B_Label buttons. Status text
        ' written through this array can therefore be overwritten there later in the same tick,
        ' for example with "T" plus an error count.
        Dim unit_label() As Button = {units(i).B_Label_1, units(i).B_Label_2, units(i).B_Label_3, units(i).B_Label_4}
        ' These voltage boxes are filled for every channel before the mode switch. The setpoint
        ' therefore shows in both display modes.
        Dim ubersicht_spannung_set() As TextBox = {einzel_uebersicht(i).TB_Spannung1, einzel_uebersicht(i).TB_Spannung2, einzel_uebersicht(i).TB_Spannung3, einzel_uebersicht(i).TB_Spannung4}
        Dim ubersicht_restzeit() As TextBox = {einzel_uebersicht(i).TB_Restzeit1, einzel_uebersicht(i).TB_Restzeit2, einzel_uebersicht(i).TB_Restzeit3, einzel_uebersicht(i).TB_Restzeit4}
        ' unit_step holds the step text in mode 0 and the formatted remaining time in mode 1. In
        ' external mode 2 its background carries the remaining-time band colour or white.
        Dim unit_step() As TextBox = {units(i).TB_Schritt1, units(i).TB_Schritt2, units(i).TB_Schritt3, units(i).TB_Schritt4}
        Dim unit_Stromplan() As TextBox = {units(i).TB_Stromplan1, units(i).TB_Stromplan2, units(i).TB_Stromplan3, units(i).TB_Stromplan4}
        Dim ubersicht_Stromplan() As TextBox = {einzel_uebersicht(i).TB_Stromplan1, einzel_uebersicht(i).TB_Stromplan2, einzel_uebersicht(i).TB_Stromplan3, einzel_uebersicht(i).TB_Stromplan4}
        Dim ubersicht_strom() As TextBox = {einzel_uebersicht(i).TB_Strom1, einzel_uebersicht(i).TB_Strom2, einzel_uebersicht(i).TB_Strom3, einzel_uebersicht(i).TB_Strom4}

        ' The same unit name appears four times so it can be indexed per channel like the other
        ' HMI arrays.
        Dim unit_bezeichnung() As String = {comport(i).TextBox2.Text, comport(i).TextBox2.Text, comport(i).TextBox2.Text, comport(i).TextBox2.Text}


        ' The cover is hidden for 1204, 1210, 1216 and 1224 and shown for 1225, 1250, 2180 and
        ' 3025. Any other type leaves it as it was.
        Select Case typnummer(i)
            ' Each listed case sets the cover on both the overview and the unit panel, so the two
            ' always agree for a listed type.
            Case 1204
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = False
                units(i).KSQ1225_verdecker.Visible = False
            Case 1210
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = False
                units(i).KSQ1225_verdecker.Visible = False
            Case 1216
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = False
                units(i).KSQ1225_verdecker.Visible = False
            Case 1224
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = False
                units(i).KSQ1225_verdecker.Visible = False
            Case 1225
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = True
                units(i).KSQ1225_verdecker.Visible = True
            Case 1250
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = True
                units(i).KSQ1225_verdecker.Visible = True


            Case 2180
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = True
                units(i).KSQ1225_verdecker.Visible = True

            ' The four types that show the cover are also absent from the panel list above. For
            ' them only channel 1's panel stays as it was, while channels 2 to 4 are hidden.
            Case 3025
                einzel_uebersicht(i).KSQ1225_verdecker.Visible = True
                units(i).KSQ1225_verdecker.Visible = True

        End Select
        ' These thresholds are compared against the remaining seconds in the colour bands below
        ' and are passed unchanged to every display output.
        Display_Com_Port1.HMI_val_gruen = val_gruen
        Display_Com_Port2.HMI_val_gruen = val_gruen
        Display_Com_Port3.HMI_val_gruen = val_gruen
        Display_Com_Port4.HMI_val_gruen = val_gruen
        Display_Com_Port1.HMI_val_orange = val_orange
        Display_Com_Port2.HMI_val_orange = val_orange
        Display_Com_Port3.HMI_val_orange = val_orange
        Display_Com_Port4.HMI_val_orange = val_orange
        Display_Com_Port1.HMI_val_rot = val_rot
        Display_Com_Port2.HMI_val_rot = val_rot
        Display_Com_Port3.HMI_val_rot = val_rot
        Display_Com_Port4.HMI_val_rot = val_rot
        ' k is the channel from 0 to 3. Arrays with channel rows 1 to 4 are read with k + 1.
        ' status_step_pogramm, HMI_Comverbindung_Unit, daten_uebertragen_busy and all output grids
        ' use k directly, so mixing the two schemes would shift data by one channel.
        For k = 0 To 3

            ubersicht_spannung_set(k).Text = CSng(Spannung_set(k + 1, i) / 10).ToString
            ' unit_label_k are the overview's status labels, and unit_label are the unit's status
            ' buttons. Every status branch below writes both, so the two panels carry the same
            ' status text.
            Dim unit_label_k() As Label = {einzel_uebersicht(i).Kanalzustand1, einzel_uebersicht(i).Kanalzustand2, einzel_uebersicht(i).Kanalzustand3, einzel_uebersicht(i).Kanalzustand4}

            ' 0 shows process name, current step and current density per channel. 1 shows order
            ' number, remaining time and current in amperes. Any other value leaves these texts
            ' unchanged.
            Select Case B_Programm_Fertigungsauftrag
                ' The mode value also serves as the index into einzelstatus_label11 and
                ' einzelstatus_label7: case 0 reads entry 0 and case 1 reads entry 1. These
                ' headers are rewritten for each k, which gives the same result each time.
                Case 0
                    einzel_uebersicht(i).Label11.Text = einzelstatus_label11(0)
                    einzel_uebersicht(i).Label7.Text = einzelstatus_label7(0)
                    units(i).Label2.Text = einzelstatus_label7(0)
                    ubersicht_Stromplan(k).Text = Prozessname(k + 1, i)
                    ' Label5 names the unit of the ubersicht_strom column: current density here,
                    ' amperes in mode 1. The header and the values switch together.
                    einzel_uebersicht(i).Label5.Text = "A*dm²"

                    ' Current density is Strom_set divided by flaeche_comport, rounded to two
                    ' places: 1500 / 12 gives 125. The division is done in Single, so an area of 0
                    ' yields infinity or NaN text instead of an exception.
                    ubersicht_strom(k).Text = Math.Round(CSng(Strom_set(k + 1, i)) / CSng(flaeche_comport(k + 1, i)), 2).ToString

                    ' In this mode the box named ubersicht_restzeit holds the step text, not a
                    ' time. The band colours of external mode 2 still apply to it.
                    ubersicht_restzeit(k).Text = Step_aktuell(k + 1, i)
                    unit_step(k).Text = Step_aktuell(k + 1, i)
                    ' unit_Stromplan shows the process name here and the order number in mode 1.
                    ' The same box therefore changes meaning with B_Programm_Fertigungsauftrag.
                    unit_Stromplan(k).Text = Prozessname(k + 1, i)

                Case 1

                    einzel_uebersicht(i).Label11.Text = einzelstatus_label11(1)
                    einzel_uebersicht(i).Label7.Text = einzelstatus_label7(1)
                    units(i).Label2.Text = einzelstatus_label7(1)
                    einzel_uebersicht(i).Label5.Text = "I (A)"
                    ' Strom_set is held in thousandths of the displayed ampere value: 2500 is
                    ' shown as 2.5.
                    ubersicht_strom(k).Text = (Strom_set(k + 1, i) / 1000.0F).ToString

                    ' restzeit_vorlauf already holds strings, so ToString passes the formatted
                    ' time through unchanged, for example the text produced from 3725 seconds.
                    ubersicht_restzeit(k).Text = restzeit_vorlauf(k).ToString
                    ' The Stromplan column keeps its place on the overview but holds the order
                    ' number in this mode, and the unit panel follows at the next lines.
                    ubersicht_Stromplan(k).Text = Auftragsnummer(k + 1, i)
                    unit_step(k).Text = restzeit_vorlauf(k).ToString
                    unit_Stromplan(k).Text = Auftragsnummer(k + 1, i)

            End Select
            ' All four outputs receive the full 24 by 4 grid. HMI_Daten_untere_Grenze and
            ' HMI_Daten_obere_Grenze below set which six units each output covers.
            Try
                ' The outputs get the process name and, just below, the order number, whatever
                ' B_Programm_Fertigungsauftrag is. They therefore always hold both values.
                Display_Com_Port1.HMI_Stromplan(k, i) = Prozessname(k + 1, i)
                Display_Com_Port2.HMI_Stromplan(k, i) = Prozessname(k + 1, i)
                Display_Com_Port3.HMI_Stromplan(k, i) = Prozessname(k + 1, i)
                Display_Com_Port4.HMI_Stromplan(k, i) = Prozessname(k + 1, i)

                Display_Com_Port1.HMI_Fertigungsauftrag(k, i) = Auftragsnummer(k + 1, i)
                Display_Com_Port2.HMI_Fertigungsauftrag(k, i) = Auftragsnummer(k + 1, i)
                Display_Com_Port3.HMI_Fertigungsauftrag(k, i) = Auftragsnummer(k + 1, i)
                Display_Com_Port4.HMI_Fertigungsauftrag(k, i) = Auftragsnummer(k + 1, i)

                ' Current density is computed again for each output with the same formula as the
                ' overview. It is sent in every display mode, not only in mode 0.
                Display_Com_Port1.HMI_Stromdichte(k, i) = Math.Round(CSng(Strom_set(k + 1, i)) / CSng(flaeche_comport(k + 1, i)), 2).ToString

                Display_Com_Port2.HMI_Stromdichte(k, i) = Math.Round(CSng(Strom_set(k + 1, i)) / CSng(flaeche_comport(k + 1, i)), 2).ToString

                Display_Com_Port3.HMI_Stromdichte(k, i) = Math.Round(CSng(Strom_set(k + 1, i)) / CSng(flaeche_comport(k + 1, i)), 2).ToString

                Display_Com_Port4.HMI_Stromdichte(k, i) = Math.Round(CSng(Strom_set(k + 1, i)) / CSng(flaeche_comport(k + 1, i)), 2).ToString

                ' HMI_Strom receives the unscaled setpoint as text, for example "2500", where the
                ' overview in mode 1 shows 2.5.
                Display_Com_Port1.HMI_Strom(k, i) = Strom_set(k + 1, i).ToString

                Display_Com_Port2.HMI_Strom(k, i) = Strom_set(k + 1, i).ToString

                Display_Com_Port3.HMI_Strom(k, i) = Strom_set(k + 1, i).ToString

                Display_Com_Port4.HMI_Strom(k, i) = Strom_set(k + 1, i).ToString

                ' The area is sent unscaled, so an output holds both the current and the area it
                ' needs for the density.
                Display_Com_Port1.HMI_Flaeche(k, i) = flaeche_comport(k + 1, i).ToString

                Display_Com_Port2.HMI_Flaeche(k, i) = flaeche_comport(k + 1, i).ToString

                Display_Com_Port3.HMI_Flaeche(k, i) = flaeche_comport(k + 1, i).ToString

                Display_Com_Port4.HMI_Flaeche(k, i) = flaeche_comport(k + 1, i).ToString

                ' HMI_Zeit gets the formatted time and HMI_Restzeit_Sekunden the raw seconds, so
                ' each output holds both forms of the same remaining time.
                Display_Com_Port1.HMI_Zeit(k, i) = restzeit_vorlauf(k).ToString
                Display_Com_Port2.HMI_Zeit(k, i) = restzeit_vorlauf(k).ToString
                Display_Com_Port3.HMI_Zeit(k, i) = restzeit_vorlauf(k).ToString
                Display_Com_Port4.HMI_Zeit(k, i) = restzeit_vorlauf(k).ToString

                Display_Com_Port1.HMI_Restzeit_Sekunden(k, i) = restzeit_ubersicht2(k).ToString
                Display_Com_Port2.HMI_Restzeit_Sekunden(k, i) = restzeit_ubersicht2(k).ToString
                Display_Com_Port3.HMI_Restzeit_Sekunden(k, i) = restzeit_ubersicht2(k).ToString
                Display_Com_Port4.HMI_Restzeit_Sekunden(k, i) = restzeit_ubersicht2(k).ToString

                ' status_step_pogramm is read with k, not k + 1. Its channel rows start at 0,
                ' unlike Strom_set and Step_aktuell.
                Display_Com_Port1.HMI_status_step_pogramm(k, i) = status_step_pogramm(k, i)
                Display_Com_Port2.HMI_status_step_pogramm(k, i) = status_step_pogramm(k, i)
                Display_Com_Port3.HMI_status_step_pogramm(k, i) = status_step_pogramm(k, i)
                Display_Com_Port4.HMI_status_step_pogramm(k, i) = status_step_pogramm(k, i)

                ' The three quantity arrays use channel rows 1 to 4, like Strom_set, and so are
                ' read with k + 1.
                Display_Com_Port1.HMI_Istmenge_ist(k, i) = positiv_Istmenge_ist(k + 1, i)
                Display_Com_Port2.HMI_Istmenge_ist(k, i) = positiv_Istmenge_ist(k + 1, i)
                Display_Com_Port3.HMI_Istmenge_ist(k, i) = positiv_Istmenge_ist(k + 1, i)
                Display_Com_Port4.HMI_Istmenge_ist(k, i) = positiv_Istmenge_ist(k + 1, i)

                Display_Com_Port1.HMI_Sollmenge_ist(k, i) = positiv_Sollmenge_ist(k + 1, i)
                Display_Com_Port2.HMI_Sollmenge_ist(k, i) = positiv_Sollmenge_ist(k + 1, i)
                Display_Com_Port3.HMI_Sollmenge_ist(k, i) = positiv_Sollmenge_ist(k + 1, i)
                Display_Com_Port4.HMI_Sollmenge_ist(k, i) = positiv_Sollmenge_ist(k + 1, i)

                Display_Com_Port1.HMI_einsatzmenge_ist(k, i) = positiv_einsatzmenge_ist(k + 1, i)
                Display_Com_Port2.HMI_einsatzmenge_ist(k, i) = positiv_einsatzmenge_ist(k + 1, i)
                Display_Com_Port3.HMI_einsatzmenge_ist(k, i) = positiv_einsatzmenge_ist(k + 1, i)
                Display_Com_Port4.HMI_einsatzmenge_ist(k, i) = positiv_einsatzmenge_ist(k + 1, i)

                ' Rows 1 to 4 of Step_aktuell give the step text sent here. The step number comes
                ' from the rows just below.
                Display_Com_Port1.HMI_step_aktuell(k, i) = Step_aktuell(k + 1, i)
                Display_Com_Port2.HMI_step_aktuell(k, i) = Step_aktuell(k + 1, i)
                Display_Com_Port3.HMI_step_aktuell(k, i) = Step_aktuell(k + 1, i)
                Display_Com_Port4.HMI_step_aktuell(k, i) = Step_aktuell(k + 1, i)

                ' Rows 5 to 8 of Step_aktuell hold the step number for channels 0 to 3, and rows 1
                ' to 4 hold the step text. The same step number drives the HOPP and adjust buttons
                ' further down.
                Display_Com_Port1.HMI_step_aktuell_nummer(k, i) = Step_aktuell(k + 5, i)
                Display_Com_Port2.HMI_step_aktuell_nummer(k, i) = Step_aktuell(k + 5, i)
                Display_Com_Port3.HMI_step_aktuell_nummer(k, i) = Step_aktuell(k + 5, i)
                Display_Com_Port4.HMI_step_aktuell_nummer(k, i) = Step_aktuell(k + 5, i)

                ' The mode and production type are per unit, so all four channel entries of a unit
                ' receive the same value.
                Display_Com_Port1.HMI_externe_Steuerung(k, i) = Externe_Steuerung(i)
                Display_Com_Port2.HMI_externe_Steuerung(k, i) = Externe_Steuerung(i)
                Display_Com_Port3.HMI_externe_Steuerung(k, i) = Externe_Steuerung(i)
                Display_Com_Port4.HMI_externe_Steuerung(k, i) = Externe_Steuerung(i)

                Display_Com_Port1.HMI_KSQproduction_art(k, i) = HMI_KSQproduction_art(i)
                Display_Com_Port2.HMI_KSQproduction_art(k, i) = HMI_KSQproduction_art(i)
                Display_Com_Port3.HMI_KSQproduction_art(k, i) = HMI_KSQproduction_art(i)
                Display_Com_Port4.HMI_KSQproduction_art(k, i) = HMI_KSQproduction_art(i)

                ' The busy state is copied here, inside the channel loop, before the button pass
                ' resets states 2 to 4 to 0. The outputs therefore see the non-zero state in the
                ' tick it is shown.
                Display_Com_Port1.HMI_daten_uebertragen_busy(k, i) = comport(i).daten_uebertragen_busy(k)
                Display_Com_Port2.HMI_daten_uebertragen_busy(k, i) = comport(i).daten_uebertragen_busy(k)
                Display_Com_Port3.HMI_daten_uebertragen_busy(k, i) = comport(i).daten_uebertragen_busy(k)
                Display_Com_Port4.HMI_daten_uebertragen_busy(k, i) = comport(i).daten_uebertragen_busy(k)

                ' This forwards the link strings from the first pass, which always finishes before
                ' this copy.
                Display_Com_Port1.HMI_Comverbindung_Unit(k, i) = HMI_Comverbindung_Unit(k, i)
                Display_Com_Port2.HMI_Comverbindung_Unit(k, i) = HMI_Comverbindung_Unit(k, i)
                Display_Com_Port3.HMI_Comverbindung_Unit(k, i) = HMI_Comverbindung_Unit(k, i)
                Display_Com_Port4.HMI_Comverbindung_Unit(k, i) = HMI_Comverbindung_Unit(k, i)

                Display_Com_Port1.HMI_Gleichrichter_seriennummer(k, i) = Seriennummer(i)
                Display_Com_Port2.HMI_Gleichrichter_seriennummer(k, i) = Seriennummer(i)
                Display_Com_Port3.HMI_Gleichrichter_seriennummer(k, i) = Seriennummer(i)
                Display_Com_Port4.HMI_Gleichrichter_seriennummer(k, i) = Seriennummer(i)

                ' The voltage goes out in tenths, for example 245, where the overview shows 24.5.
                Display_Com_Port1.HMI_Spannung(k, i) = Spannung_set(k + 1, i)
                Display_Com_Port2.HMI_Spannung(k, i) = Spannung_set(k + 1, i)
                Display_Com_Port3.HMI_Spannung(k, i) = Spannung_set(k + 1, i)
                Display_Com_Port4.HMI_Spannung(k, i) = Spannung_set(k + 1, i)

                Display_Com_Port1.HMI_Gleichrichter_Typ(k, i) = typnummer(i)
                Display_Com_Port2.HMI_Gleichrichter_Typ(k, i) = typnummer(i)
                Display_Com_Port3.HMI_Gleichrichter_Typ(k, i) = typnummer(i)
                Display_Com_Port4.HMI_Gleichrichter_Typ(k, i) = typnummer(i)

                ' kanal_zustand(k) is kanalzustand(k + 1, i), so the outputs receive the same
                ' channel state that picks the label colours below.
                Display_Com_Port1.HMI_kanalzustand_ist(k, i) = kanal_zustand(k)
                Display_Com_Port2.HMI_kanalzustand_ist(k, i) = kanal_zustand(k)
                Display_Com_Port3.HMI_kanalzustand_ist(k, i) = kanal_zustand(k)
                Display_Com_Port4.HMI_kanalzustand_ist(k, i) = kanal_zustand(k)

                ' unit_bezeichnung holds one name four times, so every channel entry of a unit
                ' carries the unit name.
                Display_Com_Port1.HMI_Unit_bezeichnung(k, i) = unit_bezeichnung(k)
                Display_Com_Port2.HMI_Unit_bezeichnung(k, i) = unit_bezeichnung(k)
                Display_Com_Port3.HMI_Unit_bezeichnung(k, i) = unit_bezeichnung(k)
                Display_Com_Port4.HMI_Unit_bezeichnung(k, i) = unit_bezeichnung(k)

                ' The process-editor fields are the same for every unit and channel, so they are
                ' rewritten on every k and i.
                Dim display_comport() As Display_Com_Port = {Display_Com_Port1, Display_Com_Port2, Display_Com_Port3, Display_Com_Port4}
                ' The editor fields are read from the Prozsseditor2 text boxes on every tick. The
                ' outputs therefore follow whatever those boxes hold when the timer fires.
                For m = 0 To 3
                    display_comport(m).HMI_PE_Fertigungsauftrag = Prozsseditor2.TB_Fertigungsauftrag.Text
                    display_comport(m).HMI_PE_Stromplan = Prozsseditor2.TB_Stromplan.Text
                    display_comport(m).HMI_PE_Sollmenge = Prozsseditor2.KSQ_P_TB_Sollmenge.Text
                    display_comport(m).HMI_PE_istmenge = Prozsseditor2.KSQ_P_TB_Istmenge.Text
                    display_comport(m).HMI_PE_einsatzmenge = Prozsseditor2.KSQ_P_TB_Einsatzmenge.Text

                Next
                ' Units 0–5, 6–11, 12–17 and 18–23 go to outputs 1 to 4 respectively, six units
                ' each.
                Display_Com_Port1.HMI_Daten_untere_Grenze = 0 : Display_Com_Port1.HMI_Daten_obere_Grenze = 5
                ' These unit ranges are the same constants on every write. Only the last write
                ' before the outputs use the fields matters.
                Display_Com_Port2.HMI_Daten_untere_Grenze = 6 : Display_Com_Port2.HMI_Daten_obere_Grenze = 11
                Display_Com_Port3.HMI_Daten_untere_Grenze = 12 : Display_Com_Port3.HMI_Daten_obere_Grenze = 17
                Display_Com_Port4.HMI_Daten_untere_Grenze = 18 : Display_Com_Port4.HMI_Daten_obere_Grenze = 23

            Catch ex As Exception
                ' A failure while filling the outputs shows a message box with the stack trace,
                ' then processing continues with the channel colours below. The same message is
                ' shown only once, so a lasting fault does not open a new box on every tick.
                Static letzte_meldung As String
                ' letzte_meldung is Static, so it keeps its value across ticks, units and
                ' channels. A different message in between makes the first one show again when it
                ' comes back.
                If ex.Message = letzte_meldung Then Exit Try
                letzte_meldung = ex.Message
                ' Passing True asks for file and line information in the trace where symbols are
                ' available.
                Dim trace = New System.Diagnostics.StackTrace(ex, True)
                MessageBox.Show(trace.ToString & vbNewLine & "-/-" & ex.Message)

            End Try

            ' Modes 0 and 1 map the channel state straight to label text and colour. Mode 2 first
            ' checks the program step status and uses the channel state only for step status 0 and
            ' 4. Any other value leaves labels and colours as they were.
            Select Case Externe_Steuerung(i)
                ' The mode 0 and mode 1 branches give the same result for every channel state. A
                ' change to one needs the same change in the other to keep the modes alike.
                Case 0


                    Select Case kanal_zustand(k)
                        ' State 0 hides both status labels but still writes their text and colour.
                        ' Channel states outside 0 to 4 match no case and change nothing.
                        Case 0
                            unit_label_k(k).Visible = False
                            ' Entries 15 to 23 of labels hold the status texts, and these indexes
                            ' are fixed throughout this method.
                            unit_label_k(k).Text = labels(15) ' freigegeben
                            unit_label_k(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = SystemColors.ControlLight
                            unit_label(k).Visible = False
                            unit_label(k).Text = labels(15) ' freigegeben
                            unit_label(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = SystemColors.ControlLight
                        ' States 1 and 2 colour the label and the channel panel red. States 3 and
                        ' 4 use ControlLight, so only faults stand out on the diagram.
                        Case 1
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(16) ' Fehler gesperrt
                            unit_label_k(k).BackColor = Color.Red
                            display1(k).BackColor = Color.Red
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(16) ' Fehler gesperrt
                            unit_label(k).BackColor = Color.Red

                        Case 2
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(17) ' Grundüberwachungsfehler grundsätzlich
                            unit_label_k(k).BackColor = Color.Red
                            display1(k).BackColor = Color.Red
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(17) ' Grundüberwachungsfehler grundsätzlich
                            unit_label(k).BackColor = Color.Red

                        Case 3
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(18) ' freigegeben aber gesperrt
                            unit_label_k(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = SystemColors.ControlLight
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(18) ' freigegeben aber gesperrt
                            unit_label(k).BackColor = SystemColors.ControlLight
                        Case 4
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(19) ' gesperrt gewartet
                            unit_label_k(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = SystemColors.ControlLight
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(19) ' gesperrt gewartet
                            unit_label(k).BackColor = SystemColors.ControlLight

                    End Select
                Case 1

                    Select Case kanal_zustand(k)
                        Case 0
                            unit_label_k(k).Visible = False
                            unit_label_k(k).Text = labels(15) ' freigegeben
                            unit_label_k(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = SystemColors.ControlLight
                            unit_label(k).Visible = False
                            unit_label(k).Text = labels(15) ' freigegeben
                            unit_label(k).BackColor = SystemColors.ControlLight
                        Case 1
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(16) ' Fehler gesperrt
                            unit_label_k(k).BackColor = Color.Red
                            display1(k).BackColor = Color.Red
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(16) ' Fehler gesperrt
                            unit_label(k).BackColor = Color.Red

                        Case 2
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(17) ' Grundüberwachungsfehler grundsätzlich
                            unit_label_k(k).BackColor = Color.Red
                            display1(k).BackColor = Color.Red
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(17) ' Grundüberwachungsfehler grundsätzlich
                            unit_label(k).BackColor = Color.Red

                        Case 3
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(18) ' freigegeben aber gesperrt
                            unit_label_k(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = SystemColors.ControlLight
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(18) ' freigegeben aber gesperrt
                            unit_label(k).BackColor = SystemColors.ControlLight
                        Case 4
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(19) ' gesperrt gewartet
                            unit_label_k(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = SystemColors.ControlLight
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(19) ' gesperrt gewartet
                            unit_label(k).BackColor = SystemColors.ControlLight

                    End Select

                ' In external mode 2 the step status comes first. Its values 0 and 4 then select
                ' by channel state, while 1 to 3 set fixed texts. Step status values outside 0 to
                ' 4 change nothing.
                Case 2

                    Select Case status_step_pogramm(k, i)


                        Case 0
                            Select Case kanal_zustand(k)

                                Case 0
                                    ' For KSQproduction_art 4, a released channel keeps its
                                    ' previous labels and colours.
                                    If KSQproduction_art(i) = 4 Then
                                    Else
                                        ' Only visibility changes for the labels here. Their text
                                        ' keeps whatever a previous tick or branch wrote.
                                        unit_label_k(k).Visible = False ' freigegeben
                                        unit_label(k).Visible = False
                                        ' If anything in the band check throws, the remaining
                                        ' colour writes for this channel are skipped silently and
                                        ' the boxes keep their previous colours.
                                        Try


                                            ' Remaining-time bands are checked top down and the
                                            ' first match wins: above val_gruen, then val_orange
                                            ' to val_gruen, then val_rot to val_orange, then 0 to
                                            ' val_rot. With 600, 300 and 60, both 450 and 300 fall
                                            ' in the second band and 30 in the last. Negative
                                            ' times match no band and keep the old colour. The
                                            ' bands assume val_gruen >= val_orange >= val_rot.
                                            If restzeit_ubersicht(k) > val_gruen Then 'wasserblau

                                                ' In this band the same colour goes to the
                                                ' remaining-time box, the step box and the channel
                                                ' panel, so all three show it together.
                                                ubersicht_restzeit(k).BackColor = Color.FromArgb(0, 102, 255)

                                                unit_step(k).BackColor = Color.FromArgb(0, 102, 255)
                                                display1(k).BackColor = Color.FromArgb(0, 102, 255)

                                            ElseIf restzeit_ubersicht(k) <= val_gruen And restzeit_ubersicht(k) >= val_orange Then

                                                ubersicht_restzeit(k).BackColor = Color.FromArgb(17, 153, 170)
                                                unit_step(k).BackColor = Color.FromArgb(17, 153, 170)

                                                display1(k).BackColor = Color.FromArgb(17, 153, 170)

                                            ElseIf restzeit_ubersicht(k) <= val_orange And restzeit_ubersicht(k) >= val_rot Then

                                                ubersicht_restzeit(k).BackColor = Color.FromArgb(34, 204, 85)
                                                unit_step(k).BackColor = Color.FromArgb(34, 204, 85)

                                                display1(k).BackColor = Color.FromArgb(34, 204, 85)
                                            ElseIf restzeit_ubersicht(k) <= val_rot And restzeit_ubersicht(k) >= 0 Then

                                                ubersicht_restzeit(k).BackColor = Color.FromArgb(51, 255, 0)
                                                unit_step(k).BackColor = Color.FromArgb(51, 255, 0)
                                                display1(k).BackColor = Color.FromArgb(34, 204, 85)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    End If

                                ' Channel states 1 to 4 under step status 0 set the labels but
                                ' leave the remaining-time and step boxes alone. Those boxes keep
                                ' the band colour from the last tick the channel was in state 0.
                                Case 1
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(16) ' Fehler gesperrt
                                    unit_label_k(k).BackColor = Color.Red
                                    display1(k).BackColor = Color.Red
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(16) ' Fehler gesperrt
                                    unit_label(k).BackColor = Color.Red

                                Case 2
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(17) ' Grundüberwachungsfehler grundsätzlich
                                    unit_label_k(k).BackColor = Color.Red
                                    display1(k).BackColor = Color.Red ' Grundüberwachungsfehler grundsätzlich
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(17)
                                    unit_label(k).BackColor = Color.Red

                                Case 3
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(18) ' freigegeben aber gesperrt
                                    unit_label_k(k).BackColor = SystemColors.ControlLight
                                    display1(k).BackColor = SystemColors.ControlLight
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(18) ' freigegeben aber gesperrt
                                    unit_label(k).BackColor = SystemColors.ControlLight

                                Case 4
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(19) ' gesperrt gewartet
                                    unit_label_k(k).BackColor = SystemColors.ControlLight
                                    display1(k).BackColor = SystemColors.ControlLight
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(19) ' gesperrt gewartet
                                    unit_label(k).BackColor = SystemColors.ControlLight
                            End Select
                        ' Step status 1 to 3 set the label text regardless of the channel state.
                        ' The remaining-time boxes are reset to white so a band colour from status
                        ' 0 does not stay.
                        Case 1

                            ' For Transmit the label stays ControlLight while the channel panel
                            ' turns gold. The panel colour is what marks this status on the
                            ' diagram.
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(20) ' Transmit

                            unit_label_k(k).BackColor = SystemColors.ControlLight
                            display1(k).BackColor = Color.Gold
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(20) ' Transmit
                            unit_label(k).BackColor = SystemColors.ControlLight
                            ubersicht_restzeit(k).BackColor = Color.White
                            unit_step(k).BackColor = Color.White
                        Case 2

                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(21) 'D
                            ' For step status 2 the labels turn YellowGreen and the panel Lime,
                            ' unlike status 0, which draws the remaining-time bands.
                            unit_label_k(k).BackColor = Color.YellowGreen
                            display1(k).BackColor = Color.Lime
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(21) 'D
                            unit_label(k).BackColor = Color.YellowGreen
                            ubersicht_restzeit(k).BackColor = Color.White
                            unit_step(k).BackColor = Color.White
                        Case 3
                            ' Step status 3 shows labels(22) on both labels and leaves the panel
                            ' at the system control colour.
                            unit_label_k(k).Visible = True
                            unit_label_k(k).Text = labels(22)
                            unit_label_k(k).BackColor = SystemColors.Control
                            display1(k).BackColor = SystemColors.Control
                            unit_label(k).Visible = True
                            unit_label(k).Text = labels(22)
                            unit_label(k).BackColor = SystemColors.ControlLight
                            ubersicht_restzeit(k).BackColor = Color.White
                            unit_step(k).BackColor = Color.White
                        ' The white reset runs before the channel-state check, so it applies to
                        ' every channel state under step status 4.
                        Case 4
                            ubersicht_restzeit(k).BackColor = Color.White
                            unit_step(k).BackColor = Color.White
                            Select Case kanal_zustand(k)
                                Case 0
                                    unit_label_k(k).Visible = True
                                    ' labels(23) is written only here, under step status 4 with
                                    ' channel state 0.
                                    unit_label_k(k).Text = labels(23) ' Rampe geht hoch
                                    unit_label_k(k).BackColor = Color.Yellow
                                    display1(k).BackColor = Color.Yellow ' Rampe geht hoch
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(23)
                                    unit_label(k).BackColor = Color.Yellow

                                Case 1
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(16) ' Fehler gesperrt
                                    unit_label_k(k).BackColor = Color.Red
                                    display1(k).BackColor = Color.Red
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(16) ' Fehler gesperrt
                                    unit_label(k).BackColor = Color.Red

                                Case 2
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(17) ' Grundüberwachungsfehler grundsätzlich
                                    unit_label_k(k).BackColor = Color.Red
                                    display1(k).BackColor = Color.Red ' Grundüberwachungsfehler grundsätzlich
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(17)
                                    unit_label(k).BackColor = Color.Red

                                Case 3
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(18) ' freigegeben aber gesperrt
                                    unit_label_k(k).BackColor = SystemColors.ControlLight
                                    display1(k).BackColor = SystemColors.ControlLight
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(18) ' freigegeben aber gesperrt
                                    unit_label(k).BackColor = SystemColors.ControlLight

                                Case 4
                                    unit_label_k(k).Visible = True
                                    unit_label_k(k).Text = labels(19) ' gesperrt gewartet
                                    unit_label_k(k).BackColor = SystemColors.ControlLight
                                    display1(k).BackColor = SystemColors.ControlLight
                                    unit_label(k).Visible = True
                                    unit_label(k).Text = labels(19) ' gesperrt gewartet
                                    unit_label(k).BackColor = SystemColors.ControlLight

                            End Select
                    End Select


            End Select

        Next

        ' Button pass. KSQproduction_art 0 and 2 share this block and always hide the adjust
        ' buttons. 1 is handled below with step-dependent buttons, and other values leave all
        ' buttons untouched.
        If KSQproduction_art(i) = 0 Or KSQproduction_art(i) = 2 Then
            ' unit_label_1 holds the same buttons as unit_label. Writes here happen after the
            ' channel loop and override the status text for that channel.
            Dim unit_label1() As Button = {units(i).B_Label_1, units(i).B_Label_2, units(i).B_Label_3, units(i).B_Label_4}

            For k = 0 To 3

                ' In this block the adjust buttons are hidden first for every channel, before any
                ' busy or step state is checked, so nothing below can leave them shown.
                B_anpassen(k).Enabled = False
                B_anpassen(k).Visible = False
                ' Busy state 1 is not reset here. It is shown, B_senden is re-enabled and the
                ' channel is unchecked on every tick until other code changes the value.
                If comport(i).daten_uebertragen_busy(k) = 1 Then
                    ' Busy state 1 changes the enabled state, colour and text but not visibility.
                    ' Whether "T" shows therefore depends on the visibility the status branch set
                    ' earlier in this tick.
                    unit_label1(k).Enabled = True
                    unit_label1(k).BackColor = SystemColors.Control
                    ' The text is "T" followed by the channel's Uebertragungsfehler value, for
                    ' example "T3" when that value is 3.
                    unit_label1(k).Text = "T" & comport(i).Uebertragungsfehler(k).ToString
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    Prozsseditor2.B_senden.Enabled = True
                    unit_cb(k).Checked = False
                End If
                ' Busy states 2, 3 and 4 are shown once and then reset to 0 here. The 0 block
                ' below then runs in the same tick and sets the GO, delete and checkbox state from
                ' status_step_pogramm.
                If comport(i).daten_uebertragen_busy(k) = 2 Then
                    ' State 2 writes "D" and red but hides the button. The visible effect in this
                    ' tick comes from the 0 block, which then runs for this channel.
                    unit_label1(k).Enabled = True
                    unit_label1(k).Visible = False
                    unit_label1(k).BackColor = Color.Red
                    unit_label1(k).Text = "D"
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    comport(i).daten_uebertragen_busy(k) = 0

                End If
                If comport(i).daten_uebertragen_busy(k) = 3 Then
                    unit_label1(k).Enabled = False
                    unit_label1(k).Visible = False
                    unit_label1(k).BackColor = Color.Yellow
                    ' The count is appended as in state 1, for example "V2", though the button is
                    ' hidden in this state.
                    unit_label1(k).Text = "V" & comport(i).Uebertragungsfehler(k).ToString
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    comport(i).daten_uebertragen_busy(k) = 0
                End If
                ' State 4 re-enables B_senden, as state 1 does. States 2 and 3 leave that button
                ' as it is.
                If comport(i).daten_uebertragen_busy(k) = 4 Then
                    unit_label1(k).Enabled = False
                    unit_label1(k).Visible = False
                    unit_label1(k).BackColor = Color.Red
                    unit_label1(k).Text = "F"
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    comport(i).daten_uebertragen_busy(k) = 0
                    Prozsseditor2.B_senden.Enabled = True
                End If
                ' With no transfer pending, status_step_pogramm decides the buttons: 0 running, 1
                ' Transmit, 2 D, 3 XX, 4 ready with GO. Delete is offered for 1, 2 and 4, and the
                ' channel checkbox is enabled only for 0 and 3.
                If comport(i).daten_uebertragen_busy(k) = 0 Then
                    ' The status tests are separate Ifs on one value, so exactly one runs for
                    ' statuses 0 to 4 and none for other values, which leave every button
                    ' unchanged.
                    If status_step_pogramm(k, i) = 0 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = False
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = False
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        B_GO1(k).BackColor = Color.FromArgb(34, 204, 85)
                        B_GO1(k).Text = "Läuft"


                        ubersicht_GO(k).BackColor = Color.FromArgb(34, 204, 85)

                        ubersicht_GO(k).Text = "Läuft"


                        ' While running, the delete button is hidden and disabled and the channel
                        ' checkbox is enabled.
                        b_loschen(k).Enabled = False
                        b_loschen(k).Visible = False
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        unit_cb(k).Enabled = True
                        B_HOPP1(k).Visible = False
                        ubersicht_HOPP(k).Visible = False

                    End If

                    ' Transmit hides GO but offers delete and locks the channel checkbox.
                    If status_step_pogramm(k, i) = 1 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = False
                        B_GO1(k).BackColor = SystemColors.ControlDark
                        B_GO1(k).Text = "Transmit"
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = False
                        ubersicht_GO(k).BackColor = SystemColors.ControlDark
                        ubersicht_GO(k).Text = "Transmit"
                        B_HOPP1(k).Visible = False
                        ubersicht_HOPP(k).Visible = False
                        b_loschen(k).Enabled = True
                        b_loschen(k).Visible = True
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        unit_cb(k).Enabled = False

                    End If

                    If status_step_pogramm(k, i) = 2 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = False
                        B_GO1(k).BackColor = Color.FromArgb(51, 255, 0)
                        B_GO1(k).Text = "D"
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = False
                        ubersicht_GO(k).BackColor = Color.FromArgb(51, 255, 0)
                        ubersicht_GO(k).Text = "D"
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        b_loschen(k).Enabled = True
                        b_loschen(k).Visible = True
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        unit_cb(k).Enabled = False
                    End If


                    ' Status 3 is the only status that shows GO without enabling it. The "XX"
                    ' button is visible but cannot be pressed.
                    If status_step_pogramm(k, i) = 3 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = True
                        B_GO1(k).BackColor = SystemColors.Control

                        B_GO1(k).Text = "XX"
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = True
                        ubersicht_GO(k).BackColor = SystemColors.Control

                        ubersicht_GO(k).Text = "XX"
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        b_loschen(k).Enabled = False
                        b_loschen(k).Visible = False
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        unit_cb(k).Enabled = True
                    End If

                    ' Status 4 is the only status that enables GO on both panels, and it offers
                    ' delete alongside.
                    If status_step_pogramm(k, i) = 4 Then
                        B_GO1(k).Enabled = True
                        B_GO1(k).Visible = True
                        B_GO1(k).BackColor = Color.FromArgb(0, 102, 255)
                        B_GO1(k).Text = "GO"
                        ubersicht_GO(k).Enabled = True
                        ubersicht_GO(k).Visible = True
                        ubersicht_GO(k).BackColor = Color.FromArgb(0, 102, 255)
                        ubersicht_GO(k).Text = "GO"
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        b_loschen(k).Enabled = True
                        b_loschen(k).Visible = True
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        ' Throughout this block the checkbox is locked whenever delete is offered,
                        ' and enabled whenever delete is hidden.
                        unit_cb(k).Enabled = False
                    End If

                End If
            Next

        End If

        ' Same busy-state handling as above, with the adjust buttons handled as well. Status 4
        ' additionally sets the skip and adjust buttons from the step number.
        If KSQproduction_art(i) = 1 Then
            ' This block repeats the busy handling above but also sets the adjust buttons per
            ' state. Busy state 4 does not touch them, and after its reset the 0 block sets them.
            Dim unit_label1() As Button = {units(i).B_Label_1, units(i).B_Label_2, units(i).B_Label_3, units(i).B_Label_4}
            For k = 0 To 3

                If comport(i).daten_uebertragen_busy(k) = 1 Then
                    unit_label1(k).Enabled = True
                    unit_label1(k).BackColor = SystemColors.Control
                    unit_label1(k).Text = "T" & comport(i).Uebertragungsfehler(k).ToString
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    Prozsseditor2.B_senden.Enabled = True
                    unit_cb(k).Checked = False
                    B_anpassen(k).Enabled = False
                    B_anpassen(k).Visible = False
                End If
                If comport(i).daten_uebertragen_busy(k) = 2 Then
                    unit_label1(k).Enabled = True
                    unit_label1(k).Visible = False
                    unit_label1(k).BackColor = Color.Red
                    unit_label1(k).Text = "D"
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    comport(i).daten_uebertragen_busy(k) = 0
                    B_anpassen(k).Enabled = False
                    B_anpassen(k).Visible = False

                End If
                If comport(i).daten_uebertragen_busy(k) = 3 Then
                    unit_label1(k).Enabled = False
                    unit_label1(k).Visible = False
                    unit_label1(k).BackColor = Color.Yellow
                    unit_label1(k).Text = "V" & comport(i).Uebertragungsfehler(k).ToString
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    comport(i).daten_uebertragen_busy(k) = 0
                    B_anpassen(k).Enabled = False
                    B_anpassen(k).Visible = False
                End If
                If comport(i).daten_uebertragen_busy(k) = 4 Then
                    unit_label1(k).Enabled = False
                    unit_label1(k).Visible = False
                    unit_label1(k).BackColor = Color.Red
                    unit_label1(k).Text = "F"
                    B_GO1(k).Visible = False
                    ubersicht_GO(k).Visible = False
                    ubersicht_HOPP(k).Visible = False
                    B_HOPP1(k).Visible = False
                    comport(i).daten_uebertragen_busy(k) = 0
                    Prozsseditor2.B_senden.Enabled = True
                End If
                If comport(i).daten_uebertragen_busy(k) = 0 Then
                    ' Status 0 hides the adjust buttons, and so do statuses 1 to 3. Only status 4
                    ' can show them, and only through the step-number check below.
                    If status_step_pogramm(k, i) = 0 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = False
                        B_GO1(k).BackColor = Color.FromArgb(34, 204, 85)
                        B_GO1(k).Text = "Läuft"
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = False
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        ubersicht_GO(k).BackColor = Color.FromArgb(34, 204, 85)
                        ubersicht_GO(k).Text = "Läuft"
                        b_loschen(k).Enabled = False
                        b_loschen(k).Visible = False
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        unit_cb(k).Enabled = True
                        B_anpassen(k).Enabled = False
                        B_anpassen(k).Visible = False

                    End If

                    If status_step_pogramm(k, i) = 1 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = False
                        B_GO1(k).BackColor = SystemColors.ControlDark
                        B_GO1(k).Text = "Transmit"
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = False
                        ubersicht_GO(k).BackColor = SystemColors.ControlDark
                        ubersicht_GO(k).Text = "Transmit"
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        b_loschen(k).Enabled = True
                        b_loschen(k).Visible = True
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        B_anpassen(k).Enabled = False
                        B_anpassen(k).Visible = False
                        unit_cb(k).Enabled = False
                    End If

                    If status_step_pogramm(k, i) = 2 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = False
                        B_GO1(k).BackColor = Color.FromArgb(51, 255, 0)
                        B_GO1(k).Text = "D"
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = False
                        ubersicht_GO(k).BackColor = Color.FromArgb(51, 255, 0)
                        ubersicht_GO(k).Text = "D"
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        b_loschen(k).Enabled = True
                        b_loschen(k).Visible = True
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        B_anpassen(k).Enabled = False
                        B_anpassen(k).Visible = False
                        unit_cb(k).Enabled = False
                    End If


                    If status_step_pogramm(k, i) = 3 Then
                        B_GO1(k).Enabled = False
                        B_GO1(k).Visible = True
                        B_GO1(k).BackColor = SystemColors.Control

                        B_GO1(k).Text = "XX"
                        ubersicht_GO(k).Enabled = False
                        ubersicht_GO(k).Visible = True
                        ubersicht_GO(k).BackColor = SystemColors.Control

                        ubersicht_GO(k).Text = "XX"
                        ubersicht_HOPP(k).Visible = False
                        B_HOPP1(k).Visible = False
                        b_loschen(k).Enabled = False
                        b_loschen(k).Visible = False
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        B_anpassen(k).Enabled = False
                        B_anpassen(k).Visible = False
                        unit_cb(k).Enabled = True

                    End If

                    ' The GO settings for status 4 are the same as in the block above. Only the
                    ' step-number handling that follows differs.
                    If status_step_pogramm(k, i) = 4 Then
                        B_GO1(k).Enabled = True
                        B_GO1(k).Visible = True
                        B_GO1(k).BackColor = Color.FromArgb(0, 102, 255)
                        B_GO1(k).Text = "GO"
                        ubersicht_GO(k).Enabled = True
                        ubersicht_GO(k).Visible = True
                        ubersicht_GO(k).BackColor = Color.FromArgb(0, 102, 255)
                        ubersicht_GO(k).Text = "GO"
                        B_GO1(k).Enabled = True
                        B_GO1(k).Visible = True
                        B_GO1(k).BackColor = Color.FromArgb(0, 102, 255)
                        B_GO1(k).Text = "GO"
                        ubersicht_GO(k).Enabled = True
                        ubersicht_GO(k).Visible = True
                        ubersicht_GO(k).BackColor = Color.FromArgb(0, 102, 255)
                        ubersicht_GO(k).Text = "GO"

                        ' Step numbers are compared as text, so only these exact strings match.
                        ' 210 enables adjust, 310 shows the skip button ">>>", and 320 shows "ST+"
                        ' and enables adjust. For any other step number the HOPP and adjust
                        ' buttons keep their current state.
                        Select Case Step_aktuell(k + 5, i)
                            ' "210" enables adjust but does not touch the HOPP buttons. With busy
                            ' 0 they keep the state from an earlier tick.
                            Case "210"


                                B_anpassen(k).Enabled = True
                                B_anpassen(k).Visible = True
                            ' "310" shows the skip buttons on both panels and hides adjust, the
                            ' only step number here that turns adjust off.
                            Case "310"
                                ubersicht_HOPP(k).Visible = True
                                ubersicht_HOPP(k).Text = ">>>"
                                ubersicht_HOPP(k).BackColor = Color.FromArgb(34, 204, 85)

                                B_HOPP1(k).Visible = True
                                B_HOPP1(k).Text = ">>>"
                                B_HOPP1(k).BackColor = Color.FromArgb(34, 204, 85)
                                B_anpassen(k).Enabled = False
                                B_anpassen(k).Visible = False
                            ' "320" is the only step number that shows both the skip buttons and
                            ' the adjust button.
                            Case "320"
                                ubersicht_HOPP(k).Visible = True
                                ubersicht_HOPP(k).Text = "ST+"
                                B_HOPP1(k).Visible = True
                                B_HOPP1(k).Text = "ST+"
                                ubersicht_HOPP(k).BackColor = Color.FromArgb(34, 204, 85)
                                B_HOPP1(k).BackColor = Color.FromArgb(34, 204, 85)
                                B_anpassen(k).Enabled = True
                                B_anpassen(k).Visible = True
                        End Select

                        ' Delete is offered and the checkbox locked after the step check, so this
                        ' holds for every step number under status 4.
                        b_loschen(k).Enabled = True
                        b_loschen(k).Visible = True
                        b_loschen(k).BackColor = Color.Red
                        b_loschen(k).Text = ""
                        unit_cb(k).Enabled = False

                    End If
                End If

            Next

        End If
        ' The outer Do loop closes the second pass and ends after unit 23.
        i += 1

    Loop While i <= 23
    End Sub

End Class

Imports System.IO.Ports
Imports System.Text
Imports System.Threading.Timer
Imports comport3
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Text.PrivateFontCollection
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Data.SQLite
Imports System.Math
Imports WindowsApplication1.Form1

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the picked unit, then redraws through zeitfenster using the period currently chosen
    ''' in CB_Diagramm_Zeitraum.
    ''' </summary>
    Private Sub a_geclick(A_aktiv As Integer) Handles Diagramme11.A_aktiv

        ' The unit index is stored before zeitfenster runs, so anything that call reads from
        ' diagramm_gewaelt already sees the newly picked unit rather than the previous one.
        diagramm_gewaelt = A_aktiv
        ' The period index is passed through unchanged, so an empty selection arrives as -1. The
        ' empty string and EventArgs.Empty fill the sender and event argument slots, so
        ' zeitfenster runs the same way as when the period list raises it itself.
        zeitfenster(Diagramme11.CB_Diagramm_Zeitraum.SelectedIndex, "", System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Copies one unit's stored values into the Diagramme11 controls. Each Select with no Case Else
    ''' leaves that control as it was for any unlisted value.
    ''' </summary>
    Private Sub diagramme_zeichnen()
        ' The per-unit arrays are indexed with this value throughout. For channel arrays it is the
        ' second index, and the first index is the channel number.
        Dim diag1_1_abgespeichert As Integer
        ' Loop counter over the four channel boxes, running from 0 to 3.
        Dim taste As Integer
        ' Holds the four channel states read once before the loop, so every pass compares against
        ' the same snapshot.
        Dim taste_1() As Integer
        Dim txt As Button()
        ' Filled with the four channel state boxes, in channel order, before the loop.
        Dim txt1 As TextBox()

        ' Every read below uses this one copy of the selected unit index.
        diag1_1_abgespeichert = diagramm_gewaelt

        ' Types 1225, 1250, 2180 and 3025 show both cover panels, and the 12xx types hide them.
        ' Any other type number keeps the last visibility.
        Select Case typnummer(diag1_1_abgespeichert)                             ' KSQ-1225
            ' Each listed type sets both cover panels to the same value, so after a listed type
            ' they always agree.
            Case 1204
                Diagramme11.KSQ1225_verdecker.Visible = False
                Diagramme11.KSQ1225_verdecker2.Visible = False
            Case 1210
                Diagramme11.KSQ1225_verdecker.Visible = False
                Diagramme11.KSQ1225_verdecker2.Visible = False
            Case 1216
                Diagramme11.KSQ1225_verdecker.Visible = False
                Diagramme11.KSQ1225_verdecker2.Visible = False
            Case 1224
                Diagramme11.KSQ1225_verdecker.Visible = False
                Diagramme11.KSQ1225_verdecker2.Visible = False
            Case 1225
                Diagramme11.KSQ1225_verdecker.Visible = True
                Diagramme11.KSQ1225_verdecker2.Visible = True
            Case 1250
                Diagramme11.KSQ1225_verdecker.Visible = True
                Diagramme11.KSQ1225_verdecker2.Visible = True
            Case 2180
                Diagramme11.KSQ1225_verdecker.Visible = True
                Diagramme11.KSQ1225_verdecker2.Visible = True
            Case 3025
                Diagramme11.KSQ1225_verdecker.Visible = True
                Diagramme11.KSQ1225_verdecker2.Visible = True
        End Select
        ' Modes 0 and 1 show the set time, and mode 2 shows the remaining time. Any other mode
        ' keeps the previous time texts.
        Select Case Externe_Steuerung(diag1_1_abgespeichert)
            ' Modes 0 and 1 take identical paths. zeit_set is indexed by channel 1 to 4 first and
            ' then by the unit.
            Case 0
                Diagramme11.zeit_kanal_1.Text = zeit_set(1, diag1_1_abgespeichert)
                Diagramme11.zeit_kanal_2.Text = zeit_set(2, diag1_1_abgespeichert)
                Diagramme11.zeit_kanal_3.Text = zeit_set(3, diag1_1_abgespeichert)
                Diagramme11.zeit_kanal_4.Text = zeit_set(4, diag1_1_abgespeichert)
            Case 1
                Diagramme11.zeit_kanal_1.Text = zeit_set(1, diag1_1_abgespeichert)
                Diagramme11.zeit_kanal_2.Text = zeit_set(2, diag1_1_abgespeichert)
                Diagramme11.zeit_kanal_3.Text = zeit_set(3, diag1_1_abgespeichert)
                Diagramme11.zeit_kanal_4.Text = zeit_set(4, diag1_1_abgespeichert)
            Case 2
                ' Restzeit holds the remaining time per channel. sekunden_zu_stunden turns it into
                ' the text shown, and the display follows the counter on each redraw.
                Diagramme11.zeit_kanal_1.Text = sekunden_zu_stunden(Restzeit(1, diag1_1_abgespeichert))
                Diagramme11.zeit_kanal_2.Text = sekunden_zu_stunden(Restzeit(2, diag1_1_abgespeichert))
                Diagramme11.zeit_kanal_3.Text = sekunden_zu_stunden(Restzeit(3, diag1_1_abgespeichert))
                Diagramme11.zeit_kanal_4.Text = sekunden_zu_stunden(Restzeit(4, diag1_1_abgespeichert))
        End Select

        ' AH_zaehler uses channel numbers 1 to 4 as its first index. The four labels are filled
        ' for every type, so single-channel types still show values in the channel 2 to 4 labels.
        Diagramme11.Label_ahz_1.Text = AH_zaehler(1, diag1_1_abgespeichert).ToString
        Diagramme11.Label_ahz_2.Text = AH_zaehler(2, diag1_1_abgespeichert).ToString
        Diagramme11.Label_ahz_3.Text = AH_zaehler(3, diag1_1_abgespeichert).ToString
        Diagramme11.Label_AHZ_4.Text = AH_zaehler(4, diag1_1_abgespeichert).ToString
        ' If the sum or the conversion throws, the empty Catch leaves AH_Zaehler_Summe showing the
        ' previous text and the rest of the method continues.
        Try
            ' The four-channel types show the sum of all channels, for example 1.5 + 2 + 0 + 0.5 =
            ' 4. Every other type shows only channel 1.
            If typnummer(diag1_1_abgespeichert) = 1204 Or typnummer(diag1_1_abgespeichert) = 1210 Or typnummer(diag1_1_abgespeichert) = 1216 Or typnummer(diag1_1_abgespeichert) = 1224 Then
                ' The four counters are added in their own type first, and only the total goes
                ' through Convert.ToSingle. Single keeps about seven significant digits, so very
                ' large totals can show rounded.
                Diagramme11.AH_Zaehler_Summe.Text = System.Convert.ToSingle(AH_zaehler(1, diag1_1_abgespeichert) + AH_zaehler(2, diag1_1_abgespeichert) + AH_zaehler(3, diag1_1_abgespeichert) + AH_zaehler(4, diag1_1_abgespeichert)).ToString
            Else
                ' Counters for channels 2 to 4 are left out of the total here, even though their
                ' labels above are still filled.
                Diagramme11.AH_Zaehler_Summe.Text = System.Convert.ToSingle(AH_zaehler(1, diag1_1_abgespeichert)).ToString
            End If
        Catch ex As Exception

        End Try

        ' Only 100 marks a start after power failure and turns red. Any value other than 0 or 100
        ' shows "NN".
        Select Case Status_Start(diag1_1_abgespeichert)
            ' Because of the Case Else, the power-failure box is rewritten on every call, unlike
            ' the type and mode blocks above.
            Case 0
                Diagramme11.stromausfall.Text = "NO"
                Diagramme11.stromausfall.BackColor = SystemColors.Control
            Case 100
                Diagramme11.stromausfall.Text = "START"
                Diagramme11.stromausfall.BackColor = Color.Red
            Case Else
                Diagramme11.stromausfall.Text = "NN"
                Diagramme11.stromausfall.BackColor = SystemColors.Control
        End Select
        ' Only 1 counts as on. Any other value shows "OFF".
        Select Case Schutzpotenzial(diag1_1_abgespeichert)
            ' Case 0 and Case Else do the same thing. They are kept apart here, but any non-1
            ' value ends as "OFF" on the system control colour.
            Case 0
                Diagramme11.Schutzpotenzial.Text = "OFF"
                Diagramme11.Schutzpotenzial.BackColor = SystemColors.Control
            Case 1
                Diagramme11.Schutzpotenzial.Text = "ON"
                Diagramme11.Schutzpotenzial.BackColor = Color.Green
            Case Else
                Diagramme11.Schutzpotenzial.Text = "OFF"
                Diagramme11.Schutzpotenzial.BackColor = SystemColors.Control
        End Select
        ' The beeper follows the same rule as the protection potential: only 1 is "ON" in green,
        ' and every other value, including negative ones, is "OFF".
        Select Case Beeper_on_off(diag1_1_abgespeichert)
            Case 0
                Diagramme11.Beeper_Status.Text = "OFF"
                Diagramme11.Beeper_Status.BackColor = SystemColors.Control
            Case 1
                Diagramme11.Beeper_Status.Text = "ON"
                Diagramme11.Beeper_Status.BackColor = Color.Green
            Case Else
                Diagramme11.Beeper_Status.Text = "OFF"
                Diagramme11.Beeper_Status.BackColor = SystemColors.Control
        End Select
        ' The integer is converted to text implicitly.
        Diagramme11.Steuerung.Text = Externe_Steuerung(diag1_1_abgespeichert)

        ' 0 to 50 is green, 51 to 59 is yellow and 60 to 99 is coral. Readings below 0 or above 99
        ' leave the previous text and colour in place.
        Select Case Temperatur_innen(diag1_1_abgespeichert)
            ' The ranges leave no gap between 0 and 99. For example, 55 falls in 51 To 59 and
            ' turns yellow, while 100 matches no case and the box keeps its earlier reading.
            Case 0 To 50
                Diagramme11.Temperatur.Text = Temperatur_innen(diag1_1_abgespeichert).ToString
                Diagramme11.Temperatur.BackColor = Color.Green
            Case 51 To 59
                Diagramme11.Temperatur.Text = Temperatur_innen(diag1_1_abgespeichert).ToString
                Diagramme11.Temperatur.BackColor = Color.Yellow
            Case 60 To 99
                Diagramme11.Temperatur.Text = Temperatur_innen(diag1_1_abgespeichert).ToString
                Diagramme11.Temperatur.BackColor = Color.Coral
        End Select
        ' Both values are converted to text implicitly, without a range check or colour change.
        Diagramme11.Schaltregler.Text = Wert_dac_Spannung(diag1_1_abgespeichert)
        Diagramme11.Spannungslimit.Text = Spannung_limit(diag1_1_abgespeichert)

        txt = {Diagramme11.A_1, Diagramme11.A_2, Diagramme11.A_3, Diagramme11.A_4, Diagramme11.A_5, Diagramme11.A_6, Diagramme11.A_7, Diagramme11.A_8,
            Diagramme11.A_9, Diagramme11.A_10, Diagramme11.A_11, Diagramme11.A_12, Diagramme11.A_13, Diagramme11.A_14, Diagramme11.A_15, Diagramme11.A_16,
            Diagramme11.A_17, Diagramme11.A_18, Diagramme11.A_19, Diagramme11.A_20, Diagramme11.A_21, Diagramme11.A_22, Diagramme11.A_23, Diagramme11.A_24}

        ' Position n in txt1 shows channel n + 1, matching position n in taste_1.
        txt1 = {Diagramme11.Kanalzustand1, Diagramme11.Kanalzustand2, Diagramme11.Kanalzustand3, Diagramme11.Kanalzustand4}
        ' Channel states for channels 1 to 4, held at positions 0 to 3 so they line up with txt1.
        taste_1 = {kanalzustand(1, diag1_1_abgespeichert), kanalzustand(2, diag1_1_abgespeichert), kanalzustand(3, diag1_1_abgespeichert), kanalzustand(4, diag1_1_abgespeichert)}
        ' Each pass re-reads the control mode. A mode other than 0, 1 or 2 leaves all four channel
        ' boxes untouched.
        For taste = 0 To 3
            ' Modes 0 and 1 show the plain channel state. State 0 hides the box, states 1 and 2
            ' are red, and states 3 and 4 are light.
            Select Case Externe_Steuerung(diag1_1_abgespeichert)
                ' In this mode the label index is 15 plus the state. For example, state 3 selects
                ' labels(18) on ControlLight. A state outside 0 to 4 leaves the box unchanged.
                Case 0
                    Select Case taste_1(taste)
                        Case 0
                            txt1(taste).Visible = False
                            txt1(taste).Text = labels(15)
                            txt1(taste).BackColor = SystemColors.ControlLight
                        Case 1
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(16)
                            txt1(taste).BackColor = Color.Red
                        Case 2
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(17)
                            txt1(taste).BackColor = Color.Red
                        Case 3
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(18)
                            txt1(taste).BackColor = SystemColors.ControlLight
                        Case 4
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(19)
                            txt1(taste).BackColor = SystemColors.ControlLight
                    End Select
                ' Mode 1 repeats mode 0 exactly, so a change to one of these two branches has to
                ' be copied to the other to keep them alike.
                Case 1
                    Select Case taste_1(taste)
                        Case 0
                            txt1(taste).Visible = False
                            txt1(taste).Text = labels(15)
                            txt1(taste).BackColor = SystemColors.ControlLight
                        Case 1
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(16)
                            txt1(taste).BackColor = Color.Red
                        Case 2
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(17)
                            txt1(taste).BackColor = Color.Red
                        Case 3
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(18)
                            txt1(taste).BackColor = SystemColors.ControlLight
                        Case 4
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(19)
                            txt1(taste).BackColor = SystemColors.ControlLight
                    End Select
                ' status_step_pogramm is indexed with the zero-based loop counter, while
                ' kanalzustand was read with 1 to 4. For example, channel 1 reads
                ' status_step_pogramm(0, unit) and kanalzustand(1, unit).
                Case 2
                    ' In mode 2, step program status 1 to 3 overrides the channel state. Status 0
                    ' falls back to the channel state. Status 4 falls back too, except that state
                    ' 0 shows labels(23) in yellow.
                    Select Case status_step_pogramm(taste, diag1_1_abgespeichert)
                        ' Step status 0 means the channel state alone decides the display, as in
                        ' modes 0 and 1, apart from the handling of state 0 below.
                        Case 0
                            Select Case taste_1(taste)
                                Case 0
                                    ' For production type 4, an idle channel keeps its box exactly
                                    ' as it was. Otherwise the box is only hidden, and its text
                                    ' and colour stay unchanged.
                                    If KSQproduction_art(diag1_1_abgespeichert) = 4 Then
                                        ' Continue For jumps to the next channel. Nothing else in
                                        ' the loop body follows the Select, so the effect is that
                                        ' this box is left exactly as it was.
                                        Continue For

                                    Else
                                        ' Unlike modes 0 and 1, the text is not reset to
                                        ' labels(15) and the colour is not reset, so a later call
                                        ' that shows the box again starts from its old text.
                                        txt1(taste).Visible = False
                                        txt1(taste).Visible = False

                                    End If
                                ' States 1 to 4 use the same labels and colours as in modes 0 and
                                ' 1.
                                Case 1
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(16)
                                    txt1(taste).BackColor = Color.Red
                                Case 2
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(17)
                                    txt1(taste).BackColor = Color.Red
                                Case 3
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(18)
                                    txt1(taste).BackColor = SystemColors.ControlLight
                                Case 4
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(19)
                                    txt1(taste).BackColor = SystemColors.ControlLight
                            End Select
                        ' For step status 1 to 3, the label index is 19 plus the status, whatever
                        ' the channel state is. For example, status 2 gives labels(21) on
                        ' YellowGreen.
                        Case 1
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(20)
                            txt1(taste).BackColor = SystemColors.ControlLight
                        Case 2
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(21)
                            txt1(taste).BackColor = Color.YellowGreen
                        ' Status 3 uses the plain Control colour, not ControlLight as the other
                        ' light boxes do.
                        Case 3
                            txt1(taste).Visible = True
                            txt1(taste).Text = labels(22)
                            txt1(taste).BackColor = SystemColors.Control
                        Case 4
                            ' Unlike status 0, the production type is not checked here, so an idle
                            ' channel is always shown. A step status outside 0 to 4 leaves the box
                            ' unchanged.
                            Select Case taste_1(taste)
                                Case 0
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(23)
                                    txt1(taste).BackColor = Color.Yellow
                                Case 1
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(16)
                                    txt1(taste).BackColor = Color.Red
                                Case 2
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(17)
                                    txt1(taste).BackColor = Color.Red
                                Case 3
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(18)
                                    txt1(taste).BackColor = SystemColors.ControlLight
                                Case 4
                                    txt1(taste).Visible = True
                                    txt1(taste).Text = labels(19)
                                    txt1(taste).BackColor = SystemColors.ControlLight
                            End Select
                    End Select
            End Select
        Next taste
    End Sub


End Class

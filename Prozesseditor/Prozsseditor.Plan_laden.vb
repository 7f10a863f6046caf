' Copies the selected row of one of two grids into the plan editor's fields, then calls
' punkte_ermitteln and chart_zeichnen. The Trigger text only sets the highlight colours. When
' RB_negativ or RB_Spannung is checked, the row comes from DataGridView1 and fills 16 step
' controls by fixed column offsets. When RB_positiv is checked, the row comes from DataGridView2
' and fills the named phase fields by column name. Each read failure shows the stack trace in a
' message box, and fields set before the failure keep their new values.
Imports System.Data.Sql
Imports System.Data.SqlClient

Partial Public Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    Private Sub load_SUB(ByVal Trigger As String)
        ' Only the exact, case-sensitive text "Suche" turns the area field and send button green;
        ' any other trigger puts both back to the system colours.
        If Trigger = "Suche" Then
            Me.TB_flaeche_in_dm2_vorgabe.BackColor = Color.LightGreen
            Me.B_senden.BackColor = Color.LightGreen
        Else
            Me.TB_flaeche_in_dm2_vorgabe.BackColor = SystemColors.Window
            Me.B_senden.BackColor = SystemColors.Control

        End If
        ' The send button is enabled on every call, whichever mode is active and whether or not
        ' the row then loads.
        Me.B_senden.Enabled = True
        If Me.RB_negativ.Checked = True Or Me.RB_Spannung.Checked = True Then
            Dim Unitliste() As Unit = New Unit() {Me.Unit1, Me.Unit2, Me.Unit3, Me.Unit4, Me.Unit5, Me.Unit6, Me.Unit7, Me.Unit8, Me.Unit9, Me.Unit10, Me.Unit11, Me.Unit12, Me.Unit13, Me.Unit14, Me.Unit15, Me.Unit16, Me.Unit17, Me.Unit18, Me.Unit19, Me.Unit20, Me.Unit21, Me.Unit22, Me.Unit23, Me.Unit24}
            Dim Usercontrolliste() As UserControl1 = New UserControl1() {Me.UserControl11, Me.UserControl12, Me.UserControl13, Me.UserControl14, Me.UserControl15, Me.UserControl16, Me.UserControl17, Me.UserControl18, Me.UserControl19, Me.UserControl110, Me.UserControl111, Me.UserControl112, Me.UserControl113, Me.UserControl114, Me.UserControl115, Me.UserControl116}
            ' An exception from one unit's initialzustand leaves the loop at that unit, so later
            ' units in the list are not reset, and the error is not shown.
            Try
                For i = 0 To Unitliste.Length - 1

                    Unitliste(i).initialzustand()
                Next
            Catch ex As Exception

            End Try
            Me.B_senden.Enabled = True
            Me.TB_Startzeitvorwahl.Text = ""
            ' This runs before the new row's step count is read, so it uses the count currently
            ' shown. With a count of 5, indexes 5 to 15 are zeroed. With 16, the loop is empty.
            ' The loop below overwrites all 16 steps when the row reads fully.
            For i = Me.NuD_Anzahl_Schritte.Value To 15
                Usercontrolliste(CInt(i)).Strom_Start.Text = "0"
                Usercontrolliste(CInt(i)).Strom_Ende.Text = "0"
                Usercontrolliste(CInt(i)).Dauer.Text = "0"
                Usercontrolliste(CInt(i)).Rampe.Checked = False

            Next

            Try
                ' With no selected row, SelectedRows(0) throws and the outer handler shows the
                ' message, so no field below is touched.
                Dim i As Integer = Me.DataGridView1.SelectedRows(0).Index()
                Me.DataGridView1.FirstDisplayedScrollingRowIndex = i
                ' Column 3 holds the step count, and columns 69, 70 and 71 hold protection
                ' potential, repetitions and the ";"-separated maximums.
                Dim anzahl As String = DataGridView1(3, i).Value.ToString
                Me.NuD_Anzahl_Schritte.Value = CInt(anzahl)
                Me.TB_Stromplan.Text = DataGridView1(0, i).Value.ToString
                Me.TB_Schutzpotenzial.Text = DataGridView1(69, i).Value.ToString
                Me.T_Wiederholungen.Text = DataGridView1(70, i).Value.ToString
                Try
                    ' A missing "Aufwachsrate" column or an empty cell falls back to "12,4",
                    ' written with a decimal comma.
                    Me.TB_Aufwachsrate.Text = DataGridView1("Aufwachsrate", i).Value.ToString
                Catch ex As Exception
                    Me.TB_Aufwachsrate.Text = "12,4"
                End Try

                Dim maximums() As String
                Try
                    maximums = DataGridView1(71, i).Value.ToString.Split(";")
                Catch ex As Exception

                End Try

                ' All 16 steps are read whatever the step count. The offsets are start current at
                ' j+4, end current at j+20, duration in seconds at j+36 and ramp at j+52. For j =
                ' 2 these are columns 6, 22, 38 and 54.
                For j = 0 To 15
                    Usercontrolliste(j).Strom_Start.Text = DataGridView1(j + 4, i).Value.ToString
                    Usercontrolliste(j).Strom_Ende.Text = DataGridView1(j + 20, i).Value.ToString
                    Try
                        ' Step j takes element j+1 of the split, so element 0 of the ";"-separated
                        ' text never reaches a step. A step without its element, or a column 71
                        ' that could not be read, gets an empty maximum, so no value of the
                        ' previously loaded plan stays.
                        Usercontrolliste(j).TB_Strom_maximum.Text = maximums(j + 1)
                    Catch ex As Exception
                        Usercontrolliste(j).TB_Strom_maximum.Text = ""
                    End Try

                    Dim n = Now()
                    Dim z As Date = n.AddSeconds(DataGridView1(j + 36, i).Value)
                    ' The seconds are shown through sekunden_zu_stunden, and the raw seconds text
                    ' is kept in Zeit_to_set_single.
                    Usercontrolliste(j).Dauer.Text = sekunden_zu_stunden(DataGridView1(j + 36, i).Value)
                    Usercontrolliste(j).Zeit_to_set_single = CStr(DataGridView1(j + 36, i).Value.ToString())
                    ' The cell's numeric text is converted to a CheckState. 0 gives Unchecked, 1
                    ' gives Checked and 2 gives Indeterminate.
                    Usercontrolliste(j).Rampe.CheckState = CSng(DataGridView1(j + 52, i).Value.ToString())
                Next
                ' Reached only when every field of the row has been set. A failure above skips
                ' both calls, so the chart is not redrawn.
                punkte_ermitteln()
                chart_zeichnen()
            Catch ex As Exception
                ' Fields assigned before the failing cell keep the new row's values, and the rest
                ' keep the previous plan's.
                MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "Fehler-Message:" & ex.Message)
            End Try
        End If

        ' This is a separate If, not an Else, so it is tested after the negative/voltage branch
        ' regardless of that branch's outcome.
        If Me.RB_positiv.Checked = True Then
            Try
                Try
                    ' Here cells are read by column name, so a renamed or missing column throws
                    ' and ends the load at that field.
                    Dim i As Integer = Me.DataGridView2.SelectedRows(0).Index()
                    Me.DataGridView2.FirstDisplayedScrollingRowIndex = i
                    Me.TB_Stromplan.Text = DataGridView2("Stromplan", i).Value.ToString
                    Me.TB_Fertigungsauftrag.Text = DataGridView2("Fertigungsauftrag", i).Value.ToString

                    Me.KSQ_P_TB_Kunde.Text = DataGridView2("Kunde", i).Value.ToString
                    Me.KSQ_P_TB_Materialnummer_1.Text = DataGridView2("Materialnummer1", i).Value.ToString
                    Me.KSQ_P_TB_Materialnummer_2.Text = DataGridView2("Materialnummer2", i).Value.ToString
                    Me.KSQ_P_TB_Kurztext.Text = DataGridView2("Kurztext", i).Value.ToString
                    Me.KSQ_P_TB_Sollarbeitsplatz.Text = DataGridView2("Sollarbeitsplatz", i).Value.ToString
                    Me.KSQ_P_TB_Arbeitsgangnummer.Text = DataGridView2("Arbeitsgangnummer", i).Value.ToString

                    Me.TB_Fertigungsauftrag.Text = DataGridView2("Fertigungsauftrag", i).Value.ToString
                    Me.TB_flaeche_in_dm2_vorgabe.Text = DataGridView2("Belagflaeche", i).Value.ToString
                    Try
                        Me.TB_Aufwachsrate.Text = DataGridView2("Aufwachsrate", i).Value.ToString
                    Catch ex As Exception
                        Me.TB_Aufwachsrate.Text = "12,4"
                    End Try

                    Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text = DataGridView2("Schutzpotenzial_1", i).Value.ToString
                    Me.KSQ_P_TB_Vornickel_Strom_soll.Text = DataGridView2("Vornickel_Stromdichte", i).Value.ToString
                    Me.KSQ_P_TB_Personalnummer.Text = DataGridView2("Personalnummer", i).Value.ToString

                    Me.KSQ_P_TB_Sollmenge.Text = DataGridView2("Planmenge", i).Value.ToString
                    Me.KSQ_P_TB_Einsatzmenge.Text = DataGridView2("Einsatzmenge", i).Value.ToString
                    ' Phase times are stored as seconds. Each is shown as text through
                    ' sekunden_zu_stunden and also kept as an integer in the matching KSQ_P_V
                    ' array.
                    Me.KSQ_P_TB_Vornickel_Zeit_soll.Text() = sekunden_zu_stunden(DataGridView2("Vornickel_Vorgabezeit", i).Value)
                    Me.KSQ_P_V_Vornickel_Zeit(0) = CInt(DataGridView2("Vornickel_Vorgabezeit", i).Value)
                    Try
                        ' A missing or non-numeric side count sets the control to 1.
                        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Value() = CDec(DataGridView2("Anzahl_Belegenseiten", i).Value)
                    Catch ex As Exception
                        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Value = 1
                    End Try

                    Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text = DataGridView2("Vornickel_Schutzpotenzial", i).Value.ToString
                    Me.KSQ_P_TB_Vornickel_Autostartverzöreung.Text() = sekunden_zu_stunden(DataGridView2("Vornickel_Autostartverzögerung", i).Value)
                    Dim test = CInt(DataGridView2("Vornickel_Autostartverzögerung", i).Value)
                    ' Only a cell whose text is exactly "True" checks autostart. An empty cell or
                    ' any other text leaves it unchecked.
                    If DataGridView2("Vornickel_Autostart", i).Value.ToString = "True" Then
                        Me.KSQ_P_RB_Vornickel_Autostart.Checked = True
                    Else
                        Me.KSQ_P_RB_Vornickel_Autostart.Checked = False
                    End If


                    ' The four Belegen phases use suffixes 0 to 3 in the column names. In the
                    ' controls they map to the unsuffixed control and then 1, 2 and 3, and to
                    ' array indexes 0 to 3.
                    Me.KSQ_P_TB_Belegen_Strom_soll.Text = DataGridView2("Belegen_Stromdichte0", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Strom_soll1.Text = DataGridView2("Belegen_Stromdichte1", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Strom_soll2.Text = DataGridView2("Belegen_Stromdichte2", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Strom_soll3.Text = DataGridView2("Belegen_Stromdichte3", i).Value.ToString

                    Me.KSQ_P_TB_Belegen_Zeit_soll.Text() = sekunden_zu_stunden(DataGridView2("Belegen_Vorgabezeit0", i).Value)
                    Me.KSQ_P_V_Belegen_Zeit(0) = CInt(DataGridView2("Belegen_Vorgabezeit0", i).Value)
                    Me.KSQ_P_TB_Belegen_Zeit_soll1.Text() = sekunden_zu_stunden(DataGridView2("Belegen_Vorgabezeit1", i).Value)
                    Me.KSQ_P_V_Belegen_Zeit(1) = CInt(DataGridView2("Belegen_Vorgabezeit1", i).Value)
                    Me.KSQ_P_TB_Belegen_Zeit_soll2.Text() = sekunden_zu_stunden(DataGridView2("Belegen_Vorgabezeit2", i).Value)
                    Me.KSQ_P_V_Belegen_Zeit(2) = CInt(DataGridView2("Belegen_Vorgabezeit2", i).Value)
                    Me.KSQ_P_TB_Belegen_Zeit_soll3.Text() = sekunden_zu_stunden(DataGridView2("Belegen_Vorgabezeit3", i).Value)
                    Me.KSQ_P_V_Belegen_Zeit(3) = CInt(DataGridView2("Belegen_Vorgabezeit3", i).Value)
                    Dim m As New TimeSpan(0, 0, 0, (CInt(DataGridView2("Einbetten_Vorgabezeit", i).Value)), 0)

                    Me.KSQ_P_TB_Einbetten_Zeit_soll.Text() = sekunden_zu_stunden(DataGridView2("Einbetten_Vorgabezeit", i).Value)
                    Me.KSQ_P_V_Einbetten_Zeit(0) = CInt(DataGridView2("Einbetten_Vorgabezeit", i).Value)

                    ' The repetition counts are copied as text without conversion, so their format
                    ' is whatever the grid cell holds.
                    Me.KSQ_P_TB_Belegen_Wiederholungen_soll.Text = DataGridView2("Belegen_Wiederholungen0", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Wiederholungen_soll1.Text = DataGridView2("Belegen_Wiederholungen1", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Wiederholungen_soll2.Text = DataGridView2("Belegen_Wiederholungen2", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Wiederholungen_soll3.Text = DataGridView2("Belegen_Wiederholungen3", i).Value.ToString

                    Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text = DataGridView2("Belegen_Schutzpotenzial0", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text = DataGridView2("Belegen_Schutzpotenzial1", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text = DataGridView2("Belegen_Schutzpotenzial2", i).Value.ToString
                    Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text = DataGridView2("Belegen_Schutzpotenzial3", i).Value.ToString

                    Me.KSQ_P_TB_Einbetten_Strom_soll.Text = DataGridView2("Einbetten_Stromdichte", i).Value.ToString
                    Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text = DataGridView2("Einbetten_Schutzpotenzial", i).Value.ToString

                    ' As in the other mode, these two run only after every field has been filled,
                    ' and in this order.
                    punkte_ermitteln()
                    chart_zeichnen()
                Catch ex As Exception
                    MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "Fehler-Message:" & ex.Message)
                End Try
            Catch ex As Exception
                ' The inner handler catches every exception from this block, so this message
                ' appears only if showing the inner message itself fails.
                MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "Fehler-Message:" & ex.Message)
            End Try
        End If

    End Sub
End Class

' Feeds two DataGridViews with process tables and computes the point lists for a current-over-time
' profile. datagridview1_sub and datagridview2_sub keep the passed table in datatable_negativ or
' datatable_positiv, bind a copy to the grid and hide all but a few columns; the second also
' restores a stored row selection and scroll position. punkte_ermitteln fills the shared arrays
' strom_punkte1/2 and zeit_punkte1/2, where each index is one segment running from (zeit_punkte1,
' strom_punkte1) to (zeit_punkte2, strom_punkte2), and sets x_axis_max 500 past the last end time.
' In negative or voltage mode it reads 16 step controls and also writes duration, expected end,
' ampere-hour sum and layer thickness into text boxes. In positive mode it builds 13 segments from
' fixed input fields.
Partial Public Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    Sub datagridview1_sub(pe_mydate As DataTable)
        'Beispiel für das befüllen der Tabelle:

        Try
            ' The original table is kept in datatable_negativ while the grid gets a copy, so edits
            ' made in the grid change only the copy.
            datatable_negativ = pe_mydate
            ' Kopie binden: Mono zeichnet das Grid nach Clear/Fill derselben Tabelle nicht neu
            DataGridView1.DataSource = pe_mydate.Copy()
        Catch ex As Exception
            ' A binding failure is only reported; the column setup below still runs against
            ' whatever the grid already holds.
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "Fehler-Message:" & ex.Message)
        End Try

        Try
            ' Expects at least 74 columns (0 to 73); with fewer, an exception ends the loop and
            ' skips the lines that show columns again.
            For index = 0 To 73
                DataGridView1.Columns.Item(index).Visible = False
            Next

            'Hier wird festgelegt, welche Spalte angezeigt werden sollen
            DataGridView1.Columns.Item(0).Visible = True
            DataGridView1.Columns.Item(1).Visible = True
            DataGridView1.Columns.Item(2).Visible = True
            DataGridView1.Columns.Item(3).Visible = True
            DataGridView1.Columns.Item(73).Visible = True
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "Fehler-Message:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as datagridview1_sub, but for datatable_positiv, expecting at least 49 columns
    ''' (0 to 48).
    ''' </summary>
    Sub datagridview2_sub(pe_mydate As DataTable)
        'Beispiel für das befüllen der Tabelle:

        Try
            datatable_positiv = pe_mydate
            ' Kopie binden: Mono zeichnet das Grid nach Clear/Fill derselben Tabelle nicht neu
            DataGridView2.DataSource = pe_mydate.Copy()
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "Fehler-Message:" & ex.Message)
        End Try

        Try
            For index = 0 To 48
                DataGridView2.Columns.Item(index).Visible = False
            Next

            'Hier wird festgelegt, welche Spalte angezeigt werden sollen
            DataGridView2.Columns.Item(0).Visible = True 'Datum
            DataGridView2.Columns.Item(7).Visible = True 'Strom_Istwert
            DataGridView2.Columns.Item(1).Visible = True 'Strom_soll_STD2
            DataGridView2.Columns.Item(11).Visible = True
            DataGridView2.Columns.Item(15).Visible = True
            DataGridView2.Columns.Item(19).Visible = True
            DataGridView2.Columns.Item(48).Visible = True 'akt_schritt_nach_Ablauf
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "Fehler-Message:" & ex.Message)
        End Try


        Try
            ' Selects again the rows whose indexes are stored in rowindex_selectiert, skipping any
            ' index outside the new row count, then restores the scroll position; errors here are
            ' swallowed without a message.
            For Each rowIndex As Integer In rowindex_selectiert
                If rowIndex >= 0 AndAlso rowIndex < DataGridView2.Rows.Count Then
                    DataGridView2.Rows(rowIndex).Selected = True
                End If
            Next

            DataGridView2.FirstDisplayedScrollingRowIndex = firstVisibleRowIndex
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Returns "" in every case; the result lives in the shared point arrays and x_axis_max. Only
    ''' one branch runs when a single radio button is checked.
    ''' </summary>
    Private Function punkte_ermitteln()

        If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then
            ''''''Strom und Zeit punkte ermittern:
            Dim liste As UserControl1() = {UserControl11, UserControl12, UserControl13, UserControl14, UserControl15, UserControl16, UserControl17, UserControl18, UserControl19, UserControl110, UserControl111, UserControl112, UserControl113, UserControl114, UserControl115, UserControl116}
            Dim VERLAUFe As Double = 0
            For index = 0 To 15

                Try
                    ' Empty text gives 0; non-numeric text makes the implicit conversion throw,
                    ' and the Catch clears the field and uses 0.
                    If liste(index).Strom_Start.Text = "" Then
                        strom_punkte1(index) = 0
                    Else
                        strom_punkte1(index) = liste(index).Strom_Start.Text
                    End If
                Catch ex As Exception
                    liste(index).Strom_Start.Text = ""
                    strom_punkte1(index) = 0
                End Try

                Try
                    ' With Rampe checked the segment runs from Strom_Start to Strom_Ende;
                    ' otherwise it is flat, and Strom_Ende is overwritten to mirror Strom_Start
                    ' (or "0" when that is empty).
                    If liste(index).Rampe.Checked = True Then
                        If liste(index).Strom_Ende.Text = "" Then
                            strom_punkte2(index) = 0
                        Else
                            strom_punkte2(index) = liste(index).Strom_Ende.Text
                        End If
                    Else
                        If liste(index).Strom_Start.Text = "" Then
                            liste(index).Strom_Ende.Text = "0"
                            strom_punkte2(index) = 0
                        Else

                            liste(index).Strom_Ende.Text = liste(index).Strom_Start.Text
                            strom_punkte2(index) = liste(index).Strom_Start.Text
                        End If

                    End If
                Catch ex As Exception
                    liste(index).Strom_Ende.Text = "0"
                    strom_punkte2(index) = 0
                End Try

                '''''
                If index = 0 Then
                    ' Start times accumulate step durations: with Zeit_to_set_single values 60 and
                    ' 120, segment 0 spans 0 to 60 and segment 1 spans 60 to 180.
                    zeit_punkte1(index) = 0
                Else
                    zeit_punkte1(index) = VERLAUFe
                End If
                VERLAUFe = VERLAUFe + liste(index).Zeit_to_set_single

                zeit_punkte2(index) = VERLAUFe

                ' Overwritten on every pass, so only the value from the last step (total time +
                ' 500) remains.
                x_axis_max = VERLAUFe + 500
            Next

            ''''' Dauer:
            Dim Dauer As TimeSpan
            ' VERLAUFe is converted to whole seconds for TimeSpan; e.g. 3725 shows as 01:02:05.
            Dauer = New TimeSpan(0, 0, 0, VERLAUFe, 0)
            Dim aktuell As DateTime
            ' The expected end is the current clock time plus the total step duration in seconds.
            aktuell = Now
            aktuell = aktuell.AddSeconds(VERLAUFe)
            TB_dauer.Text = Dauer.ToString
            TB_vorraussichtliches_ende.Text = aktuell.ToString

            '''AH_DM2:
            Dim AH_DM2 As Double
            Dim AH_summe As Double
            For index = 0 To 15
                ' Trapezoid rule per segment: mean current times seconds / 3600 gives
                ' ampere-hours; e.g. 10 to 20 A over 360 s gives 15 × 0.1 = 1.5.
                AH_DM2 = (((strom_punkte1(index) + strom_punkte2(index)) / 2) * liste(index).Zeit_to_set_single / 3600)
                AH_summe = AH_summe + AH_DM2
                TB_AH_DM2.Text = Math.Round(AH_summe, 2).ToString
            Next
            ' Writes the final sum once more after the loop, which the per-step updates above
            ' already reached.
            TB_AH_DM2.Text = Math.Round(AH_summe, 2).ToString

            ''''''''Schichtdicke
            Dim Schichtdicke As Double
            ' If the growth rate text cannot be converted, "12,3" is written back into the box and
            ' used instead.
            Try
                Schichtdicke = AH_summe * CSng(TB_Aufwachsrate.Text)
            Catch ex As Exception
                TB_Aufwachsrate.Text = "12,3"
                Schichtdicke = AH_summe * CSng(TB_Aufwachsrate.Text)
            End Try
            Schichtdicke = AH_summe * CSng(TB_Aufwachsrate.Text)
            ' Layer thickness is the ampere-hour sum times the growth rate, rounded to two
            ' decimals.
            TB_SChichtdicke.Text = Math.Round(Schichtdicke, 2).ToString
        End If
        ' Positive mode fills only indexes 0 to 12 with flat segments (start and end current
        ' equal); indexes 13 to 15 keep their earlier values.
        If RB_positiv.Checked = True Then
            'strom_punkte auseinandernehmen:
            Try
                ' Each phase gets a set-point segment followed by a segment with the current after
                ' completion; index 0 uses the protective potential value.
                strom_punkte1(0) = KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text
                strom_punkte2(0) = KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text

                strom_punkte1(1) = KSQ_P_TB_Vornickel_Strom_soll.Text
                strom_punkte2(1) = KSQ_P_TB_Vornickel_Strom_soll.Text
                strom_punkte1(2) = KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text
                strom_punkte2(2) = KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text

                strom_punkte1(3) = KSQ_P_TB_Belegen_Strom_soll.Text
                strom_punkte2(3) = KSQ_P_TB_Belegen_Strom_soll.Text
                strom_punkte1(4) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text
                strom_punkte2(4) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text

                strom_punkte1(5) = KSQ_P_TB_Belegen_Strom_soll1.Text
                strom_punkte2(5) = KSQ_P_TB_Belegen_Strom_soll1.Text
                strom_punkte1(6) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text
                strom_punkte2(6) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text

                strom_punkte1(7) = KSQ_P_TB_Belegen_Strom_soll2.Text
                strom_punkte2(7) = KSQ_P_TB_Belegen_Strom_soll2.Text
                strom_punkte1(8) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text
                strom_punkte2(8) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text

                strom_punkte1(9) = KSQ_P_TB_Belegen_Strom_soll3.Text
                strom_punkte2(9) = KSQ_P_TB_Belegen_Strom_soll3.Text
                strom_punkte1(10) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text
                strom_punkte2(10) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text

                strom_punkte1(11) = KSQ_P_TB_Einbetten_Strom_soll.Text
                strom_punkte2(11) = KSQ_P_TB_Einbetten_Strom_soll.Text
                strom_punkte1(12) = KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text
                strom_punkte2(12) = KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text
                'Zeit Punkte:

                zeit_punkte1(0) = 0
                ' Segment 0 lasts a third of the Vornickel time, segment 1 the full time and
                ' segment 2 a quarter; e.g. 120 s gives 0 to 40, 40 to 160 and 160 to 190.
                zeit_punkte2(0) = KSQ_P_V_Vornickel_Zeit(0) / 3

                zeit_punkte1(1) = zeit_punkte2(0)
                zeit_punkte2(1) = zeit_punkte1(1) + KSQ_P_V_Vornickel_Zeit(0)

                zeit_punkte1(2) = zeit_punkte2(1)
                zeit_punkte2(2) = zeit_punkte1(2) + (KSQ_P_V_Vornickel_Zeit(0) / 4)

                ' Each Belegen stage 0 to 3 and then Einbetten follows the same chain: full phase
                ' time, then a quarter of it, each segment starting where the previous one ended.
                zeit_punkte1(3) = zeit_punkte2(2)
                zeit_punkte2(3) = zeit_punkte1(3) + KSQ_P_V_Belegen_Zeit(0)

                zeit_punkte1(4) = zeit_punkte2(3)
                zeit_punkte2(4) = zeit_punkte1(4) + (KSQ_P_V_Belegen_Zeit(0) / 4)

                zeit_punkte1(5) = zeit_punkte2(4)
                zeit_punkte2(5) = zeit_punkte1(5) + KSQ_P_V_Belegen_Zeit(1)

                zeit_punkte1(6) = zeit_punkte2(5)
                zeit_punkte2(6) = zeit_punkte1(6) + (KSQ_P_V_Belegen_Zeit(1) / 4)

                zeit_punkte1(7) = zeit_punkte2(6)
                zeit_punkte2(7) = zeit_punkte1(7) + KSQ_P_V_Belegen_Zeit(2)

                zeit_punkte1(8) = zeit_punkte2(7)
                zeit_punkte2(8) = zeit_punkte1(8) + (KSQ_P_V_Belegen_Zeit(2) / 4)

                zeit_punkte1(9) = zeit_punkte2(8)
                zeit_punkte2(9) = zeit_punkte1(9) + KSQ_P_V_Belegen_Zeit(3)

                zeit_punkte1(10) = zeit_punkte2(9)
                zeit_punkte2(10) = zeit_punkte1(10) + (KSQ_P_V_Belegen_Zeit(3) / 4)

                zeit_punkte1(11) = zeit_punkte2(10)
                zeit_punkte2(11) = zeit_punkte1(11) + KSQ_P_V_Einbetten_Zeit(0)

                zeit_punkte1(12) = zeit_punkte2(11)
                zeit_punkte2(12) = zeit_punkte1(12) + (KSQ_P_V_Einbetten_Zeit(0) / 4)

                x_axis_max = zeit_punkte2(12) + 500
            Catch ex As Exception
                ' Non-numeric text stops the assignments at that point; entries set before the
                ' failure keep their new values.
                MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "Fehler-Message:" & ex.Message)
            End Try
        End If

        Return ""
    End Function

    Private Sub B_load_gedrueckt() Handles B_load.Click
        ' The click handler passes the literal "Button" to load_SUB.
        load_SUB("Button")
    End Sub

End Class

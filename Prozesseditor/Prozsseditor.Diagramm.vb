' Draws the process profile into Chart1 from the shared time and value arrays and from the form's
' text boxes. chart_zeichnen picks a branch by radio button. RB_negativ and RB_Spannung plot one
' area curve from the strom_punkte1/strom_punkte2 pairs, plus one column that marks startzeit.
' RB_positiv first refills those arrays from the KSQ_P_ text boxes, then draws seven coloured area
' blocks and expands the repeated steps. The fields zeit_punkte1, zeit_punkte2 and startzeit are
' divided by 60, 3600 or 86400 depending on x_axis_max, so x_axis_max and the time fields must be
' set before the call. The method also writes back to startzeit, to the strom_punkte fields in
' positive mode, and to TB_flaeche_in_dm2_vorgabe when its text cannot be used in arithmetic.
Imports System.Math



Imports System.Net.Mail


Partial Public Class Prozsseditor
    Inherits UserControl

#Region "create Chart Axis"


    ''' <summary>
    ''' Has no declared return type, so it returns Object: vbEmpty after a successful draw. It
    ''' returns Nothing when no branch reaches its Return, that is, when no mode is selected, or
    ''' when the first branch failed and RB_positiv is not checked. All other effects are on Chart1
    ''' and the shared fields.
    ''' </summary>
    Private Function chart_zeichnen()

        ' X position of the start-time marker column in whatever unit the axis uses (minutes,
        ' hours or days, despite the name).
        Dim startzeit_minuten As Double
        ' CustomProperties string of the form "PointWidth = n" for the marker column, rebuilt for
        ' each time range so the column width follows the axis span.
        Dim screenwert As String
        ' Running time shift for the repeated step blocks in positive mode. As a Double it starts
        ' at 0, and only the repetition loops below change it.
        Dim Reihenfolgefaktor As Double
        ' Negative-current and voltage modes share the axis setup and draw a single area curve;
        ' they differ in series name, scaling and axis titles.
        If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then
            ' Local 16-element copies (indexes 0 to 15) that shadow the fields of the same name.
            ' They receive the converted times, so the fields keep their original values. If
            ' x_axis_max is negative, no Case matches and the copies stay all zero.
            Dim zeit_punkte1(15) As Double
            Dim zeit_punkte2(15) As Double

            ' Any exception in this block ends in the message box below, including a value that
            ' still fails after the area fallback.
            Try

                ' An empty start-time box forces the default below. Otherwise the field keeps the
                ' value it already had; this line does not read the box text.
                If TB_Startzeitvorwahl.Text = "" Then
                    startzeit = 0
                End If
                ' A start time of 0 is raised to 1, so the marker never sits exactly at the axis
                ' origin. The change is stored in the field.
                If startzeit = 0 Then
                    startzeit = 1
                End If

                ' Clamping keeps the marker inside the axis. Example: x_axis_max 600 and startzeit
                ' 900 give 600, which becomes 10 after division by 60.
                If startzeit > x_axis_max Then
                    startzeit = x_axis_max
                End If


                ' Cases are tested in order, so exactly 10800 takes the first branch even though
                ' it also lies in the second range. Anything above 129600 is divided by 86400.
                Select Case (x_axis_max)

                    Case 0 To 10800
                        ' The title, marker position and PointWidth do not depend on zaehler; only
                        ' the two array copies change from pass to pass.
                        For zaehler = 0 To 15


                            ' Example: a stored 90 becomes 1.5 on the axis.
                            zeit_punkte1(zaehler) = Me.zeit_punkte1(zaehler) / 60
                            zeit_punkte2(zaehler) = Me.zeit_punkte2(zaehler) / 60
                            Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(0)
                            startzeit_minuten = startzeit / 60
                            ' Example: x_axis_max 7200 gives 1.2, so the string becomes
                            ' "PointWidth = 1.2".
                            screenwert = "PointWidth = " + (x_axis_max / 6000).ToString
                            ' ToString uses the current culture, which may write a decimal comma;
                            ' the replace makes the property string always carry a decimal point.
                            screenwert = screenwert.Replace(",", ".")
                        Next

                    Case 10800 To 129600
                        For zaehler = 0 To 15


                            ' Example: a stored 5400 becomes 1.5.
                            zeit_punkte1(zaehler) = Me.zeit_punkte1(zaehler) / 3600
                            zeit_punkte2(zaehler) = Me.zeit_punkte2(zaehler) / 3600
                            Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(1)
                            startzeit_minuten = startzeit / 3600
                            ' Example: x_axis_max 36000 gives 0.1.
                            screenwert = ("PointWidth = ") + (x_axis_max / 360000).ToString
                            screenwert = screenwert.Replace(",", ".")
                        Next

                    Case Is > 129600
                        For zaehler = 0 To 15


                            ' Example: a stored 43200 becomes 0.5.
                            zeit_punkte1(zaehler) = Me.zeit_punkte1(zaehler) / 86400
                            zeit_punkte2(zaehler) = Me.zeit_punkte2(zaehler) / 86400
                            Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                            startzeit_minuten = startzeit / 86400
                            ' Example: x_axis_max 172800 gives 0.02.
                            screenwert = "PointWidth = " + (x_axis_max / 8640000).ToString
                            screenwert = screenwert.Replace(",", ".")
                        Next


                End Select

                ' Removing all series first means the names added below are not present yet when
                ' Add is called.
                Chart1.Series.Clear()


                If RB_negativ.Checked = True Then



                    ' labels(3) carries the whole profile as a single area series.
                    Chart1.Series.Add(labels(3))
                    Chart1.Series(labels(3)).ChartType = DataVisualization.Charting.SeriesChartType.Area


                    ' labels(4) is the column series that marks the start time; its width comes
                    ' from screenwert.
                    Chart1.Series.Add(labels(4))
                    Chart1.Series(labels(4)).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    Chart1.Series(labels(4)).CustomProperties = screenwert

                    Chart1.Series(labels(3)).ChartArea = "ChartArea1"

                    ' Both X axes start at 0, so the curve begins at the origin point added below.
                    Chart1.ChartAreas("ChartArea1").AxisX.Minimum = Val("0")
                    Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 1


                    ' status_prozess_anzeige picks the display. 0 shows values scaled to mA; 1
                    ' shows the stored values unscaled. Any other value leaves the colours and
                    ' titles as they were and plots raw values.
                    Select Case status_prozess_anzeige


                        Case 0

                            Chart1.ChartAreas("ChartArea1").BackColor = Color.FromArgb(204, 255, 229)
                            Chart1.ChartAreas("ChartArea1").AxisY.Title = "mA"
                            Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.Green
                            Chart1.ChartAreas("ChartArea1").AxisY.TitleForeColor = Color.Green

                        Case 1

                            Chart1.ChartAreas("ChartArea1").BackColor = Color.FromArgb(153, 255, 255)
                            Chart1.ChartAreas("ChartArea1").AxisY.Title = "A*dm²"
                            Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.Blue
                            Chart1.ChartAreas("ChartArea1").AxisY.TitleForeColor = Color.Blue
                    End Select

                    ' Layout stays suspended while points are added and is resumed after both mode
                    ' blocks.
                    Me.SuspendLayout()
                    Chart1.Series(labels(3)).Points.Clear()
                    Chart1.Series(labels(3)).Points.AddXY(0, 0) ' Am Startpunkt der Matrix

                    ' Each of the 16 index pairs adds a start point (zeit_punkte1, strom_punkte1)
                    ' and an end point (zeit_punkte2, strom_punkte2), so every entry forms one
                    ' segment. The curve follows index order, not time order.
                    For i = 0 To 15 Step 1
                        Select Case status_prozess_anzeige
                            Case 0

                                Try
                                    ' The area text is converted implicitly in the arithmetic.
                                    ' Example: a stored 0.5 with area "2" gives 0.5 × 2 × 1000 =
                                    ' 1000 on the mA axis.
                                    Chart1.Series(labels(3)).Points.AddXY(zeit_punkte1(i), strom_punkte1(i) * TB_flaeche_in_dm2_vorgabe.Text * 1000)
                                    Chart1.Series(labels(3)).Points.AddXY(zeit_punkte2(i), strom_punkte2(i) * TB_flaeche_in_dm2_vorgabe.Text * 1000)
                                Catch ex As Exception
                                    ' A text that cannot be converted is replaced by "1" in the
                                    ' box itself, so this draw and later ones use the fallback. If
                                    ' the retry also fails, the outer Catch reports it.
                                    TB_flaeche_in_dm2_vorgabe.Text = "1"
                                    Chart1.Series(labels(3)).Points.AddXY(zeit_punkte1(i), strom_punkte1(i) * TB_flaeche_in_dm2_vorgabe.Text * 1000)
                                    Chart1.Series(labels(3)).Points.AddXY(zeit_punkte2(i), strom_punkte2(i) * TB_flaeche_in_dm2_vorgabe.Text * 1000)

                                End Try

                            Case 1

                                ' Status 1 plots the stored values unchanged, matching the A*dm²
                                ' title.
                                Chart1.Series(labels(3)).Points.AddXY(zeit_punkte1(i), strom_punkte1(i))

                                Chart1.Series(labels(3)).Points.AddXY(zeit_punkte2(i), strom_punkte2(i))

                        End Select
                    Next


                End If

                If RB_Spannung.Checked = True Then
                    ' Voltage mode plots the same strom_punkte1/strom_punkte2 fields as negative
                    ' mode, unscaled, under its own series name labels(35).
                    Chart1.Series.Add(labels(35))

                    Chart1.Series(labels(35)).ChartType = DataVisualization.Charting.SeriesChartType.Area
                    Chart1.Series.Add(labels(4)) 'Achtung nicht labels(5) weil Spannung taucht auch nicht im Ereignisinfo auf !
                    Chart1.Series(labels(4)).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    Chart1.Series(labels(4)).CustomProperties = screenwert


                    Chart1.Series(labels(35)).ChartArea = "ChartArea1"
                    Chart1.ChartAreas("ChartArea1").AxisX.Minimum = Val("0")
                    Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 1
                    Chart1.ChartAreas("ChartArea1").AxisY.Title = "Voltage"

                    Me.SuspendLayout()
                    Chart1.Series(labels(35)).Points.Clear()
                    Chart1.Series(labels(35)).Points.AddXY(0, 0)
                    ' Fixed green fill for the voltage curve, independent of
                    ' status_prozess_anzeige.
                    Chart1.Series(labels(35)).Color = Color.FromArgb(40, 130, 30)
                    For i = 0 To 15 Step 1
                        Chart1.Series(labels(35)).Points.AddXY(zeit_punkte1(i), strom_punkte1(i))
                        Chart1.Series(labels(35)).Points.AddXY(zeit_punkte2(i), strom_punkte2(i))
                    Next

                End If
                Me.ResumeLayout()
                ' Index 0 and 1 hold each field's own maximum, and index 2 the larger of the two,
                ' which sets the column height.
                Dim max_temporaer(2) As Double
                ' The marker column is as tall as the largest value across all 16 entries of
                ' both arrays, scaled the same way as the plotted curve.
                max_temporaer(0) = strom_punkte1.Max
                max_temporaer(1) = strom_punkte2.Max
                If max_temporaer(0) > max_temporaer(1) Then
                    max_temporaer(2) = max_temporaer(0)
                Else
                    max_temporaer(2) = max_temporaer(1)
                End If
                ' Example: a largest value of 0.8 with area "2.5" gives a column 2000 high.
                ' Voltage mode and status 1 keep the raw maximum.
                If RB_negativ.Checked = True And status_prozess_anzeige = 0 Then
                    max_temporaer(2) = max_temporaer(2) * TB_flaeche_in_dm2_vorgabe.Text * 1000
                End If

                ' The marker series ends up with exactly one point: a column at the start time, as
                ' tall as the largest value.
                Chart1.Series(labels(4)).Points.Clear()
                Chart1.Series(labels(4)).Points.AddXY(startzeit_minuten, max_temporaer(2))
                ' Returning here skips the RB_positiv block, so a successful call draws only one
                ' mode.
                Return vbEmpty


            Catch ex As Exception
                ' The message shows the stack trace and the error text. Execution then continues
                ' to the RB_positiv check below.
                MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "Fehler-Message:" & ex.Message)
            End Try

        End If
        ' Positive mode builds its values itself. It fills indexes 0 to 12 of the strom_punkte
        ' fields from the KSQ_P_ boxes, then draws separate coloured blocks in place of one curve.
        If RB_positiv.Checked = True Then
            Dim zeit_punkte1(15) As Double
            Dim zeit_punkte2(15) As Double

            Try
                ' Same start-time defaulting, clamping and unit conversion as the first block; a
                ' change to one must be repeated in the other.
                If TB_Startzeitvorwahl.Text = "" Then
                    startzeit = 0
                End If
                If startzeit = 0 Then
                    startzeit = 1
                End If

                If startzeit > x_axis_max Then
                    startzeit = x_axis_max
                End If

                Select Case (x_axis_max)

                    Case 0 To 10800
                        For zaehler = 0 To 15


                            zeit_punkte1(zaehler) = Me.zeit_punkte1(zaehler) / 60
                            zeit_punkte2(zaehler) = Me.zeit_punkte2(zaehler) / 60
                            Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(0)
                            startzeit_minuten = startzeit / 60
                            screenwert = "PointWidth = " + (x_axis_max / 6000).ToString
                            screenwert = screenwert.Replace(",", ".")
                        Next

                    Case 10800 To 129600
                        For zaehler = 0 To 15


                            zeit_punkte1(zaehler) = Me.zeit_punkte1(zaehler) / 3600
                            zeit_punkte2(zaehler) = Me.zeit_punkte2(zaehler) / 3600
                            Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(1)
                            startzeit_minuten = startzeit / 3600
                            screenwert = ("PointWidth = ") + (x_axis_max / 360000).ToString
                            screenwert = screenwert.Replace(",", ".")
                        Next

                    Case Is > 129600
                        For zaehler = 0 To 15


                            zeit_punkte1(zaehler) = Me.zeit_punkte1(zaehler) / 86400
                            zeit_punkte2(zaehler) = Me.zeit_punkte2(zaehler) / 86400
                            Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                            startzeit_minuten = startzeit / 86400
                            screenwert = "PointWidth = " + (x_axis_max / 8640000).ToString
                            screenwert = screenwert.Replace(",", ".")
                        Next


                End Select


                ' One series per block. Index 0 draws entry 0, index 1 entries 1–2, indexes 2 to 5
                ' the repeatable pairs 3–4, 5–6, 7–8 and 9–10, and index 6 entries 11–12.
                Dim serien_name_positiv() As String = {labels(17), labels(18), labels(19), labels(20), labels(21), labels(22), labels(23)}


                Chart1.Series.Clear()


                ' Each block series starts at (0,0), so its area fill is anchored on the zero line
                ' from the origin.
                For i = 0 To 6 Step 1
                    Chart1.Series.Add(serien_name_positiv(i))
                    Chart1.Series(serien_name_positiv(i)).ChartType = DataVisualization.Charting.SeriesChartType.Area
                    Chart1.Series(serien_name_positiv(i)).ChartArea = "ChartArea1"

                    Chart1.Series(serien_name_positiv(i)).Points.Clear()
                    Chart1.Series(serien_name_positiv(i)).Points.AddXY(0, 0) ' Am Startpunkt der Matrix
                Next

                Chart1.Series(serien_name_positiv(0)).Color = Color.FromArgb(255, 224, 192)
                Chart1.Series(serien_name_positiv(1)).Color = Color.FromArgb(192, 255, 192)
                Chart1.Series(serien_name_positiv(2)).Color = Color.FromArgb(192, 255, 255)
                Chart1.Series(serien_name_positiv(3)).Color = Color.Aqua
                Chart1.Series(serien_name_positiv(5)).Color = Color.FromArgb(100, 230, 230)
                Chart1.Series(serien_name_positiv(4)).Color = Color.FromArgb(128, 255, 255)
                Chart1.Series(serien_name_positiv(6)).Color = Color.FromArgb(192, 192, 255)
                ' A black border of width 2 outlines each block, so neighbouring blocks with
                ' similar fills stay apart.
                For i = 0 To 6 Step 1

                    Chart1.Series(serien_name_positiv(i)).BorderColor = Color.Black
                    Chart1.Series(serien_name_positiv(i)).BorderWidth = 2

                Next


                ' labels(3) is created here too but only ever receives the origin point. labels(4)
                ' is created and later emptied, so positive mode shows no start-time column.
                Chart1.Series.Add(labels(3))
                Chart1.Series(labels(3)).ChartType = DataVisualization.Charting.SeriesChartType.Area


                Chart1.Series.Add(labels(4))
                Chart1.Series(labels(4)).ChartType = DataVisualization.Charting.SeriesChartType.Column
                Chart1.Series(labels(4)).CustomProperties = screenwert

                Chart1.Series(labels(3)).ChartArea = "ChartArea1"
                Chart1.ChartAreas("ChartArea1").AxisX.Minimum = Val("0")
                Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 1

                Me.SuspendLayout()
                Chart1.Series(labels(3)).Points.Clear()
                Chart1.Series(labels(3)).Points.AddXY(0, 0) ' Am Startpunkt der Matrix

                ' Status 0 scales every value by the area and 1000 and titles the axis mA. Status
                ' 1 takes the box values unchanged.
                Select Case status_prozess_anzeige

                    Case 0

                        Chart1.ChartAreas("ChartArea1").AxisY.Title = "mA"

                        Chart1.ChartAreas("ChartArea1").BackColor = Color.FromArgb(153, 255, 255)
                        Try
                            ' Each value is written to both fields at the same index, so every
                            ' step is flat: a segment's start and end share one level. Example:
                            ' box "0.3" with area "4" gives 1200.
                            strom_punkte1(0) = KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(0) = KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(1) = KSQ_P_TB_Vornickel_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(1) = KSQ_P_TB_Vornickel_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(2) = KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(2) = KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(3) = KSQ_P_TB_Belegen_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(3) = KSQ_P_TB_Belegen_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(4) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(4) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(5) = KSQ_P_TB_Belegen_Strom_soll1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(5) = KSQ_P_TB_Belegen_Strom_soll1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(6) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(6) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(7) = KSQ_P_TB_Belegen_Strom_soll2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(7) = KSQ_P_TB_Belegen_Strom_soll2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(8) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(8) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(9) = KSQ_P_TB_Belegen_Strom_soll3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(9) = KSQ_P_TB_Belegen_Strom_soll3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(10) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(10) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(11) = KSQ_P_TB_Einbetten_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(11) = KSQ_P_TB_Einbetten_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(12) = KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(12) = KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                        Catch ex As Exception
                            ' Same fallback as in negative mode: the area becomes "1" and every
                            ' value is recomputed. A value box that is still not numeric sends the
                            ' error to the outer Catch.
                            TB_flaeche_in_dm2_vorgabe.Text = "1"

                            strom_punkte1(0) = KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(0) = KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(1) = KSQ_P_TB_Vornickel_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(1) = KSQ_P_TB_Vornickel_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(2) = KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(2) = KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(3) = KSQ_P_TB_Belegen_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(3) = KSQ_P_TB_Belegen_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(4) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(4) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(5) = KSQ_P_TB_Belegen_Strom_soll1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(5) = KSQ_P_TB_Belegen_Strom_soll1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(6) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(6) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(7) = KSQ_P_TB_Belegen_Strom_soll2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(7) = KSQ_P_TB_Belegen_Strom_soll2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(8) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(8) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(9) = KSQ_P_TB_Belegen_Strom_soll3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(9) = KSQ_P_TB_Belegen_Strom_soll3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(10) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(10) = KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000

                            strom_punkte1(11) = KSQ_P_TB_Einbetten_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(11) = KSQ_P_TB_Einbetten_Strom_soll.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte1(12) = KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                            strom_punkte2(12) = KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text * TB_flaeche_in_dm2_vorgabe.Text * 1000
                        End Try


                    Case 1

                        ' The second BackColor assignment below replaces this one, so status 1
                        ' ends with the (204,255,229) background.
                        Chart1.ChartAreas("ChartArea1").BackColor = Color.FromArgb(153, 255, 255)
                        Chart1.ChartAreas("ChartArea1").AxisY.Title = "A*dm²"
                        Chart1.ChartAreas("ChartArea1").BackColor = Color.FromArgb(204, 255, 229)
                        ' Text converts implicitly to Double. Indexes 13 to 15 are not written in
                        ' either status and keep their earlier values.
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

                End Select

                ' Block 0 draws the level of entry 0 from its start to its end, then drops to 0
                ' only 0.001 later. The area therefore ends with a near-vertical edge instead of
                ' sloping into the next block. In axis units, 0.001 is 0.06 s for minutes, 3.6 s
                ' for hours and 86.4 s for days.
                Chart1.Series(serien_name_positiv(0)).Points.AddXY(zeit_punkte1(0), strom_punkte1(0))
                Chart1.Series(serien_name_positiv(0)).Points.AddXY(zeit_punkte2(0), strom_punkte2(0))
                Chart1.Series(serien_name_positiv(0)).Points.AddXY(zeit_punkte2(0) + 0.001, 0)
                ' Block 1 rises from 0 just before entry 1 and covers entries 1 and 2 as one shape
                ' before dropping back to 0.
                Chart1.Series(serien_name_positiv(1)).Points.AddXY(zeit_punkte1(1) - 0.001, 0)
                Chart1.Series(serien_name_positiv(1)).Points.AddXY(zeit_punkte1(1), strom_punkte1(1))
                Chart1.Series(serien_name_positiv(1)).Points.AddXY(zeit_punkte2(1), strom_punkte2(1))

                Chart1.Series(serien_name_positiv(1)).Points.AddXY(zeit_punkte1(2), strom_punkte1(2))
                Chart1.Series(serien_name_positiv(1)).Points.AddXY(zeit_punkte2(2), strom_punkte2(2))
                Chart1.Series(serien_name_positiv(1)).Points.AddXY(zeit_punkte2(2) + 0.001, 0)


                ' The lead-in zero point already includes the current Reihenfolgefaktor, so the
                ' block starts where earlier blocks pushed it.
                Chart1.Series(serien_name_positiv(2)).Points.AddXY((zeit_punkte1(3) + Reihenfolgefaktor - 0.001), 0)

                ' The pass count is the repetition box text converted to Integer. A value of 0 or
                ' less runs no pass, and non-numeric text throws to the outer Catch.
                For zaehler As Integer = 1 To KSQ_P_TB_Belegen_Wiederholungen_soll.Text Step 1
                    Chart1.Series(serien_name_positiv(2)).Points.AddXY((zeit_punkte1(3) + Reihenfolgefaktor), strom_punkte1(3))
                    Chart1.Series(serien_name_positiv(2)).Points.AddXY((zeit_punkte2(3) + Reihenfolgefaktor), strom_punkte2(3))
                    Chart1.Series(serien_name_positiv(2)).Points.AddXY((zeit_punkte1(4) + Reihenfolgefaktor), strom_punkte1(4))
                    Chart1.Series(serien_name_positiv(2)).Points.AddXY((zeit_punkte2(4) + Reihenfolgefaktor), strom_punkte2(4))
                    ' After each pass the shift grows by one period, from entry 3's start to entry
                    ' 4's end. Example: t1(3)=10, t2(4)=14, three repetitions draw copies at
                    ' offsets 0, 4 and 8 and leave the factor at 12.
                    Reihenfolgefaktor = Reihenfolgefaktor + zeit_punkte2(4) - zeit_punkte1(3)
                Next

                ' Taking one period back leaves the offset of the last copy (8 in the example), so
                ' the closing zero lands at 14 + 8 + 0.001 = 22.001. Every later block then moves
                ' right by (n−1) periods. With 0 repetitions the factor drops by one period, and
                ' later blocks move left.
                Reihenfolgefaktor = Reihenfolgefaktor - (zeit_punkte2(4) - zeit_punkte1(3))
                Chart1.Series(serien_name_positiv(2)).Points.AddXY(zeit_punkte2(4) + Reihenfolgefaktor + 0.001, 0)


                ' Same repeat scheme for entries 5–6. Its shift starts from the value left by the
                ' previous block, so shifts add up across blocks.
                Chart1.Series(serien_name_positiv(3)).Points.AddXY((zeit_punkte1(5) + Reihenfolgefaktor - 0.001), 0)

                ' Each pass plots the 5–6 pair at the current offset and then advances by the span
                ' from entry 5's start to entry 6's end.
                For zaehler As Integer = 1 To KSQ_P_TB_Belegen_Wiederholungen_soll1.Text Step 1
                    Chart1.Series(serien_name_positiv(3)).Points.AddXY((zeit_punkte1(5) + Reihenfolgefaktor), strom_punkte1(5))
                    Chart1.Series(serien_name_positiv(3)).Points.AddXY((zeit_punkte2(5) + Reihenfolgefaktor), strom_punkte2(5))
                    Chart1.Series(serien_name_positiv(3)).Points.AddXY((zeit_punkte1(6) + Reihenfolgefaktor), strom_punkte1(6))
                    Chart1.Series(serien_name_positiv(3)).Points.AddXY((zeit_punkte2(6) + Reihenfolgefaktor), strom_punkte2(6))
                    Reihenfolgefaktor = Reihenfolgefaktor + zeit_punkte2(6) - zeit_punkte1(5)
                Next

                ' Undoing the last advance places the closing zero right after the final copy, and
                ' hands the accumulated shift to the next block.
                Reihenfolgefaktor = Reihenfolgefaktor - (zeit_punkte2(6) - zeit_punkte1(5))
                Chart1.Series(serien_name_positiv(3)).Points.AddXY(zeit_punkte2(6) + Reihenfolgefaktor + 0.001, 0)


                ' Same repeat scheme for entries 7–8, continuing from the accumulated shift.
                Chart1.Series(serien_name_positiv(4)).Points.AddXY((zeit_punkte1(7) + Reihenfolgefaktor - 0.001), 0)

                For zaehler As Integer = 1 To KSQ_P_TB_Belegen_Wiederholungen_soll2.Text Step 1
                    Chart1.Series(serien_name_positiv(4)).Points.AddXY((zeit_punkte1(7) + Reihenfolgefaktor), strom_punkte1(7))
                    Chart1.Series(serien_name_positiv(4)).Points.AddXY((zeit_punkte2(7) + Reihenfolgefaktor), strom_punkte2(7))
                    Chart1.Series(serien_name_positiv(4)).Points.AddXY((zeit_punkte1(8) + Reihenfolgefaktor), strom_punkte1(8))
                    Chart1.Series(serien_name_positiv(4)).Points.AddXY((zeit_punkte2(8) + Reihenfolgefaktor), strom_punkte2(8))
                    Reihenfolgefaktor = Reihenfolgefaktor + zeit_punkte2(8) - zeit_punkte1(7)
                Next

                ' Undoing the last advance places the closing zero after the final copy of entry
                ' 8.
                Reihenfolgefaktor = Reihenfolgefaktor - (zeit_punkte2(8) - zeit_punkte1(7))
                Chart1.Series(serien_name_positiv(4)).Points.AddXY(zeit_punkte2(8) + Reihenfolgefaktor + 0.001, 0)


                ' Same repeat scheme for entries 9–10, continuing from the accumulated shift.
                Chart1.Series(serien_name_positiv(5)).Points.AddXY((zeit_punkte1(9) + Reihenfolgefaktor - 0.001), 0)

                For zaehler As Integer = 1 To KSQ_P_TB_Belegen_Wiederholungen_soll3.Text Step 1
                    Chart1.Series(serien_name_positiv(5)).Points.AddXY((zeit_punkte1(9) + Reihenfolgefaktor), strom_punkte1(9))
                    Chart1.Series(serien_name_positiv(5)).Points.AddXY((zeit_punkte2(9) + Reihenfolgefaktor), strom_punkte2(9))
                    Chart1.Series(serien_name_positiv(5)).Points.AddXY((zeit_punkte1(10) + Reihenfolgefaktor), strom_punkte1(10))
                    Chart1.Series(serien_name_positiv(5)).Points.AddXY((zeit_punkte2(10) + Reihenfolgefaktor), strom_punkte2(10))
                    Reihenfolgefaktor = Reihenfolgefaktor + zeit_punkte2(10) - zeit_punkte1(9)
                Next

                ' Undoing the last advance places the closing zero after the final copy of entry
                ' 10.
                Reihenfolgefaktor = Reihenfolgefaktor - (zeit_punkte2(10) - zeit_punkte1(9))
                Chart1.Series(serien_name_positiv(5)).Points.AddXY(zeit_punkte2(10) + Reihenfolgefaktor + 0.001, 0)

                ' Final block: entries 11 and 12 are drawn once, shifted by the sum of all repeat
                ' shifts and framed by zero points 0.001 before and after.
                Chart1.Series(serien_name_positiv(6)).Points.AddXY((zeit_punkte1(11) + Reihenfolgefaktor - 0.001), 0)
                Chart1.Series(serien_name_positiv(6)).Points.AddXY((zeit_punkte1(11) + Reihenfolgefaktor), strom_punkte1(11))
                Chart1.Series(serien_name_positiv(6)).Points.AddXY((zeit_punkte2(11) + Reihenfolgefaktor), strom_punkte2(11))
                Chart1.Series(serien_name_positiv(6)).Points.AddXY((zeit_punkte1(12) + Reihenfolgefaktor), strom_punkte1(12))
                Chart1.Series(serien_name_positiv(6)).Points.AddXY((zeit_punkte2(12) + Reihenfolgefaktor), strom_punkte2(12))
                Chart1.Series(serien_name_positiv(6)).Points.AddXY((zeit_punkte2(12) + Reihenfolgefaktor + 0.001), 0)

                ' Resumes the layout suspended before the points were added.
                Me.ResumeLayout()
                Dim max_temporaer(2) As Double
                max_temporaer(0) = strom_punkte1.Max
                max_temporaer(1) = strom_punkte2.Max
                If max_temporaer(0) > max_temporaer(1) Then
                    max_temporaer(2) = max_temporaer(0)
                Else
                    max_temporaer(2) = max_temporaer(1)
                End If

                ' The marker series is emptied and gets no point in this mode.
                Chart1.Series(labels(4)).Points.Clear()
                Return vbEmpty

            Catch ex As Exception
                ' Layout is resumed here as well, so a failed draw does not leave the control
                ' suspended before the message appears.
                Me.ResumeLayout()
                MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "Fehler-Message:" & ex.Message)

            End Try

        End If


    End Function


#End Region

End Class

' Samples each unit's current and voltage settings and channel states into a set of rolling queues
' at several rates, then redraws the two charts on Diagramme11 from one chosen queue. sub_chart
' runs in three stages. If the argument is 0, it first advances the per-unit tick counters and
' pushes a 14-value record into the queues. It then sets the X and Y axes from the device type,
' the trackbars and the time-range combo box. Last, it clears the point series and replots them
' from the queue picked by Q_Unit and zeitraum_diagramm. The state it shares is
' enqueue_timer_ticker, the Strom_queue_0 to Strom_queue_6 arrays, Queue_wert and the labels
' array, which holds the series and axis titles.
Imports comport3

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Diagramm 
    Private Sub sub_chart(tricker As Byte)
        T_trigger.Text = tricker.ToString
        Dim yaxis_1_maximum As Integer
        Dim yaxis_2_maximum As Integer
        Dim yaxis_3_maximum As Integer
        Dim Index11 As Integer
        ' Picks the base Y maxima from the selected device type. Chart1 uses yaxis_1, and Chart2
        ' uses yaxis_2 and yaxis_3, which are equal in every branch. Any type not listed falls to
        ' Case Else with 5000, 10 and 10. The y1_label text set in each branch is replaced further
        ' down by the scaled maximum.
        Select Case typnummer(diagramm_gewaelt)
            Case 1204
                yaxis_1_maximum = 500
                yaxis_2_maximum = 8
                yaxis_3_maximum = 8
                Diagramme11.y1_label.Text = "500"
            Case 1210
                yaxis_1_maximum = 3000
                yaxis_2_maximum = 6
                yaxis_3_maximum = 6
                Diagramme11.y1_label.Text = "3000"
            Case 1216
                yaxis_1_maximum = 5000
                yaxis_2_maximum = 6
                yaxis_3_maximum = 6
                Diagramme11.y1_label.Text = "5000"
            Case 1224
                yaxis_1_maximum = 7000
                yaxis_2_maximum = 6
                yaxis_3_maximum = 6
                Diagramme11.y1_label.Text = "7000"
            Case 1225
                yaxis_1_maximum = 30000
                yaxis_2_maximum = 8
                yaxis_3_maximum = 8
                Diagramme11.y1_label.Text = "30000"
            Case 1250
                yaxis_1_maximum = 55000
                yaxis_2_maximum = 10
                yaxis_3_maximum = 10
                Diagramme11.y1_label.Text = "60000"
            Case 2180
                yaxis_1_maximum = 10000
                yaxis_2_maximum = 6
                yaxis_3_maximum = 6
                Diagramme11.y1_label.Text = "10000"
            Case 3025
                yaxis_1_maximum = 30000
                yaxis_2_maximum = 32
                yaxis_3_maximum = 32
                Diagramme11.y1_label.Text = "30000"
            Case Else
                yaxis_1_maximum = 5000
                yaxis_2_maximum = 10
                yaxis_3_maximum = 10
                Diagramme11.y1_label.Text = "5000"
        End Select
        ' Scales the base maxima by trackbar value over 10. For example, type 1210 with TrackBar2
        ' at 5 gives 5 * 3000 / 10 = 1500. With TrackBar3 at 3 and a base of 6, 1.8 comes out,
        ' which CInt rounds to 2. A trackbar value of 10 leaves the base unchanged.
        yaxis_1_maximum = CInt(Diagramme11.TrackBar2.Value * yaxis_1_maximum / 10)
        Dim yaxis_1_minimum As Integer = CInt(Diagramme11.TrackBar2.Value * yaxis_1_maximum / 10)
        yaxis_2_maximum = CInt(Diagramme11.TrackBar3.Value * yaxis_2_maximum / 10)
        yaxis_3_maximum = CInt(Diagramme11.TrackBar3.Value * yaxis_3_maximum / 10)
        ' Floors the Chart1 maximum at 40. For example, type 1204 with TrackBar2 at 0 computes 0
        ' and is raised to 40. The Chart2 maxima have no floor, so TrackBar3 at 0 gives them 0.
        If yaxis_1_maximum < 40 Then
            yaxis_1_maximum = 40
        End If
        Diagramme11.y1_label.Text = yaxis_1_maximum.ToString
        Diagramme11.Y2_label.Text = yaxis_2_maximum.ToString
        Dim Index As Integer
        Dim Index1 As Integer
        ' Only a call with 0 records new samples. Any other value skips straight to redrawing from
        ' the queues as they stand.
        If tricker = 0 Then

            ' Column 1 to 5 of each row counts ticks for queue 1 to 5 of that unit. All 24 rows
            ' advance on every sampling call, including units that the loop below skips.
            For Index11 = 0 To 23
                enqueue_timer_ticker(Index11, 1) = enqueue_timer_ticker(Index11, 1) + 1
                enqueue_timer_ticker(Index11, 2) = enqueue_timer_ticker(Index11, 2) + 1
                enqueue_timer_ticker(Index11, 3) = enqueue_timer_ticker(Index11, 3) + 1
                enqueue_timer_ticker(Index11, 4) = enqueue_timer_ticker(Index11, 4) + 1
                enqueue_timer_ticker(Index11, 5) = enqueue_timer_ticker(Index11, 5) + 1
            Next

            ' Position n in this array is the control for unit n, matching the second index of
            ' Strom_set, Spannung_set, kanalzustand and the queue arrays.
            Dim cp1 As cc_comport() = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, _
                Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, _
                Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, _
                Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}
            For index = 0 To 23
                Try
                    ' Only units whose Start control is disabled get a record. A skipped unit's
                    ' counters keep growing. So when that unit is sampled again, every counter
                    ' already past its threshold adds a record to its slower queue on that first
                    ' tick.
                    If Not cp1(index).Start.Enabled Then
                        ' Record layout, by position: 0 to 3 are Strom_set 1 to 4, and 4 to 7 are
                        ' Spannung_set 1 to 4. Positions 8 and 9 are plotted as the labels(15)
                        ' series, and 10 to 13 are kanalzustand 1 to 4. The drawing code below
                        ' reads these same positions.
                        Queue_wert = {Strom_set(1, index), Strom_set(2, index), Strom_set(3, index), Strom_set(4, index), _
                         Spannung_set(1, index), Spannung_set(2, index), Spannung_set(3, index), Spannung_set(4, index), 0, 0, _
                          kanalzustand(1, index), kanalzustand(2, index), kanalzustand(3, index), kanalzustand(4, index)}
                        ' A unit with no_data False gets a record from its live settings. Any
                        ' other value gets the fixed no-data record.
                        Select Case cp1(index).no_data
                            Case False
                                Queue_wert = {Strom_set(1, index), Strom_set(2, index), Strom_set(3, index), Strom_set(4, index), _
                           Spannung_set(1, index), Spannung_set(2, index), Spannung_set(3, index), Spannung_set(4, index), 0, 0, _
                            kanalzustand(1, index), kanalzustand(2, index), kanalzustand(3, index), kanalzustand(4, index)}
                                ' Adds one record and removes the oldest one, so the queue length
                                ' stays as it was. Each queue is therefore a sliding window whose
                                ' time span depends on how often it is fed.
                                Strom_queue_0(index).Enqueue(Queue_wert)
                                Strom_queue_0(index).dequeue()
                                ' Queue 1 gets a record on every 24th sampling call. The counter
                                ' reaches 24 after 24 increments, passes the test and is reset to
                                ' 0, so the next record comes 24 calls later.
                                If enqueue_timer_ticker(index, 1) > 23 Then
                                    Queue_wert = {Strom_set(1, index), Strom_set(2, index), Strom_set(3, index), Strom_set(4, index), _
                            Spannung_set(1, index), Spannung_set(2, index), Spannung_set(3, index), Spannung_set(4, index), 0, 0, _
                            kanalzustand(1, index), kanalzustand(2, index), kanalzustand(3, index), kanalzustand(4, index)}
                                    Strom_queue_1(index).Enqueue(Queue_wert)
                                    Strom_queue_1(index).dequeue()
                                    enqueue_timer_ticker(index, 1) = 0
                                    Dim ma As Object() = Strom_queue_1(index).ToArray
                                End If
                                ' Queue 2 is fed on every 168th call, because the counter must
                                ' exceed 167 before it is reset.
                                If enqueue_timer_ticker(index, 2) > 167 Then
                                    Queue_wert = {Strom_set(1, index), Strom_set(2, index), Strom_set(3, index), Strom_set(4, index), _
                           Spannung_set(1, index), Spannung_set(2, index), Spannung_set(3, index), Spannung_set(4, index), 0, 0, _
                           kanalzustand(1, index), kanalzustand(2, index), kanalzustand(3, index), kanalzustand(4, index)}
                                    Strom_queue_2(index).Enqueue(Queue_wert)
                                    Strom_queue_2(index).dequeue()
                                    enqueue_timer_ticker(index, 2) = 0
                                End If
                                ' Queue 3 is fed on every 720th call.
                                If enqueue_timer_ticker(index, 3) > 719 Then
                                    Queue_wert = {Strom_set(1, index), Strom_set(2, index), Strom_set(3, index), Strom_set(4, index), _
                           Spannung_set(1, index), Spannung_set(2, index), Spannung_set(3, index), Spannung_set(4, index), 0, 0, _
                            kanalzustand(1, index), kanalzustand(2, index), kanalzustand(3, index), kanalzustand(4, index)}
                                    Strom_queue_3(index).Enqueue(Queue_wert)
                                    Strom_queue_3(index).dequeue()
                                    enqueue_timer_ticker(index, 3) = 0
                                End If
                                ' Queue 4 is fed on every 2160th call.
                                If enqueue_timer_ticker(index, 4) > 2159 Then
                                    Queue_wert = {Strom_set(1, index), Strom_set(2, index), Strom_set(3, index), Strom_set(4, index), _
                           Spannung_set(1, index), Spannung_set(2, index), Spannung_set(3, index), Spannung_set(4, index), 0, 0, _
                            kanalzustand(1, index), kanalzustand(2, index), kanalzustand(3, index), kanalzustand(4, index)}
                                    Strom_queue_4(index).Enqueue(Queue_wert)
                                    Strom_queue_4(index).dequeue()
                                    enqueue_timer_ticker(index, 4) = 0
                                End If
                                ' Queue 5 is fed on every 8760th call. Each slower queue therefore
                                ' spans that many times the period of queue 0 for the same length.
                                If enqueue_timer_ticker(index, 5) > 8759 Then
                                    Queue_wert = {Strom_set(1, index), Strom_set(2, index), Strom_set(3, index), Strom_set(4, index), _
                           Spannung_set(1, index), Spannung_set(2, index), Spannung_set(3, index), Spannung_set(4, index), 0, 0, _
                            kanalzustand(1, index), kanalzustand(2, index), kanalzustand(3, index), kanalzustand(4, index)}
                                    Strom_queue_5(index).Enqueue(Queue_wert)
                                    Strom_queue_5(index).dequeue()
                                    enqueue_timer_ticker(index, 5) = 0
                                End If
                            Case Else  'no data
                                ' The no-data record is all zeros except 50000 at positions 8 and
                                ' 9. Those two values land in the labels(15) series on both
                                ' charts, where a live record puts 0. Its channel states are 0, so
                                ' the LB series draw at 0.
                                Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, _
                                     0, 0, 0, 0}
                                Strom_queue_0(index).Enqueue(Queue_wert)
                                Strom_queue_0(index).dequeue()
                                ' Uses the same thresholds and counter resets as the live branch,
                                ' so the slower queues stay on one time grid whether or not a unit
                                ' has data.
                                If enqueue_timer_ticker(index, 1) > 23 Then
                                    Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, _
                                        0, 0, 0, 0}
                                    Strom_queue_1(index).Enqueue(Queue_wert)
                                    Strom_queue_1(index).dequeue()
                                    enqueue_timer_ticker(index, 1) = 0
                                End If
                                If enqueue_timer_ticker(index, 2) > 167 Then
                                    Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, _
                                       0, 0, 0, 0}
                                    Strom_queue_2(index).Enqueue(Queue_wert)
                                    Strom_queue_2(index).dequeue()
                                    enqueue_timer_ticker(index, 2) = 0
                                End If
                                If enqueue_timer_ticker(index, 3) > 719 Then
                                    Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, _
                                 0, 0, 0, 0}
                                    Strom_queue_3(index).Enqueue(Queue_wert)
                                    Strom_queue_3(index).dequeue()
                                    enqueue_timer_ticker(index, 3) = 0
                                End If
                                If enqueue_timer_ticker(index, 4) > 2159 Then
                                    Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, _
                                   0, 0, 0, 0}
                                    Strom_queue_4(index).Enqueue(Queue_wert)
                                    Strom_queue_4(index).dequeue()
                                    enqueue_timer_ticker(index, 4) = 0
                                End If
                                If enqueue_timer_ticker(index, 5) > 8759 Then
                                    Queue_wert = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, _
                                0, 0, 0, 0}
                                    Strom_queue_5(index).Enqueue(Queue_wert)
                                    Strom_queue_5(index).dequeue()
                                    enqueue_timer_ticker(index, 5) = 0
                                End If
                        End Select
                    End If
                Catch ex As Exception
                    ' An error for one unit is reported with its code, and the loop goes on with
                    ' the next unit. Any counters of the failing unit that were not yet reset keep
                    ' their values.
                    MessageBox.Show("code115 " & ex.Message)
                End Try


            Next

        End If
        Try
            ' The combo index sets only the axis layout. An index of -1 or above 5 matches no
            ' case, which leaves the X axes and the labels(14) series as they were.
            Index = Diagramme11.CB_Diagramm_Zeitraum.SelectedIndex()
            Select Case Index
                Case 0



                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(0)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Title = labels(0)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Maximum = Val("60")
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 5 'Intervall X-Achse
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    ' StripLines(0) must already exist on the axis. If it does not, the index
                    ' throws and the Code144 handler runs, which skips all remaining axis and
                    ' series setup in this block.
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 5
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 10
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart1.Series(labels(14)).Points.Clear()
                    ' Refills the labels(14) series with one point per axis step, both ends
                    ' included. That is 61 points for a range of 0 to 60, and every other case
                    ' follows the same count rule.
                    For Index1 = 0 To 60
                        Diagramme11.Chart1.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.Title = labels(0)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Title = labels(0)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Maximum = Val("60")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Interval = 5 'Intervall X-Achse
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 5
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 10
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart2.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 60
                        Diagramme11.Chart2.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                Case 1
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(1)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Title = labels(1)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    ' Case 1 sets the range to 0 to 24, with labels every 2 and 1-wide strips
                    ' every 2.
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Maximum = Val("24")
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 2 'Intervall X-Achse
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 2
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart1.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 24
                        Diagramme11.Chart1.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.Title = labels(1)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Title = labels(1)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Maximum = Val("24")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Interval = 2 'Intervall X-Achse
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 2
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart2.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 24
                        Diagramme11.Chart2.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                Case 2
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Title = labels(2)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    ' Case 2 sets the range to 0 to 7, with a label at every unit. The / in 1 / 2
                    ' is floating division in Visual Basic, so the strips are 0.5 wide every 1.
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Maximum = Val("7")
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 1 'Intervall X-Achse
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1 / 2
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 1
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart1.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 7
                        Diagramme11.Chart1.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Title = labels(2)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Maximum = Val("7")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Interval = 1 'Intervall X-Achse
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1 / 2
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 1
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart2.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 7
                        Diagramme11.Chart2.Series(labels(14)).Points.AddXY(0, 0)
                    Next

                Case 3
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Title = labels(2)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    ' Case 3 sets the range to 0 to 30 and reuses the title from labels(2), as
                    ' cases 2 and 4 do.
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Maximum = Val("30")
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 2 'Intervall X-Achse
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1 * 1
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 2
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart1.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 30
                        Diagramme11.Chart1.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Title = labels(2)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Maximum = Val("30")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Interval = 2 'Intervall X-Achse
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1 * 1
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 2
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart2.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 30
                        Diagramme11.Chart2.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                Case 4
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Title = labels(2)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    ' Case 4 sets the range to 0 to 90. Chart1 here keeps labels every 5 with
                    ' 5-wide strips every 10.
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Maximum = Val("90")
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 5 'Intervall X-Achse
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 5
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 10
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart1.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 90
                        Diagramme11.Chart1.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.Title = labels(2)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Title = labels(2)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Maximum = Val("90")
                    ' In case 4, Chart2 alone gets labels every 2 and strips 3 wide every 6. This
                    ' is the only case where the two charts' X layouts differ.
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Interval = 2 'Intervall X-Achse
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 3
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 6
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart2.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 90
                        Diagramme11.Chart2.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                Case 5
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.Title = labels(3)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Title = labels(3)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    ' Case 5 sets the range to 0 to 12, with labels every 1 and 1-wide strips
                    ' every 2.
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Maximum = Val("12")
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.Interval = 1 'Intervall X-Achse
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 2
                    Diagramme11.Chart1.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart1.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 12
                        Diagramme11.Chart1.Series(labels(14)).Points.AddXY(0, 0)
                    Next
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.Title = labels(3)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Title = labels(3)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Minimum = Val("0")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Maximum = Val("12")
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.Interval = 1 'Intervall X-Achse
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.White
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).StripWidth = 1
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).Interval = 2
                    Diagramme11.Chart2.ChartAreas("ChartArea1").AxisX2.StripLines(0).IntervalOffset = 0
                    'Unsichtbare Kurve auf 0
                    Diagramme11.Chart2.Series(labels(14)).Points.Clear()
                    For Index1 = 0 To 12
                        Diagramme11.Chart2.Series(labels(14)).Points.AddXY(0, 0)
                    Next
            End Select

            ' Binds the four Chart1 value series and the labels(14) series to the single chart
            ' area and draws them with 5-pixel lines.
            Diagramme11.Chart1.Series(labels(6)).ChartArea = "ChartArea1"
            Diagramme11.Chart1.Series(labels(7)).ChartArea = "ChartArea1"
            Diagramme11.Chart1.Series(labels(8)).ChartArea = "ChartArea1"
            Diagramme11.Chart1.Series(labels(9)).ChartArea = "ChartArea1"
            Diagramme11.Chart1.Series(labels(14)).ChartArea = "ChartArea1"
            Diagramme11.Chart1.Series(labels(6)).BorderWidth = 5
            Diagramme11.Chart1.Series(labels(7)).BorderWidth = 5
            Diagramme11.Chart1.Series(labels(8)).BorderWidth = 5
            Diagramme11.Chart1.Series(labels(9)).BorderWidth = 5
            Diagramme11.Chart1.Series(labels(14)).BorderWidth = 5
            ' Both Chart1 Y axes use the scaled, floored maximum and start at 0, so the left and
            ' right scales match.
            Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY.Maximum = yaxis_1_maximum
            Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY2.Maximum = yaxis_1_maximum
            Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY.Minimum = 0
            Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY2.Minimum = 0
            Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY.Title = labels(4)
            Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY2.Title = labels(4)


            Diagramme11.Chart2.Series(labels(10)).ChartArea = "ChartArea1"
            Diagramme11.Chart2.Series(labels(11)).ChartArea = "ChartArea1"
            Diagramme11.Chart2.Series(labels(12)).ChartArea = "ChartArea1"
            Diagramme11.Chart2.Series(labels(13)).ChartArea = "ChartArea1"
            Diagramme11.Chart2.Series(labels(10)).BorderWidth = 5
            Diagramme11.Chart2.Series(labels(11)).BorderWidth = 5
            Diagramme11.Chart2.Series(labels(12)).BorderWidth = 5
            Diagramme11.Chart2.Series(labels(13)).BorderWidth = 5
            ' Chart2's left axis takes yaxis_2 and its right axis takes yaxis_3, which are equal
            ' after the scaling above. Ticks fall every 2, so a maximum of 3 shows ticks at 0 and
            ' 2.
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY.Maximum = yaxis_2_maximum
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY2.Maximum = yaxis_3_maximum
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY.Interval = 2
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY2.Interval = 2
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY.Minimum = 0
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY2.Minimum = 0
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY.Title = labels(5)
            Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY2.Title = labels(5)
        Catch ex As System.Exception
            MessageBox.Show("Code144" & ex.Message)
        End Try
        ' Layout is suspended while the series are rebuilt. The ResumeLayout calls sit in both the
        ' success and the catch path of the drawing block below.
        Me.SuspendLayout()


        Try

            ' Every call clears the plotted series and redraws them from the queue, so points
            ' never pile up across calls. The labels(14) series is not cleared here, because the
            ' axis block above refills it.
            Diagramme11.Chart1.Series(labels(6)).Points.Clear()
            Diagramme11.Chart1.Series(labels(7)).Points.Clear()
            Diagramme11.Chart1.Series(labels(8)).Points.Clear()
            Diagramme11.Chart1.Series(labels(9)).Points.Clear()
            Diagramme11.Chart1.Series(labels(15)).Points.Clear()

            Diagramme11.Chart2.Series(labels(10)).Points.Clear()
            Diagramme11.Chart2.Series(labels(11)).Points.Clear()
            Diagramme11.Chart2.Series(labels(12)).Points.Clear()
            Diagramme11.Chart2.Series(labels(13)).Points.Clear()
            Diagramme11.Chart2.Series(labels(15)).Points.Clear()
            ' The LB1 to LB4 series show the channel states and are rebuilt from positions 10 to
            ' 13 of each record.
            Diagramme11.Chart2.Series("LB1").Points.Clear()
            Diagramme11.Chart2.Series("LB2").Points.Clear()
            Diagramme11.Chart2.Series("LB3").Points.Clear()
            Diagramme11.Chart2.Series("LB4").Points.Clear()
        Catch ex As System.Exception
            MessageBox.Show("Code123" & ex.Message)
        End Try

        Try
            Dim Index2 As Integer
            Dim x_axes As Double
            x_axes = 0
            ' Gathers the seven queues of unit Q_Unit. The queue drawn is chosen by
            ' zeitraum_diagramm, not by the combo index used for the axes. Strom_queue_6 is listed
            ' here but is never fed by this method. A zeitraum_diagramm outside 0 to 6 throws, and
            ' the catch below shows the stack trace.
            Dim Strom_queue_zeitraum() As Object = {Strom_queue_0(Q_Unit), Strom_queue_1(Q_Unit), Strom_queue_2(Q_Unit), Strom_queue_3(Q_Unit), Strom_queue_4(Q_Unit), Strom_queue_5(Q_Unit), Strom_queue_6(Q_Unit)}
            ' ToArray takes a snapshot of the queue in order from oldest to newest, so the points
            ' are added in that order.
            Dim Max_array_Size_welches_array() As Object = Strom_queue_zeitraum(zeitraum_diagramm).ToArray
            Dim Strom_datum_arr(13) As Integer
            ' The loop runs over every record in the queue, the newest included. An empty queue
            ' draws nothing.
            For Index2 = 0 To Max_array_Size_welches_array.Length - 1

                ' Each queue element is taken as the 14-value record built above, and the
                ' positions below refer to that layout.
                Strom_datum_arr = Max_array_Size_welches_array(Index2)

                ' Chart1 points get X 0 and the raw current values from positions 0 to 3.
                Diagramme11.Chart1.Series(labels(6)).Points.AddXY(0, Strom_datum_arr(0))
                Diagramme11.Chart1.Series(labels(7)).Points.AddXY(0, Strom_datum_arr(1))
                Diagramme11.Chart1.Series(labels(8)).Points.AddXY(0, Strom_datum_arr(2))
                Diagramme11.Chart1.Series(labels(9)).Points.AddXY(0, Strom_datum_arr(3))
                ' Position 8 is 0 for a live record and 50000 for a no-data record.
                Diagramme11.Chart1.Series(labels(15)).Points.AddXY(0, Strom_datum_arr(8)) 'Kontroll
                'Y2
                Diagramme11.Chart2.Series(labels(10)).Points.AddXY(x_axes, CSng(Strom_datum_arr(4) / 10))
                ' Voltage values from positions 4 to 7 are divided by 10 as Single, so a stored
                ' 123 plots as 12.3. x_axes is never changed here, so every Chart2 point also has
                ' X 0.
                Diagramme11.Chart2.Series(labels(11)).Points.AddXY(x_axes, CSng(Strom_datum_arr(5) / 10))
                Diagramme11.Chart2.Series(labels(12)).Points.AddXY(x_axes, CSng(Strom_datum_arr(6) / 10))
                Diagramme11.Chart2.Series(labels(13)).Points.AddXY(x_axes, CSng(Strom_datum_arr(7) / 10))
                Diagramme11.Chart2.Series(labels(15)).Points.AddXY(0, Strom_datum_arr(9)) 'Kontroll

                ' Each channel whose state equals exactly 1 draws at a quarter of Chart2's Y
                ' maximum, and any other value draws at 0. For example, a maximum of 6 gives a
                ' height of 1.5.
                Dim lb() As String = {"LB1", "LB2", "LB3", "LB4"}
                Dim relai() As Integer = {Strom_datum_arr(10), Strom_datum_arr(11), Strom_datum_arr(12), Strom_datum_arr(13)}
                For Index = 0 To 3
                    If relai(Index) = 1 Then
                        Diagramme11.Chart2.Series(lb(Index)).Points.AddXY(x_axes, yaxis_2_maximum / 4)
                    Else
                        Diagramme11.Chart2.Series(lb(Index)).Points.AddXY(x_axes, 0)
                    End If
                Next
            Next

            ' The two arrays are matched by position, pairing each series name with an HTML
            ' colour. Each LB series gets the same colour as the V series of the same number.
            Dim Colorcode1() As String = {"#418CF0", "#FCB441", "#DF3A02", "#056492", "#BFBFBF", "#FCB441", "#DF3A02", "#056492", "#BFBFBF", "#1A3B69"}
            Dim canal() As String = {"Legende", "LB1", "LB2", "LB3", "LB4", "V-1", "V-2", "V-3", "V-4", "NC"}
            For index = 0 To 9
                Diagramme11.Chart2.Series(canal(index)).Color = System.Drawing.ColorTranslator.FromHtml(Colorcode1(index))
            Next
            Me.ResumeLayout()

        Catch ex As Exception
            ' On any error in drawing, the message shows the full stack trace. Layout is resumed
            ' here too, so the earlier SuspendLayout is still balanced.
            MessageBox.Show((New System.Diagnostics.StackTrace(ex, True)).ToString() & vbCrLf & "-/-" & ex.Message)
            Me.ResumeLayout()
        End Try
        ' The chart backgrounds are set after both handlers, so they are applied even when drawing
        ' failed.
        Diagramme11.Chart1.BackColor = Color.Snow
        Diagramme11.Chart2.BackColor = Color.Snow
    End Sub

End Class

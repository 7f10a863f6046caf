' Ersatz für System.Windows.Forms.DataVisualization.Charting.Chart (MS Chart) unter Mono: ein
' Control, das Bereiche, Serien, Legenden und Titel so behält, wie sie gesetzt werden, und sie in
' OnPaint schlicht zeichnet: Achsen mit Teilung, Streifen, Linien, Flächen, Säulen, Achsentitel,
' Titel und eine kleine Legende. Kein Drucken, kein 3D, keine eigenen Ereignisse.

Public Class Chart
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Public ReadOnly Property ChartAreas As BenannteListe(Of ChartArea)
    Public ReadOnly Property Series As BenannteListe(Of Series)
    Public ReadOnly Property Legends As BenannteListe(Of Legend)
    Public ReadOnly Property Titles As BenannteListe(Of Title)

    ' Farben der Serien ohne eigene Farbe, der Reihe nach; dieselben Farbcodes setzt Form1.9 (sub_chart) von Hand
    Private Shared ReadOnly Farben() As String = {"#418CF0", "#FCB441", "#DF3A02", "#056492", "#BFBFBF", "#1A3B69"}

    ''' <summary>Lage einer Achse auf dem Bildschirm: Wertebereich, Teilung und ob sie gezeigt wird.</summary>
    Private Class Skala
        Public Von, Bis, Schritt As Double
        Public Sichtbar As Boolean

        ''' <summary>Zahl der Schritte von Von bis Bis.</summary>
        Public Function Teile() As Integer
            Return CInt(Math.Floor((Bis - Von) / Schritt + 0.000000001))
        End Function
    End Class

    Public Sub New()
        ChartAreas = New BenannteListe(Of ChartArea)(Me)
        Series = New BenannteListe(Of Series)(Me)
        Legends = New BenannteListe(Of Legend)(Me)
        Titles = New BenannteListe(Of Title)(Me)
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.White
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    Private Function BereichVon(s As Series) As ChartArea
        Dim i = ChartAreas.IndexOf(s.ChartArea)
        If i >= 0 Then Return ChartAreas(i)
        If ChartAreas.Count > 0 Then Return ChartAreas(0)
        Return Nothing
    End Function

    Private Function LegendeVon(s As Series) As Legend
        Dim i = Legends.IndexOf(s.Legend)
        If i >= 0 Then Return Legends(i)
        If Legends.Count > 0 Then Return Legends(0)
        Return Nothing
    End Function

    Private Function FarbeVon(s As Series) As Color
        If Not s.Color.IsEmpty Then Return s.Color
        Return ColorTranslator.FromHtml(Farben(Series.IndexOf(s) Mod Farben.Length))
    End Function

    ''' <summary>X-Werte der Punkte; nach Reihenfolge (1, 2, 3 ...) bei IsXValueIndexed oder wenn alle X-Werte 0 sind.</summary>
    Private Function XWerte(s As Series) As Double()
        Dim x(s.Points.Count - 1) As Double
        Dim alleNull = True
        For i = 0 To x.Length - 1
            x(i) = s.Points(i).XValue
            If x(i) <> 0 Then alleNull = False
        Next
        If s.IsXValueIndexed OrElse alleNull Then
            For i = 0 To x.Length - 1
                x(i) = i + 1
            Next
        End If
        Return x
    End Function

    Private Function YWerte(s As Series) As Double()
        Dim y(s.Points.Count - 1) As Double
        For i = 0 To y.Length - 1
            y(i) = s.Points(i).YValues(0)
        Next
        Return y
    End Function

    ''' <summary>Wertebereich einer Achse: gesetztes Minimum/Maximum, sonst aus den Werten (Y-Achsen immer mit 0).</summary>
    Private Shared Function SkalaBilden(achse As Axis, werte As List(Of Double), istY As Boolean, benutzt As Boolean, erste As Boolean) As Skala
        Dim sk As New Skala
        sk.Sichtbar = achse.Enabled = AxisEnabled.True OrElse (achse.Enabled = AxisEnabled.Auto AndAlso (benutzt OrElse erste))
        Dim von As Double = 0, bis As Double = 0
        If werte.Count > 0 Then
            von = werte.Min
            bis = werte.Max
        End If
        If istY Then
            von = Math.Min(von, 0)
            bis = Math.Max(bis, 0)
        End If
        If Not Double.IsNaN(achse.Minimum) Then von = achse.Minimum
        If Not Double.IsNaN(achse.Maximum) Then bis = achse.Maximum
        If bis <= von Then bis = von + 1
        ' Teilung: gesetztes Interval, sonst etwa fünf runde Schritte (1, 2 oder 5 mal 10er-Potenz)
        sk.Schritt = achse.Interval
        If sk.Schritt <= 0 OrElse (bis - von) / sk.Schritt > 100 Then
            Dim roh = (bis - von) / 5
            Dim p = Math.Pow(10, Math.Floor(Math.Log10(roh)))
            Dim m = roh / p
            sk.Schritt = p * If(m <= 1, 1, If(m <= 2, 2, If(m <= 5, 5, 10)))
        End If
        If Double.IsNaN(achse.Minimum) Then von = Math.Floor(von / sk.Schritt + 0.000000001) * sk.Schritt
        If Double.IsNaN(achse.Maximum) Then bis = Math.Ceiling(bis / sk.Schritt - 0.000000001) * sk.Schritt
        If bis <= von Then bis = von + sk.Schritt
        sk.Von = von
        sk.Bis = bis
        Return sk
    End Function

    Private Shared Function Zahl(wert As Double) As String
        Return wert.ToString("0.###")
    End Function

    ''' <summary>Breite der breitesten Zahl an einer Achse.</summary>
    Private Function ZahlenBreite(g As Graphics, sk As Skala) As Single
        Dim breite As Single = 0
        For k = 0 To sk.Teile
            breite = Math.Max(breite, g.MeasureString(Zahl(sk.Von + k * sk.Schritt), Font).Width)
        Next
        Return breite
    End Function

    ''' <summary>Zahl aus CustomProperties ("PointWidth=0.8, MinPixelPointWidth=5"), sonst vorgabe.</summary>
    Private Shared Function Eigenschaft(liste As String, name As String, vorgabe As Double) As Double
        For Each teil In If(liste, "").Split(","c)
            Dim paar = teil.Split("="c)
            Dim wert As Double
            If paar.Length = 2 AndAlso paar(0).Trim.ToLower = name.ToLower AndAlso
               Double.TryParse(paar(1).Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, wert) Then Return wert
        Next
        Return vorgabe
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        Dim rest As New RectangleF(0, 0, ClientSize.Width, ClientSize.Height)
        Dim mitte As New StringFormat With {.Alignment = StringAlignment.Center}

        ' Titel oben, untereinander
        For i = 0 To Titles.Count - 1
            If Titles(i).Text <> "" Then
                Dim h = g.MeasureString(Titles(i).Text, Font).Height
                g.DrawString(Titles(i).Text, Font, Brushes.Black, New RectangleF(rest.X, rest.Y + 2, rest.Width, h), mitte)
                rest.Y += h + 2
                rest.Height -= h + 2
            End If
        Next

        ' Legenden rechts: je Serie ein Farbfeld und ihr Name
        For i = Legends.Count - 1 To 0 Step -1
            Dim eintraege As New List(Of Series)
            For k = 0 To Series.Count - 1
                If Series(k).IsVisibleInLegend AndAlso LegendeVon(Series(k)) Is Legends(i) Then eintraege.Add(Series(k))
            Next
            If eintraege.Count = 0 Then Continue For
            Dim zeile = Font.Height + 2
            Dim breite As Single = 0
            For Each s In eintraege
                breite = Math.Max(breite, g.MeasureString(s.Name, Font).Width)
            Next
            breite += 26
            Dim kasten As New RectangleF(rest.Right - breite - 4, rest.Y + 8, breite, eintraege.Count * zeile + 6)
            g.DrawRectangle(Pens.Gray, kasten.X, kasten.Y, kasten.Width, kasten.Height)
            For k = 0 To eintraege.Count - 1
                Using pinsel As New SolidBrush(FarbeVon(eintraege(k)))
                    g.FillRectangle(pinsel, kasten.X + 4, kasten.Y + 4 + k * zeile + zeile \ 4, 14, zeile \ 2)
                End Using
                g.DrawString(eintraege(k).Name, Font, Brushes.Black, kasten.X + 22, kasten.Y + 4 + k * zeile)
            Next
            rest.Width -= breite + 8
        Next

        ' Bereiche untereinander
        For i = 0 To ChartAreas.Count - 1
            Dim h = rest.Height / ChartAreas.Count
            BereichZeichnen(g, ChartAreas(i), New RectangleF(rest.X, rest.Y + i * h, rest.Width, h))
        Next
    End Sub

    Private Sub BereichZeichnen(g As Graphics, bereich As ChartArea, r As RectangleF)
        Dim serien As New List(Of Series)
        For i = 0 To Series.Count - 1
            If BereichVon(Series(i)) Is bereich Then serien.Add(Series(i))
        Next

        ' Werte je Achse sammeln: X oder X2, Y oder Y2, je nach XAxisType/YAxisType der Serie
        Dim werte(3) As List(Of Double) ' 0 = X, 1 = X2, 2 = Y, 3 = Y2
        For i = 0 To 3
            werte(i) = New List(Of Double)
        Next
        Dim benutzt(3) As Boolean
        For Each s In serien
            Dim ax = If(s.XAxisType = AxisType.Secondary, 1, 0), ay = If(s.YAxisType = AxisType.Secondary, 3, 2)
            werte(ax).AddRange(XWerte(s))
            werte(ay).AddRange(YWerte(s))
            benutzt(ax) = True
            benutzt(ay) = True
        Next
        ' Eine Achse ohne eigene Serie zeigt den Bereich ihrer Partnerachse
        Dim x1 = SkalaBilden(bereich.AxisX, If(benutzt(0), werte(0), werte(1)), False, benutzt(0), Not benutzt(1))
        Dim x2 = SkalaBilden(bereich.AxisX2, If(benutzt(1), werte(1), werte(0)), False, benutzt(1), False)
        Dim y1 = SkalaBilden(bereich.AxisY, If(benutzt(2), werte(2), werte(3)), True, benutzt(2), Not benutzt(3))
        Dim y2 = SkalaBilden(bereich.AxisY2, If(benutzt(3), werte(3), werte(2)), True, benutzt(3), False)

        ' Ränder für Beschriftung und Achsentitel
        Dim fh As Single = Font.Height
        Dim yBreite = ZahlenBreite(g, y1), y2Breite = ZahlenBreite(g, y2)
        Dim links = 6 + If(y1.Sichtbar, yBreite + 4 + If(bereich.AxisY.Title <> "", fh + 2, 0), 0)
        Dim rechts = 12 + If(y2.Sichtbar, y2Breite + 4 + If(bereich.AxisY2.Title <> "", fh + 2, 0), 0)
        Dim oben = 8 + If(x2.Sichtbar, fh + 4 + If(bereich.AxisX2.Title <> "", fh + 2, 0), 0)
        Dim unten = 4 + If(x1.Sichtbar, fh + 4 + If(bereich.AxisX.Title <> "", fh + 2, 0), 0)
        Dim f As New RectangleF(r.X + links, r.Y + oben, r.Width - links - rechts, r.Height - oben - unten)
        If f.Width < 2 OrElse f.Height < 2 Then Return

        Dim px = Function(sk As Skala, v As Double) CSng(Math.Max(-100000, Math.Min(100000, f.Left + (v - sk.Von) / (sk.Bis - sk.Von) * f.Width)))
        Dim py = Function(sk As Skala, v As Double) CSng(Math.Max(-100000, Math.Min(100000, f.Bottom - (v - sk.Von) / (sk.Bis - sk.Von) * f.Height)))

        If Not bereich.BackColor.IsEmpty Then
            Using pinsel As New SolidBrush(bereich.BackColor)
                g.FillRectangle(pinsel, f)
            End Using
        End If
        g.SetClip(f)

        ' Gitter der Hauptachsen
        For k = 0 To x1.Teile
            g.DrawLine(Pens.Gainsboro, px(x1, x1.Von + k * x1.Schritt), f.Top, px(x1, x1.Von + k * x1.Schritt), f.Bottom)
        Next
        For k = 0 To y1.Teile
            g.DrawLine(Pens.Gainsboro, f.Left, py(y1, y1.Von + k * y1.Schritt), f.Right, py(y1, y1.Von + k * y1.Schritt))
        Next

        ' Streifen: auf X-Achsen senkrecht, auf Y-Achsen waagrecht
        Dim achsen() As Axis = {bereich.AxisX, bereich.AxisX2, bereich.AxisY, bereich.AxisY2}
        Dim skalen() As Skala = {x1, x2, y1, y2}
        For a = 0 To 3
            For Each st In achsen(a).StripLines
                Using pinsel As New SolidBrush(st.BackColor), stift As New Pen(st.BackColor)
                    Dim anfang = skalen(a).Von + st.IntervalOffset
                    For n = 1 To 1000
                        If a < 2 Then
                            Dim xa = px(skalen(a), anfang), xe = px(skalen(a), anfang + st.StripWidth)
                            If st.StripWidth = 0 Then g.DrawLine(stift, xa, f.Top, xa, f.Bottom) Else g.FillRectangle(pinsel, xa, f.Top, xe - xa, f.Height)
                        Else
                            Dim ya = py(skalen(a), anfang), ye = py(skalen(a), anfang + st.StripWidth)
                            If st.StripWidth = 0 Then g.DrawLine(stift, f.Left, ya, f.Right, ya) Else g.FillRectangle(pinsel, f.Left, ye, f.Width, ya - ye)
                        End If
                        anfang += st.Interval
                        If st.Interval <= 0 OrElse anfang > skalen(a).Bis Then Exit For
                    Next
                End Using
            Next
        Next

        ' Serien
        For Each s In serien
            Dim xs = XWerte(s), ys = YWerte(s)
            If xs.Length = 0 Then Continue For
            Dim sx = If(s.XAxisType = AxisType.Secondary, x2, x1), sy = If(s.YAxisType = AxisType.Secondary, y2, y1)
            Dim pkt(xs.Length - 1) As PointF
            For i = 0 To xs.Length - 1
                pkt(i) = New PointF(px(sx, xs(i)), py(sy, ys(i)))
            Next
            Dim basis = py(sy, Math.Max(sy.Von, Math.Min(0, sy.Bis)))
            Using pinsel As New SolidBrush(FarbeVon(s)), stift As New Pen(FarbeVon(s), Math.Max(s.BorderWidth, 1))
                Select Case s.ChartType
                    ' StackedArea and SplineArea are filled like a plain Area in this stub. The
                    ' polygon runs straight from point to point down to the zero line, and each
                    ' series starts from zero rather than from the series below it. MS Chart
                    ' instead smooths a SplineArea into a curve and stacks each StackedArea series
                    ' on top of the previous ones.
                    Case SeriesChartType.Area, SeriesChartType.SplineArea, SeriesChartType.StackedArea
                        Dim flaeche As New List(Of PointF) From {New PointF(pkt(0).X, basis)}
                        flaeche.AddRange(pkt)
                        flaeche.Add(New PointF(pkt(pkt.Length - 1).X, basis))
                        g.FillPolygon(pinsel, flaeche.ToArray)
                        If Not s.BorderColor.IsEmpty AndAlso s.BorderWidth > 0 AndAlso pkt.Length > 1 Then
                            Using rand As New Pen(s.BorderColor, s.BorderWidth)
                                g.DrawLines(rand, pkt)
                            End Using
                        End If
                    Case SeriesChartType.Column
                        ' Säulenbreite: PointWidth mal kleinster Abstand der X-Werte (1 bei einem Punkt), in Pixeln begrenzt
                        Dim abstand = Double.MaxValue
                        For i = 1 To xs.Length - 1
                            If xs(i) <> xs(i - 1) Then abstand = Math.Min(abstand, Math.Abs(xs(i) - xs(i - 1)))
                        Next
                        If abstand = Double.MaxValue Then abstand = 1
                        Dim breite = Eigenschaft(s.CustomProperties, "PointWidth", 0.8) * abstand * f.Width / (sx.Bis - sx.Von)
                        breite = Math.Max(breite, Eigenschaft(s.CustomProperties, "MinPixelPointWidth", 1))
                        breite = Math.Min(breite, Eigenschaft(s.CustomProperties, "MaxPixelPointWidth", f.Width))
                        For Each p In pkt
                            g.FillRectangle(pinsel, CSng(p.X - breite / 2), Math.Min(p.Y, basis), CSng(breite), Math.Abs(basis - p.Y))
                        Next
                    ' Every chart type not handled above, such as Bar, Point or Pie, is drawn here
                    ' as a line (or a single dot) through its points. MS Chart draws each of these
                    ' types in its own form: horizontal bars, marker points or a pie.
                    Case Else
                        If s.BorderWidth <= 0 Then Continue For
                        If pkt.Length = 1 Then
                            g.FillEllipse(pinsel, pkt(0).X - 2, pkt(0).Y - 2, 4, 4)
                        ElseIf s.ChartType = SeriesChartType.StepLine Then
                            Dim stufen As New List(Of PointF) From {pkt(0)}
                            For i = 1 To pkt.Length - 1
                                stufen.Add(New PointF(pkt(i).X, pkt(i - 1).Y))
                                stufen.Add(pkt(i))
                            Next
                            g.DrawLines(stift, stufen.ToArray)
                        ElseIf s.ChartType = SeriesChartType.Spline AndAlso pkt.Length > 2 Then
                            g.DrawCurve(stift, pkt)
                        Else
                            g.DrawLines(stift, pkt)
                        End If
                End Select
            End Using
        Next
        g.ResetClip()
        g.DrawRectangle(Pens.Black, f.X, f.Y, f.Width, f.Height)

        ' Teilung, Zahlen und Achsentitel der gezeigten Achsen
        Dim rechtsbuendig As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
        Dim linksbuendig As New StringFormat With {.LineAlignment = StringAlignment.Center}
        Dim mitte As New StringFormat With {.Alignment = StringAlignment.Center}
        For a = 0 To 3
            Dim sk = skalen(a)
            If Not sk.Sichtbar Then Continue For
            For k = 0 To sk.Teile
                Dim v = sk.Von + k * sk.Schritt
                Select Case a
                    Case 0
                        g.DrawLine(Pens.Black, px(sk, v), f.Bottom, px(sk, v), f.Bottom + 3)
                        g.DrawString(Zahl(v), Font, Brushes.Black, px(sk, v), f.Bottom + 3, mitte)
                    Case 1
                        g.DrawLine(Pens.Black, px(sk, v), f.Top, px(sk, v), f.Top - 3)
                        g.DrawString(Zahl(v), Font, Brushes.Black, px(sk, v), f.Top - 3 - fh, mitte)
                    Case 2
                        g.DrawLine(Pens.Black, f.Left, py(sk, v), f.Left - 3, py(sk, v))
                        g.DrawString(Zahl(v), Font, Brushes.Black, f.Left - 3, py(sk, v), rechtsbuendig)
                    Case 3
                        g.DrawLine(Pens.Black, f.Right, py(sk, v), f.Right + 3, py(sk, v))
                        g.DrawString(Zahl(v), Font, Brushes.Black, f.Right + 3, py(sk, v), linksbuendig)
                End Select
            Next
            If achsen(a).Title = "" Then Continue For
            Using pinsel As New SolidBrush(achsen(a).TitleForeColor)
                Select Case a
                    Case 0
                        g.DrawString(achsen(a).Title, Font, pinsel, f.Left + f.Width / 2, f.Bottom + fh + 6, mitte)
                    Case 1
                        g.DrawString(achsen(a).Title, Font, pinsel, f.Left + f.Width / 2, f.Top - 2 * fh - 6, mitte)
                    Case Else
                        ' Y-Titel senkrecht, links bzw. rechts neben den Zahlen
                        Dim zustand = g.Save()
                        g.TranslateTransform(If(a = 2, f.Left - yBreite - fh - 6, f.Right + y2Breite + fh + 6), f.Top + f.Height / 2)
                        g.RotateTransform(If(a = 2, -90, 90))
                        g.DrawString(achsen(a).Title, Font, pinsel, 0, 0, mitte)
                        g.Restore(zustand)
                End Select
            End Using
        Next
    End Sub
End Class

Imports System.Windows.Forms.DataVisualization.Charting

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Diagramme_Tests
    <TearDown>
    Public Sub Ende()
        Beenden()
    End Sub

    <Test>
    Public Sub Zeitraum_zeigt_Logdaten_der_Unit()
        Dim db = Neue_Datenbank()
        ' The value is Unix seconds minus 1800, a sample half an hour old that timespan 1 is
        ' expected to include. Spannung1 is stored as '12,5' with a decimal comma and must appear
        ' in the chart as 12.5.
        Dim zeit As Long = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalSeconds) - 1800
        Sql(db, "insert into Log0 (Strom1, Strom2, Strom3, Strom4, Spannung1, Spannung2, Spannung3, Spannung4, Zeitstempel, Zeit, nn12, nn22, nn32, nn42) values (1234, 0, 0, 0, '12,5', '0', '0', '0', " & zeit & ", 'x', '0', '0', '0', '0')")
        Dim f = Starten(db)
        f.Diagramme11.CB_Diagramm_Zeitraum.SelectedIndex = 1
        Warten(200)
        Dim strom = f.Diagramme11.Chart1.Series("I-1").Points.Select(Function(p) p.YValues(0))
        Dim spannung = f.Diagramme11.Chart2.Series("V-1").Points.Select(Function(p) p.YValues(0))
        Assert.That(strom, Has.Member(1234))
        Assert.That(spannung, Has.Member(12.5))
        ' Loading the log must raise no message at all.
        Assert.That(Meldungen, [Is].Empty)
    End Sub

    <Test>
    Public Sub Schieberegler_skalieren_die_Achsen()
        Dim f = Starten()
        ' OnScroll is protected, so reflection is used to raise Scroll as a user drag would.
        ' Setting Value alone does not raise that event.
        Dim scroll = GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.That(f.Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY.Maximum, [Is].EqualTo(5000))
        f.Diagramme11.TrackBar2.Value = 4
        f.Diagramme11.TrackBar3.Value = 5
        ' Only TrackBar2's scroll is raised, yet both charts change. TrackBar2 at 4 gives Chart1 a
        ' maximum of 2000 (down from 5000), and TrackBar3 at 5 gives Chart2 a maximum of 5, so the
        ' handler reads both bars.
        scroll.Invoke(f.Diagramme11.TrackBar2, {EventArgs.Empty})
        Assert.That(f.Diagramme11.Chart1.ChartAreas("ChartArea1").AxisY.Maximum, [Is].EqualTo(2000))
        Assert.That(f.Diagramme11.Chart2.ChartAreas("ChartArea1").AxisY.Maximum, [Is].EqualTo(5))
        Assert.That(f.Diagramme11.y1_label.Text, [Is].EqualTo("2000"))
    End Sub
End Class

''' <summary>
''' Fills the labels with each channel's current, voltage, time and Ah-counter values, plus the
''' device type and serial number, from arrays on Form1 on every Timer1 tick, and picks y-axis
''' limits for the chart from a type number.
''' </summary>
Public Class Diagramme


    Private Sub labels() Handles Timer1.Tick
        ' i keeps its default of 0, so every array read below uses index 0.
        Dim i As Integer

        ' Channel 1's current comes from daten_splitt at column 1, while the other channels read
        ' Strom_set.
        Strom_Kanal1.Text = Form1.daten_splitt(i, 1)
        Strom_Kanal2.Text = Form1.Strom_set(2, i).ToString
        Strom_Kanal3.Text = Form1.Strom_set(3, i).ToString
        Strom_Kanal4.Text = Form1.Strom_set(4, i).ToString

        Spannung_Kanal1.Text = Form1.Spannung_set(1, i)
        Spannung_Kanal2.Text = Form1.Spannung_set(2, i)
        Spannung_Kanal3.Text = Form1.Spannung_set(3, i)
        Spannung_Kanal4.Text = Form1.Spannung_set(4, i)

        zeit_kanal_1.Text = Form1.zeit_set(1, i)
        zeit_kanal_2.Text = Form1.zeit_set(2, i)
        zeit_kanal_3.Text = Form1.zeit_set(3, i)
        zeit_kanal_4.Text = Form1.zeit_set(4, i)

        Label_ahz_1.Text = Form1.AH_zaehler(1, i)
        Label_ahz_2.Text = Form1.AH_zaehler(2, i)
        Label_ahz_3.Text = Form1.AH_zaehler(3, i)
        Label_AHZ_4.Text = Form1.AH_zaehler(4, i)



        ' Adds the prefix "KSQ ", so type 1210 shows as "KSQ 1210".
        Typ_KSQ.Text = "KSQ " & Form1.typnummer(i).ToString
        Seriennummer_label.Text = Form1.Seriennummer(i).ToString

    End Sub

    Private Sub sub_chart()


        ' All five series, NC included, share the one chart area ChartArea1.
        Chart1.Series("Strom1").ChartArea = "ChartArea1"
        Chart1.Series("Strom2").ChartArea = "ChartArea1"
        Chart1.Series("Strom3").ChartArea = "ChartArea1"
        Chart1.Series("Strom4").ChartArea = "ChartArea1"
        Chart1.Series("NC").ChartArea = "ChartArea1"

        ' Both maxima always get the same value; for example, 1210 gives 3000 each, and any
        ' unlisted number, 0 included, gives 5000.
        Select Case typnummer
            'Skalierung der achse Spannung
            Case 1204

                y_axis_max1 = 500
                y_axis_max2 = 500


            Case 1210

                y_axis_max1 = 3000
                y_axis_max2 = 3000


            Case 1216

                y_axis_max1 = 5000
                y_axis_max2 = 5000


            Case 1225
                y_axis_max1 = 30000
                y_axis_max2 = 30000

            Case Else
                y_axis_max1 = 5000
                y_axis_max2 = 5000

        End Select

    End Sub

    ''' <summary>
    ''' Type number that sub_chart reads to choose the axis maxima.
    ''' </summary>
    Private typnummer As Integer
    Private y_axis_max1 As Integer
    Private y_axis_max2 As Integer

End Class

' Polls 24 serial-port objects and turns their replies into a two-dimensional string table. A
' timer tick runs one of three phases per call in rotation: query all ports, read all ports, then
' split every reply into the table and pass it to daten_aufbereitung. A display event instead runs
' all three steps for one port at once, with the timer disabled meanwhile.
Imports System.Data.SQLite
Imports System.IO.Ports
Imports System.Threading
Imports comport3

Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Function Datentrigger(ByVal Unit As Integer) Handles Display_Com_Port1.Datenabfrage_Unit, Display_Com_Port2.Datenabfrage_Unit, Display_Com_Port3.Datenabfrage_Unit, Display_Com_Port4.Datenabfrage_Unit
        Try

            ' The index in this array is the unit number, so Unit must be 0 to 23, or the lookup
            ' throws and lands in the Catch.
            Dim ComPort_Array() As cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, _
                                                 Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17,
                                                  Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}

            Dim Display_Array() As Display_Com_Port = {Display_Com_Port1}

            'mit -> 99 stammt der timer
            If Unit = 99 Then
                ' timertrigger keeps its value between ticks, so three ticks make one full cycle:
                ' 0 queries, 1 reads and 2 evaluates.
                Select Case timertrigger
                    Case 0
                        For x As Integer = 0 To 23
                            ComPort_Array(x).CC_comport_daten_abfragen()
                        Next
                    Case 1
                        For x As Integer = 0 To 23
                            ComPort_Array(x).CC_comport_daten_lesen()
                        Next
                    Case 2
                        daten_CC_comport()
                End Select

                ' After phase 2 the counter wraps back, e.g. 2 becomes 3 and then 0.
                timertrigger = timertrigger + 1
                If timertrigger > 2 Then
                    timertrigger = 0
                End If


            Else
                Timer1.Enabled = False

                ComPort_Array(Unit).CC_comport_daten_abfragen()
                ' The 800 ms wait gives the unit time to answer before it is read; both sleeps
                ' block the calling thread.
                Threading.Thread.Sleep(800)

                ComPort_Array(Unit).CC_comport_daten_lesen()
                Threading.Thread.Sleep(100)

                daten_CC_comport()


                Timer1.Enabled = True
            End If
            Return Nothing

        Catch ex As Exception
            ' Only the display path disabled the timer, so only that path turns it back on.
            If Unit <> 99 Then Timer1.Enabled = True
            MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-/-" & (ex.Message))
        End Try
    End Function

    Private Sub Timer1_Tick() Handles Timer1.Tick
        Datentrigger(99)
    End Sub

    Public Function daten_CC_comport()

        Dim ComPort_Array() As cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, _
                                                 Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17,
                                                  Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}

        Try

            ' A NumericUpDown value outside 0 to 23 throws here, and the empty Catch then skips
            ' the whole table update.
            Dim daten() As String = ComPort_Array(NumericUpDown1.Value).daten.Split("&")

            For u As Integer = 0 To 23

                ' Line breaks are removed before splitting at "&", so "12&34" plus a newline gives
                ' row u the columns "12" and "34".
                Dim daten1() As String = Replace(ComPort_Array(u).daten, vbNewLine, "").Split("&")

                Dim max As Integer = daten1.Length - 1
                ' The columns of this reply are written, and higher columns are cleared so no
                ' values from earlier, longer replies remain.
                For r As Integer = 0 To max
                    ' A reply with more fields than daten_splitt has columns throws here, and the
                    ' empty Catch leaves all remaining rows unrefreshed.
                    daten_splitt(u, r) = daten1(r)

                Next
                For r As Integer = max + 1 To daten_splitt.GetUpperBound(1)
                    daten_splitt(u, r) = Nothing
                Next

            Next

            ' This runs only after all 24 rows have been refreshed.
            daten_aufbereitung()



        Catch ex As Exception

        End Try

    End Function

End Class

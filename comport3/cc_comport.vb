''' <summary>
''' Links one rectifier (KSQ unit, four channels) on its own serial port. Form1 polls it with
''' CC_comport_daten_abfragen and, a timer tick later, CC_comport_daten_lesen, both on the UI thread
''' for all 24 ports, so both return at once, never throw and leave daten at its last good reply.
''' Start.Enabled = False means the port is open. Program transfers run on a background thread and
''' report through daten_uebertragen_busy; while one runs, the port is locked and polls are skipped.
''' Telegrams use the framing of Display_Com_Port: "!" + address "001" + command + data + XOR check
''' char + "#x", data fields separated by "&". Commands: 0 status request (answered by a frame whose
''' text is the 84-field reply), 1 start, 2 delete, 3 skip step, 4 extra step (each + channel 0-3),
''' 5 operating mode (+ 0 manual, 2 PC), 6 negative program, 7 positive program. Commands 1-7 are
''' answered with ACK. The stand-in stubs/ksq/ksq_stub.vb describes every field.
''' </summary>
Public Class cc_comport
    Public Event db_aktion(ByVal db_command As String, ByVal cc_adress As String, ByVal e As EventArgs)
    Public labels(100) As String
    Public Softwareversion_text(10) As String
    Public Messagebox_text(10) As String
    ''' <summary>
    ''' Last valid reply without its framing, 84 fields split by "&". Never empty: Form1 stops parsing
    ''' all units when one of them holds an empty string.
    ''' </summary>
    Public daten As String = "0"
    Public no_data As Byte = 1
    Public timer_1_stopp As Integer
    Public unit_lizenz As Integer
    Public Externe_Steuerung As Integer
    Public flaeche(3), Autowiederholungen(3), startzeit(3), schutzpotenzial(3) As Integer
    Public daten_set(3, 3, 11) As Integer
    ''' <summary>
    ''' daten_uebertragen(n) = 1 marks channel n for the next daten_senden_* call. busy: 1 running,
    ''' 2 done, 3 done after retries, 4 failed; Uebertragungsfehler holds the retries.
    ''' </summary>
    Public daten_uebertragen(3), daten_uebertragen_busy(3), Uebertragungsfehler(3) As Integer
    Public ksqproductionart As Integer
    Public Auftrag_name, programm_name As String
    Public prozess_anpassen_aktueller_Prozessstep As Integer
    Public positiv_Stromplan, positiv_Fertigungsauftrag1, positiv_Fertigungsauftrag2, positiv_Arbeitsgangnummer, positiv_Materialnummer_1, positiv_Materialnummer_2, positiv_Materialnummer_3, positiv_Materialnummer_4, positiv_Kurztext, positiv_Sollarbeitsplatz, positiv_Eckstart, positiv_Eckende, positiv_Sollmenge, positiv_Istmenge, positiv_Ausschussmenge, positiv_Belagfläche, positiv_Kunde, positiv_Startzeit_ist, positiv_Endzeit_ist, positiv_Gleichrichter_ID, positiv_Einsatzmenge, positiv_Personalnummer, positiv_Schutzpotenzial_1, positiv_Vornickel_Stromdichte, positiv_Vornickel_Vorgabezeit, positiv_Vornickel_Schutzpotenzial, positiv_Vornickel_Autostart, positiv_Vornickel_Autostartverzögerung, positiv_Einbetten_Stromdichte, positiv_Einbetten_Vorgabezeit, positiv_Einbetten_Schutzpotenzial, positiv_Belegen_Seiten As String
    Public positiv_Belegen_Stromdichte(3), positiv_Belegen_Vorgabezeit(3), positiv_Belegen_Wiederholungen(3), positiv_Belegen_Schutzpotenzial(3) As String

    ' eine unit je comport, die adresse ist fest
    Const adresse As String = "001"
    ' gehalten während ein telegramm gesendet wird, abfrage und lesen warten nicht darauf
    Dim port_sperre As New Object
    Dim abfrage_gesendet As Integer
    ' was ein befehl vor dem senden im eingang fand (antwort auf die abfrage)
    Dim empfang_puffer As String = ""

    ''' <summary>
    ''' Loads the saved settings from the comport_config row: item 1 is the port, 2 the baud rate,
    ''' 3 the open flag and 10 (column "3") the unit name. A port that was open is opened again.
    ''' </summary>
    Public Sub cc_comport_start(ByVal mydata As System.Data.DataTable)
        Try
            Dim open As Byte = Val(mydata.Rows(0).Item(3).ToString)
            Refresh_comports(Nothing, EventArgs.Empty)
            CB_Comports.Text = mydata.Rows(0).Item(1).ToString
            CB_Baudrate.Text = mydata.Rows(0).Item(2).ToString
            TextBox2.Text = mydata.Rows(0).Item(10).ToString
            If open = 1 Then Start_Click(Nothing, EventArgs.Empty)
        Catch ex As Exception
            TB_Messages.Text = ex.Message
        End Try
    End Sub

    ' Refresh Button
    Public Sub Refresh_comports(ByVal sender As Object, ByVal e As EventArgs) Handles B_Refresh.Click
        Dim port As String = CB_Comports.Text
        Try
            CB_Comports.Items.Clear()
            For Each aComPort As String In IO.Ports.SerialPort.GetPortNames()
                CB_Comports.Items.Add(aComPort)
            Next
            CB_Comports.Text = port
        Catch ex As Exception
            TB_Messages.Text = ex.Message
        End Try
    End Sub

    Private Sub Start_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Start.Click
        Try
            SyncLock port_sperre
                If SerialPort1.IsOpen Then SerialPort1.Close()
                SerialPort1.PortName = CB_Comports.Text
                SerialPort1.BaudRate = CB_Baudrate.Text
                ' Latin-1 trägt jedes zeichen bis 255 als ein byte, auch das prüfzeichen
                SerialPort1.Encoding = System.Text.Encoding.GetEncoding(28591)
                SerialPort1.WriteTimeout = 1000
                SerialPort1.Open()
                SerialPort1.DiscardInBuffer()
            End SyncLock
            Start.Enabled = False
            Stopp.Enabled = True
            B_Refresh.Enabled = False
            GroupBox_cc_comport.BackColor = SystemColors.Control
            TB_Messages.Text = ""
            ' Start ist schon gesperrt, so wird Geoeffnet = 1 gespeichert
            einstellungen_speichern()
        Catch ex As Exception
            ' port nicht vorhanden oder belegt
            Stopp_Click()
            TB_Messages.Text = labels(3)
        End Try
    End Sub

    Private Sub Stopp_Click() Handles Stopp.Click
        Try
            SerialPort1.Close()
        Catch ex As Exception
        End Try
        Start.Enabled = True
        Stopp.Enabled = False
        B_Refresh.Enabled = True
        no_data = 1
        abfrage_gesendet = 0
        GroupBox_cc_comport.BackColor = Color.RosyBrown
        TB_Messages.Text = labels(0)
        einstellungen_speichern()
    End Sub

    ''' <summary>
    ''' Saves port, baud rate, open state and unit name on Start, Stopp and when the name box is
    ''' left. The open state is read from the Start button, so callers set the buttons first.
    ''' </summary>
    Private Sub einstellungen_speichern() Handles TextBox2.Leave
        Dim open As String = "0"
        If Start.Enabled = False Then open = "1"
        Dim parameter As New db_parameter
        parameter.Werte.Add("@Comport", CB_Comports.Text)
        parameter.Werte.Add("@Baudrate", CB_Baudrate.Text)
        parameter.Werte.Add("@Geoeffnet", open)
        parameter.Werte.Add("@Bezeichnung", TextBox2.Text)
        parameter.Werte.Add("@Element", Me.Name)
        RaiseEvent db_aktion("update comport_config set Comport = @Comport, Baudrate = @Baudrate, Geoeffnet = @Geoeffnet, ""3"" = @Bezeichnung where Element = @Element", "CC_comport_update", parameter)
    End Sub

    ''' <summary>
    ''' Values for the @ placeholders of a db_aktion command; Form1 binds them as parameters.
    ''' </summary>
    Public Class db_parameter
        Inherits EventArgs
        Public Werte As New Dictionary(Of String, Object)
    End Class

    ''' <summary>
    ''' Start button whose Enabled reads its own state only. Mono disables the main form while a
    ''' modal box is open, and every child then reads Enabled = False, which would make all units
    ''' look connected.
    ''' </summary>
    Public Class Start_Knopf
        Inherits Button
        Dim eigener_zustand As Boolean = True
        Public Shadows Property Enabled As Boolean
            Get
                Return eigener_zustand
            End Get
            Set(value As Boolean)
                eigener_zustand = value
                MyBase.Enabled = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sends the status request. Skipped while the port is closed or a transfer holds it.
    ''' </summary>
    Public Sub CC_comport_daten_abfragen()
        If Start.Enabled = True OrElse Not Threading.Monitor.TryEnter(port_sperre) Then Exit Sub
        Try
            SerialPort1.DiscardInBuffer()
            empfang_puffer = ""
            SerialPort1.Write(rahmen(adresse & "0"))
            abfrage_gesendet = 1
        Catch ex As Exception
        Finally
            Threading.Monitor.Exit(port_sperre)
        End Try
    End Sub

    ''' <summary>
    ''' Takes what arrived since the request. A complete frame with a matching check char and 84
    ''' fields replaces daten and sets no_data 0; nothing or anything else sets no_data 1 and keeps
    ''' daten. Without a request sent (port closed, transfer running) nothing changes.
    ''' </summary>
    Public Sub CC_comport_daten_lesen()
        If abfrage_gesendet = 0 OrElse Not Threading.Monitor.TryEnter(port_sperre) Then Exit Sub
        Try
            abfrage_gesendet = 0
            no_data = 1
            Dim antwort As String = empfang_puffer
            empfang_puffer = ""
            If SerialPort1.BytesToRead > 0 Then antwort &= SerialPort1.ReadExisting()
            Dim anfang As Integer = antwort.LastIndexOf("!")
            Dim ende As Integer = antwort.LastIndexOf("#x")
            If antwort = "" Then
                TB_Messages.Text = labels(2)
            ElseIf anfang >= 0 And ende > anfang + 1 AndAlso AscW(antwort.Chars(ende - 1)) = BCC(antwort.Substring(anfang, ende - 1 - anfang)) AndAlso antwort.Substring(anfang + 1, ende - anfang - 2).Split("&").Length = 84 Then
                daten = antwort.Substring(anfang + 1, ende - anfang - 2)
                no_data = 0
                TB_Messages.Text = labels(1)
            Else
                TB_Messages.Text = labels(10)
            End If
        Catch ex As Exception
        Finally
            Threading.Monitor.Exit(port_sperre)
        End Try
    End Sub

    Public Sub prozess_starten(ByVal kanal As Integer)
        befehl_senden("1" & kanal)
    End Sub

    Public Sub prozess_loeschen(ByVal kanal As Integer)
        befehl_senden("2" & kanal)
    End Sub

    Public Sub schritt_ueberspringen(ByVal kanal As Integer)
        befehl_senden("3" & kanal)
    End Sub

    Public Sub schritt_zusaetzlich(ByVal kanal As Integer)
        befehl_senden("4" & kanal)
    End Sub

    Private Sub Betrieb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_maueller_Betrieb.Click, B_KSQ_Betrieb.Click
        If Start.Enabled = True Then
            TB_Messages.Text = labels(9)
        ElseIf MessageBox.Show(labels(11), labels(12), MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' 2 = betrieb über PC (KSQ), 0 = manueller betrieb
            If sender Is B_KSQ_Betrieb Then befehl_senden("52") Else befehl_senden("50")
        End If
    End Sub

    ''' <summary>
    ''' Sends each channel flagged in daten_uebertragen its step table: area, auto-restarts, start
    ''' time, protective current, order and program name, then 12 steps of start, end, cumulative
    ''' end time and current limit.
    ''' </summary>
    Public Sub daten_senden_negativ()
        Dim telegramme(3) As String
        For n = 0 To 3
            If daten_uebertragen(n) = 1 Then
                telegramme(n) = adresse & "6" & n & felder(ksqproductionart, flaeche(n), Autowiederholungen(n), startzeit(n), schutzpotenzial(n), Auftrag_name, programm_name)
                For z = 0 To 11
                    telegramme(n) &= felder(daten_set(n, 0, z), daten_set(n, 1, z), daten_set(n, 2, z), daten_set(n, 3, z))
                Next
            End If
        Next
        uebertragung_starten(telegramme)
    End Sub

    ''' <summary>
    ''' Sends each flagged channel the positive parameter set. The last field is the step to adjust
    ''' from when sender is "Prozess_anpassen", otherwise 0.
    ''' </summary>
    Public Sub daten_senden_positiv(ByVal sender As String)
        Dim anpassen As Integer = 0
        If sender = "Prozess_anpassen" Then anpassen = prozess_anpassen_aktueller_Prozessstep
        Dim telegramme(3) As String
        For n = 0 To 3
            If daten_uebertragen(n) = 1 Then
                telegramme(n) = adresse & "7" & n & felder(positiv_Stromplan, positiv_Fertigungsauftrag1, positiv_Fertigungsauftrag2, positiv_Arbeitsgangnummer, positiv_Materialnummer_1, positiv_Materialnummer_2, positiv_Materialnummer_3, positiv_Materialnummer_4, positiv_Kurztext, positiv_Sollarbeitsplatz, positiv_Eckstart, positiv_Eckende, positiv_Sollmenge, positiv_Istmenge, positiv_Ausschussmenge, positiv_Belagfläche, positiv_Kunde, positiv_Startzeit_ist, positiv_Endzeit_ist, positiv_Gleichrichter_ID, positiv_Einsatzmenge, positiv_Personalnummer, positiv_Schutzpotenzial_1, positiv_Vornickel_Stromdichte, positiv_Vornickel_Vorgabezeit, positiv_Vornickel_Schutzpotenzial, positiv_Vornickel_Autostart, positiv_Vornickel_Autostartverzögerung, positiv_Einbetten_Stromdichte, positiv_Einbetten_Vorgabezeit, positiv_Einbetten_Schutzpotenzial, positiv_Belegen_Seiten)
                ' ein array als einziges argument gibt seine 4 werte als felder
                telegramme(n) &= felder(positiv_Belegen_Stromdichte) & felder(positiv_Belegen_Vorgabezeit) & felder(positiv_Belegen_Wiederholungen) & felder(positiv_Belegen_Schutzpotenzial) & felder(anpassen)
            End If
        Next
        uebertragung_starten(telegramme)
    End Sub

    ''' <summary>
    ''' The telegrams are built on the UI thread, so Form1 may refill the fields for the next unit
    ''' at once; the flags are cleared and the sending runs on a background thread.
    ''' </summary>
    Sub uebertragung_starten(ByVal telegramme() As String)
        Dim senden As Boolean = False
        For n = 0 To 3
            If telegramme(n) IsNot Nothing Then
                daten_uebertragen(n) = 0
                Uebertragungsfehler(n) = 0
                daten_uebertragen_busy(n) = 1
                senden = True
            End If
        Next
        If senden Then
            Dim mythread As New Threading.Thread(AddressOf uebertragung)
            mythread.IsBackground = True
            mythread.Start(telegramme)
        End If
    End Sub

    Sub uebertragung(ByVal telegramme As Object)
        Dim fehler As Integer
        Dim fehlgeschlagen As Boolean = False
        SyncLock port_sperre
            For n = 0 To 3
                If telegramme(n) IsNot Nothing Then
                    fehler = telegramm_senden(telegramme(n))
                    Uebertragungsfehler(n) = fehler
                    Select Case fehler
                        Case 0
                            daten_uebertragen_busy(n) = 2
                        Case 5
                            daten_uebertragen_busy(n) = 4
                            fehlgeschlagen = True
                        Case Else
                            daten_uebertragen_busy(n) = 3
                    End Select
                End If
            Next
        End SyncLock
        Try
            If fehlgeschlagen Then Me.BeginInvoke(New Action(Sub() TB_Messages.Text = labels(3)))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends one command at once on the UI thread; the port is free again within a second at most.
    ''' </summary>
    Sub befehl_senden(ByVal befehl As String)
        If Start.Enabled = True Then
            TB_Messages.Text = labels(9)
            Exit Sub
        End If
        SyncLock port_sperre
            If telegramm_senden(adresse & befehl) = 5 Then TB_Messages.Text = labels(3)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Sends one telegram and waits for ACK, up to five tries, like Display_Com_Port's
    ''' datensatz_uebertrag. Returns the failed tries, 0 to 4, or 5 when none was acknowledged. A
    ''' status reply still waiting in the input is kept for CC_comport_daten_lesen. The caller holds
    ''' port_sperre.
    ''' </summary>
    Function telegramm_senden(ByVal Send_str As String) As Integer
        Dim telegramm As String = rahmen(Send_str)
        ' 100 ms plus die zeit, die das telegramm auf der leitung braucht
        Dim warten As Integer = 100 + telegramm.Length * 10000 \ SerialPort1.BaudRate
        ' die antwort einer offenen abfrage erst ganz abholen, sonst gilt sie als fehlendes ACK
        Try
            For t = 0 To 100 + 3000000 \ SerialPort1.BaudRate Step 10
                If SerialPort1.BytesToRead > 0 Then empfang_puffer &= SerialPort1.ReadExisting()
                If abfrage_gesendet = 0 Or empfang_puffer.Contains("#x") Then Exit For
                Threading.Thread.Sleep(10)
            Next
        Catch ex As Exception
        End Try
        For i = 0 To 4
            Try
                If SerialPort1.BytesToRead > 0 Then empfang_puffer &= SerialPort1.ReadExisting()
                SerialPort1.Write(telegramm)
                For t = 0 To warten Step 10
                    If SerialPort1.BytesToRead > 0 Then Exit For
                    Threading.Thread.Sleep(10)
                Next
                If SerialPort1.BytesToRead > 0 AndAlso SerialPort1.ReadExisting().StartsWith(ChrW(6)) Then Return i
            Catch ex As Exception
            End Try
        Next
        Return 5
    End Function

    ''' <summary>
    ''' Frames a telegram: "!" + text + check char + "#x". "!" and "#" inside the text become "_".
    ''' </summary>
    Function rahmen(ByVal Send_str As String) As String
        Send_str = "!" & Send_str.Replace("!", "_").Replace("#", "_")
        Return Send_str & ChrW(BCC(Send_str)) & "#x"
    End Function

    ''' <summary>
    ''' XOR over all chars; 33 and 35 are raised by one so the check char cannot be read as "!" or
    ''' "#".
    ''' </summary>
    Function BCC(ByVal text As String) As Byte
        Dim b As Byte = 0
        For Each x As Char In text
            b = b Xor (AscW(x) And 255)
        Next
        If b = 33 Then b = 34
        If b = 35 Then b = 36
        Return b
    End Function

    ''' <summary>
    ''' Each value as a field with a leading "&"; an "&" inside a text becomes "_".
    ''' </summary>
    Function felder(ByVal ParamArray werte() As Object) As String
        Dim text As String = ""
        For Each w In werte
            text &= "&" & (w & "").Replace("&", "_")
        Next
        Return text
    End Function
End Class

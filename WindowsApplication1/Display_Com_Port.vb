' Drives a serial bus of operator display units from a form. It restores and saves its port, baud
' rate and channel settings by raising db_aktion with SQL update text, and it scans bus addresses
' 10 to 50 for units that answer with ACK. It then maps each of 24 checked channel boxes onto one
' of the addresses found. While started, each Timer_daten_senden tick runs Daten_an_HMI_senden1 on
' a background thread. That thread polls every assigned unit for button input and hands it to
' HMI_interaktion_behandlung on the UI thread. It then sends only changed display commands built
' from the HMI_ arrays and re-arms the timer, with Checked_kanaele_Seriennummern and the fields
' geraeteadresse and kanaladresse as the state these methods share.
Imports System.Threading
Public Class Display_Com_Port
    Public Stromplan(6, 4) As String
    Public Fertigungsauftrag(6, 4) As String
    Public Gleichrichter_ID(6, 4) As String
    Public Gleichrichter_Typ(6, 4) As String
    Public Stromdichte(6, 4) As String
    Public Spannung(6, 4) As String
    Public Zeit(6, 4) As String
    Public Prozessschritt(6, 4) As String
    Public Warnmeldung(6, 4) As String
    ''' <summary>
    ''' Rows 0 to 23 are the channels; row 24 is only touched by the scan, which writes "XXX" into
    ''' its column 1. Column 0 holds "1" or "0" for the checkbox state. Column 1 holds the addresses
    ''' the scan found, in the order they answered. Column 2 holds the address zuordnen_HMI_kanal
    ''' gave that channel, or "XXX" when none.
    ''' </summary>
    Dim Checked_kanaele_Seriennummern(24, 2) As String
    ''' <summary>
    ''' Holds "page 1" or "page 2" and selects which command set Daten_an_HMI_senden1 builds; a
    ''' Nothing or empty value is turned into "page 1" there.
    ''' </summary>
    Public page_aktuell As String
    ''' <summary>
    ''' Carries SQL update text plus the target name "CC_comport_update"; every raiser checks
    ''' formload_aktiv = 0 first.
    ''' </summary>
    Public Event db_aktion(ByVal db_command As String, ByVal cc_adress As String, ByVal e As EventArgs)
    Public Property db_command_transfer As String
    Public Property cc_adress_transfer As String
    Dim cc_comport_daten As String
    ''' <summary>
    ''' EventArgs subclass whose constructor stores one string in Text.
    ''' </summary>
    Public Class MyEventArgs
        Inherits EventArgs
        Private _Text As String
        Public Property Text() As String
            Set(ByVal EventText As String)
                _Text = EventText
            End Set
            Get
                Return (_Text)
            End Get
        End Property
        Public Sub New(ByVal txt As String)
            Text = txt
        End Sub
    End Class
    ''' <summary>
    ''' Last raw reply read by the scan for the address being probed.
    ''' </summary>
    Public daten As String = ""
    Dim timeoutzähler As Integer
    Public no_data As Byte
    Public angeschlossene_geraete(255) As String
    ''' <summary>
    ''' Indexed by scanned address: column 0 gets the padded address on an ACK, or the raw reply
    ''' otherwise. Element (255, 1) is the value written as KSQ_Model by
    ''' ComboBox1_SelectedIndexChanged.
    ''' </summary>
    Dim Gerateadresse(255, 2) As String
    ''' <summary>
    ''' Text table for dialogs; the scan uses entries 11, 12 and 13.
    ''' </summary>
    Public labels(100) As String
    ''' <summary>
    ''' Set to 1 while a scan runs and back to 0 when it ends. The scan loop only sends while it is
    ''' 1, and the send loop only runs while it is 0.
    ''' </summary>
    Dim scann_aktiv As Byte
    ''' <summary>
    ''' All HMI_ arrays are indexed (kanaladresse, geraeteadresse): channel 0 to 3 first, unit up to
    ''' 24 second. Because geraet_kanal_adresse adds up to 5 to HMI_Daten_untere_Grenze, that base
    ''' must not exceed 19, e.g. base 19 gives units 19 to 24.
    ''' </summary>
    Public HMI_Stromplan(4, 24) As String
    Public HMI_Comverbindung_Unit(4, 24) As String
    Public HMI_Fertigungsauftrag(4, 24) As String
    Public HMI_Gleichrichter_seriennummer(4, 24) As String
    Public HMI_Gleichrichter_Typ(4, 24) As String
    Public HMI_Strom(4, 24) As String
    Public HMI_Stromdichte(4, 24) As String
    Public HMI_Spannung(4, 24) As String
    Public HMI_Zeit(4, 24) As String
    Public HMI_Flaeche(4, 24) As String
    Public HMI_step_aktuell(4, 24) As String
    Public HMI_step_aktuell_nummer(4, 24) As String
    Public HMI_kanalzustand_ist(4, 24) As String
    Public HMI_externe_Steuerung(4, 24) As String
    Public HMI_KSQproduction_art(4, 24) As String
    Public HMI_status_step_pogramm(4, 24) As String
    Public HMI_daten_uebertragen_busy(4, 24) As String
    Public HMI_Unit_bezeichnung(4, 24) As String
    Public HMI_Istmenge_ist(4, 24) As String
    Public HMI_Sollmenge_ist(4, 24) As String
    Public HMI_einsatzmenge_ist(4, 24) As String
    ''' <summary>
    ''' Remaining seconds, compared against HMI_val_gruen, HMI_val_orange and HMI_val_rot to pick
    ''' the page background in steps 200, 300 and 400.
    ''' </summary>
    Public HMI_Restzeit_Sekunden(4, 24) As Integer
    ''' <summary>
    ''' Thresholds for the remaining-time colour cases, which are tested in order. With gruen 600,
    ''' orange 300, rot 60: 450 matches the second case, 60 the third, 30 the fourth. A negative
    ''' value matches none and keeps the previous colour.
    ''' </summary>
    Public HMI_val_gruen As Integer
    Public HMI_val_orange As Integer
    Public HMI_val_rot As Integer
    ''' <summary>
    ''' Per channel, the display command strings built in the current pass, in slots 0 to 21.
    ''' </summary>
    Dim datensatz_uebertragen_befehl(24, 21) As String
    ''' <summary>
    ''' Per channel, the command last sent for each slot; a slot is only resent when its built
    ''' command differs from this.
    ''' </summary>
    Dim datensatz_uebertragen_sent(24, 21) As String
    ''' <summary>
    ''' Per channel pass counter running 0 to 5; values 0 to 3 clear a block of sent slots so those
    ''' are resent.
    ''' </summary>
    Dim refresh_all_zaehler(24) As Integer

    ''' <summary>
    ''' The HMI_PE_ values are shared by all channels and are shown on page 2 in fields t21 to t25;
    ''' HMI_PE_istmenge also goes with the Daten_senden_button event.
    ''' </summary>
    Public HMI_PE_Fertigungsauftrag As String
    Public HMI_PE_Stromplan As String
    Public HMI_PE_Sollmenge As String
    Public HMI_PE_istmenge As String
    Public HMI_PE_einsatzmenge As String
    ''' <summary>
    ''' Starts at 1. While it is not 0, no db_aktion event is raised and the timer tick does
    ''' nothing, so the owner of the form must set it to 0 once loading is done.
    ''' </summary>
    Public formload_aktiv As Byte = 1
    Public HMI_start_button_gesrueckt(4, 24) As String
    Public HMI_loeschen_button_gesrueckt(4, 24) As String
    Public HMI_zurueck_button_gesrueckt(4, 24) As String
    Public HMI_einbetten_abbruch_timer(4, 24) As Integer
    ''' <summary>
    ''' Base unit index; geraet_kanal_adresse adds 0 to 5 to it for channels 0 to 23.
    ''' </summary>
    Public HMI_Daten_untere_Grenze As Integer
    Public HMI_Daten_obere_Grenze As Integer
    ''' <summary>
    ''' Written by geraet_kanal_adresse and read by the send loop to index the HMI_ arrays and to
    ''' address the button events.
    ''' </summary>
    Dim geraeteadresse, kanaladresse As Integer
    ''' <summary>
    ''' Per channel status during a send pass: 3 when no address is assigned, 2 after an "NC" reply,
    ''' 1 when the reply starts with "!". It is reset to 0 after the channel is done.
    ''' </summary>
    Dim HMI_connection(23) As Integer
    Public Event startbutton_gedrueckt(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    ''' <summary>
    ''' Indexed (geraeteadresse, kanaladresse), the reverse of the HMI_ arrays; set to 1 just before
    ''' startbutton_gedrueckt is raised.
    ''' </summary>
    Public Startbutton_ausgelöst_einheit(24, 3) As Integer
    Public Event deletebutton_gedrueckt(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    Public Event Button_ueberspringen(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    Public Event Button_schritt_wiederholen(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    Public deletebutton_ausgelöst_einheit(24, 3) As Integer

    Public Event laden_gedrueckt(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    Public laden_ausgelöst_einheit(24, 3) As Integer
    ''' <summary>
    ''' Carries the Istmenge from HMI_PE_istmenge as converted by Val.
    ''' </summary>
    Public Event Daten_senden_button(ByVal sender As String, ByVal geraeteadresse As Integer, ByVal kanaladresse As Integer, ByVal istmenge As Integer)
    ''' <summary>
    ''' Raised with the unit index after a button action so the listener can refresh that unit's
    ''' data.
    ''' </summary>
    Public Event Datenabfrage_Unit(ByVal sender As Integer)
    ''' <summary>
    ''' Counters 0 to 3 are incremented by interaction_abfrage and counter 4 by datensatz_uebertrag.
    ''' TB_message_eintragen_sub stores their sum in element 5 and then clears all six.
    ''' </summary>
    Dim uebertragungsfehler(5) As Integer

    Dim uebertragungsfehler_str As String

    Dim zaehler_datensaetze_ubertragen(24) As Byte

    ''' <summary>
    ''' Restores the form from the first row of mydata. Column 1 is the port, 2 the baud rate, 3 the
    ''' open flag, 8 a semicolon list of checkbox states and 9 a semicolon list of scanned
    ''' addresses.
    ''' </summary>
    Public Sub cc_comport_start(ByVal mydata As System.Data.DataTable)


        ' Val gives 0 for text that doesn't start with a number, so a missing flag shows the
        ' stopped state.
        Dim open As Byte = Val(mydata.Rows(0).Item(3).ToString)
        ' Each list starts with a prefix element ("Checkstate=" or "HMI_Units=" from the writers)
        ' followed by 24 values, hence the j + 1 index. For example, "Checkstate=;1;0;..." gives
        ' channel 0 the value "1".
        Dim Checkstate As String() = mydata.Rows(0).Item(8).ToString.Split(";")
        Dim Seriennummer_daten As String() = mydata.Rows(0).Item(9).ToString.Split(";")

        Dim CB_zuordnung As CheckBox() = {CB_Zuordnung_1_1, CB_Zuordnung_1_2, CB_Zuordnung_1_3, CB_Zuordnung_1_4,
                        CB_Zuordnung_2_1, CB_Zuordnung_2_2, CB_Zuordnung_2_3, CB_Zuordnung_2_4,
                        CB_Zuordnung_3_1, CB_Zuordnung_3_2, CB_Zuordnung_3_3, CB_Zuordnung_3_4,
                        CB_Zuordnung_4_1, CB_Zuordnung_4_2, CB_Zuordnung_4_3, CB_Zuordnung_4_4,
                        CB_Zuordnung_5_1, CB_Zuordnung_5_2, CB_Zuordnung_5_3, CB_Zuordnung_5_4,
                        CB_Zuordnung_6_1, CB_Zuordnung_6_2, CB_Zuordnung_6_3, CB_Zuordnung_6_4}

        ' If a list has fewer than 25 elements, the index error ends the loop at that point and is
        ' swallowed. The remaining entries keep their previous values, and if the first loop fails
        ' the second does not run at all.
        Try
            For j = 0 To 23
                If Checkstate(j + 1) = "1" Then
                    CB_zuordnung(j).Checked = True
                    Checked_kanaele_Seriennummern(j, 0) = "1"
                Else
                    CB_zuordnung(j).Checked = False
                    Checked_kanaele_Seriennummern(j, 0) = "0"
                End If
            Next
            For j = 0 To 23
                ' "0" is what the scan writes when an entry could not be read, so it is mapped
                ' back to the "XXX" no-address marker.
                If Seriennummer_daten(j + 1) = "0" Then
                    Checked_kanaele_Seriennummern(j, 1) = "XXX"
                Else
                    Checked_kanaele_Seriennummern(j, 1) = Seriennummer_daten(j + 1)
                End If
            Next
        Catch ex As Exception
        End Try



        Try
            ' The stored port and baud rate are added as items so they can be selected even if the
            ' list was empty.
            CB_Comports.Items.Add(mydata.Rows(0).Item(1).ToString)
            CB_Comports.SelectedItem = mydata.Rows(0).Item(1).ToString

            CB_Baudrate.Items.Add(mydata.Rows(0).Item(2).ToString)
            CB_Baudrate.SelectedItem = mydata.Rows(0).Item(2).ToString


            ' Open flag 1 restores the running layout with Start disabled, which is the condition
            ' the timer tick and the send thread check.
            If open = 1 Then
                B_Stopp.Enabled = True
                B_Start.Enabled = False
                B_Refresh.Enabled = False
                GroupBox_Display_Com_Port.BackColor = SystemColors.Control
            Else
                B_Start.Enabled = True
                B_Stopp.Enabled = False
                B_Refresh.Enabled = True
                GroupBox_Display_Com_Port.BackColor = Color.RosyBrown

            End If

            ' Rebuilds the port list from the ports present on the machine.
            Refresh_comports("", EventArgs.Empty)

        Catch ex As Exception
            TB_Messages.Text = ex.Message
        End Try
        ' Builds channel-to-address assignment from the restored lists; it runs even when the Try
        ' blocks above failed.
        zuordnen_HMI_kanal()
    End Sub
    ' Refresh Button
    Public Sub Refresh_comports(ByVal sender As Object, ByVal e As EventArgs) Handles B_Refresh.Click
        Dim aComPort As String

        Try
            CB_Comports.Items.Clear()

            For Each aComPort In IO.Ports.SerialPort.GetPortNames()
                CB_Comports.Items.Add(aComPort)
            Next
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try

    End Sub
    ' Start Button

    Private Sub Start_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Start.Click
        Try
            B_Start.Enabled = False
            B_Stopp.Enabled = True
            B_Refresh.Enabled = False
            CB_Baudrate.BackColor = SystemColors.Control
            ' Runs after B_Start is disabled, so the configuration is saved with the open flag
            ' "1".
            ComboBox1_SelectedIndexChanged()
            Timer_daten_senden.Enabled = True
            GroupBox_Display_Com_Port.BackColor = SystemColors.Control

        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the port and re-enables Start, which makes the send thread's checks fail. The tick
    ''' handler also calls it when opening or starting fails.
    ''' </summary>
    Private Sub Stopp_Click() Handles B_Stopp.Click
        Try

            GB_Auswahl_Unit1.BackColor = SystemColors.Control
            ' Each step has its own Try so that a failure in one does not skip the others.
            Try
                SerialPort1.DiscardInBuffer()
                SerialPort1.Close()
            Catch ex As Exception
            End Try
            Try
                B_Start.Enabled = True
            Catch ex As Exception
            End Try
            Try
                B_Stopp.Enabled = False
            Catch ex As Exception
            End Try
            Try
                B_Refresh.Enabled = True
            Catch ex As Exception
            End Try


            ' Runs after B_Start is re-enabled, so the configuration is saved with the open flag
            ' "0".
            ComboBox1_SelectedIndexChanged()
            GroupBox_Display_Com_Port.BackColor = Color.RosyBrown
            B_Refresh.Enabled = True
            GroupBox_Display_Com_Port.BackColor = Color.RosyBrown

        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Saves port, baud rate and open state whenever either combo box changes; Start_Click and
    ''' Stopp_Click call it directly too.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged() Handles CB_Comports.SelectedIndexChanged, CB_Baudrate.SelectedIndexChanged

        Try
            db_command_transfer = ""
            cc_adress_transfer = "CC_comport_update"
            cc_adress_transfer = "CC_comport_update"


            Dim Baud As String
            Dim open As String
            Dim Com As String
            Dim Seriennummer As String

            ' With no selected item, SelectedItem is Nothing and ToString throws, so the fallback
            ' "115200" is used.
            Try
                Baud = CB_Baudrate.SelectedItem.ToString
            Catch ex As Exception
                Baud = "115200"
            End Try

            Try
                Com = CB_Comports.Text.ToString
            Catch ex As Exception
                Com = "Com1"
            End Try

            ' The open flag is taken from the Start button, not from the port's IsOpen.
            If B_Start.Enabled = False Then
                open = "1"
            Else
                open = "0"
            End If

            ' Port and baud texts have single quotes doubled, e.g. O'1 becomes 'O''1', so they
            ' stay inside their quoted values.
            db_command_transfer = "update Comport_config set 'Comport' = '" & Com.Replace("'", "''") & "'  , 'Baudrate' = '" & Baud.Replace("'", "''") & "', 'Geoeffnet' = '" & open & "' , 'KSQ_Model'= '" & Gerateadresse(255, 1) & "',  'Seriennummer'= '" & Seriennummer & "' where Element = '" & Me.Name & "'"
            ' While the form is loading, the command is only kept in db_command_transfer.
            If formload_aktiv = 0 Then
                RaiseEvent db_aktion(db_command_transfer, cc_adress_transfer, EventArgs.Empty)
            End If
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Arguments bind by position, so the object arrays passed through progressbar_sub arrive as
    ''' value, visible and zuordnung_refresh in that order, whatever the delegate's parameter names
    ''' are.
    ''' </summary>
    Sub Progressbar(ByVal value As Integer, ByVal visible As Integer, ByVal zuordnung_refresh As Integer)
        Try

            If visible = 1 Then
                PB_Scann1.Visible = True
            Else
                PB_Scann1.Visible = False
            End If
            ' PB_Scann1.Value throws if value lies outside the bar's Minimum to Maximum range; the
            ' catch then shows the error in a message box.
            PB_Scann1.Value = value
            If zuordnung_refresh = 1 Then
                zuordnen_HMI_kanal()
            End If
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try

    End Sub
    Delegate Sub progressbar_sub(ByVal visible As Integer, ByVal value As Integer, ByVal zuordnung_refresh As Integer)

    ''' <summary>
    ''' Signature matching HMI_aus_thread, so the scan thread can run it on the UI thread through
    ''' Invoke.
    ''' </summary>
    Delegate Sub HMI(ByVal Start_b As Boolean, ByVal stop_b As Boolean, ByVal scann As Boolean, ByVal refresh As Boolean, ByVal Textbox As String, ByVal TB_löschen As Integer, ByVal zuordnen_HMI_kanal As Integer)
    ''' <summary>
    ''' Sets the four buttons and the message text in one call from the scan thread; when
    ''' zuordnen_HMI_kanal_1 is 1 it also rebuilds the channel assignment.
    ''' </summary>
    Public Sub HMI_aus_thread(ByVal Start_b As Boolean, ByVal stop_b As Boolean, ByVal scann As Boolean, ByVal refresh As Boolean, ByVal Textbox As String, ByVal TB_löschen As Integer, ByVal zuordnen_HMI_kanal_1 As Integer)
        Try
            B_Start.Enabled = Start_b
            B_Stopp.Enabled = stop_b
            B_Scann.Enabled = scann
            B_Refresh.Enabled = refresh
            TB_Messages.Text = Textbox
            If zuordnen_HMI_kanal_1 = 1 Then
                zuordnen_HMI_kanal()
            End If
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try

    End Sub
    ' Scann Button

    Sub B_Scann_Click() Handles B_Scann.Click
        Try

            ' Cancel leaves port, checkboxes and found addresses untouched.
            Dim result As Integer = MessageBox.Show(labels(13), labels(12), MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
            If result = DialogResult.Cancel Then
                Exit Sub
            ElseIf result = DialogResult.No Then
                Exit Sub
            End If

            ' Enabling Start stops the send loop. The scan thread then disables every button, and
            ' that disabled Start is what lets its own loop send.
            If B_Start.Enabled = False Then
                B_Start.Enabled = True
            End If
            If B_Stopp.Enabled = True Then
                B_Stopp.Enabled = False
            End If
            scann_aktiv = 1
            Dim threadClockInstance As New Thread(AddressOf B_Scann_Click1)
            Try
                ' Closes the port in case the send loop had it open, so it can be reopened with
                ' the current selection below.
                SerialPort1.Close()
            Catch ex As Exception

            End Try
            Dim CB_zuordnung As CheckBox() = {CB_Zuordnung_1_1, CB_Zuordnung_1_2, CB_Zuordnung_1_3, CB_Zuordnung_1_4,
                                             CB_Zuordnung_2_1, CB_Zuordnung_2_2, CB_Zuordnung_2_3, CB_Zuordnung_2_4,
                                             CB_Zuordnung_3_1, CB_Zuordnung_3_2, CB_Zuordnung_3_3, CB_Zuordnung_3_4,
                                             CB_Zuordnung_4_1, CB_Zuordnung_4_2, CB_Zuordnung_4_3, CB_Zuordnung_4_4,
                                             CB_Zuordnung_5_1, CB_Zuordnung_5_2, CB_Zuordnung_5_3, CB_Zuordnung_5_4,
                                             CB_Zuordnung_6_1, CB_Zuordnung_6_2, CB_Zuordnung_6_3, CB_Zuordnung_6_4}

            ' Each change fires CB_Zuordnung_1_1_CheckedChanged, which saves the "0" state and
            ' rebuilds the assignment. After a scan, every channel has to be checked again.
            For i = 0 To 23
                CB_zuordnung(i).CheckState = CheckState.Unchecked
            Next

            SerialPort1.PortName = CB_Comports.Text
            ' The text is converted to an Integer; non-numeric text throws, the catch reports it
            ' and the scan thread is not started.
            SerialPort1.BaudRate = CB_Baudrate.Text
            SerialPort1.Open()
            threadClockInstance.IsBackground = True
            threadClockInstance.Start()
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
    End Sub
    Delegate Sub comport(ByVal open As Integer, ByVal port As String, ByVal baud As Integer)

    ''' <summary>
    ''' Background scan. It probes each bus address, collects up to 24 addresses that answer with
    ''' ACK, saves them and restores the buttons.
    ''' </summary>
    Sub B_Scann_Click1()
        Dim i_str As String


        Dim Progressbar_sub1 As progressbar_sub
        Progressbar_sub1 = New progressbar_sub(AddressOf Progressbar)

        Dim HMI_daten As HMI
        HMI_daten = New HMI(AddressOf HMI_aus_thread)


        ' Invoke runs the delegate on the UI thread and waits for it; the first call shows the bar
        ' at 0, the second disables all buttons.
        Me.Invoke(Progressbar_sub1, New Object() {0, 1, 0})
        Me.Invoke(HMI_daten, New Object() {False, False, False, False, "start", 0, 0})
        Dim f As Integer = 0
        Dim adresse_str As String
        ' Clears every found address, including row 24, before probing.
        For y = 0 To 24
            Checked_kanaele_Seriennummern(y, 1) = "XXX"

        Next


        Try
            scann_aktiv = 1
            ' Addresses 10 to 50 get up to four attempts each, with a 20 ms read wait and a 200 ms
            ' pause per attempt. Setting charset to 3 on an ACK ends the attempts for that
            ' address. With no replies, this is about 41 x 4 x 220 ms, roughly 36 seconds.
            For Zahl = 10 To 50 Step 1
                For charset = 0 To 3
                    ' Once Start is re-enabled or scann_aktiv drops to 0, the loops keep running
                    ' their pauses but send nothing.
                    If B_Start.Enabled = False And scann_aktiv = 1 Then
                        Me.Invoke(Progressbar_sub1, New Object() {Zahl, 1, 0})
                        Try


                            If SerialPort1.IsOpen = True Then
                                SerialPort1.WriteTimeout = 1000
                                ' Pads the address to three digits: 7 gives "007", 42 gives "042",
                                ' 200 gives "200". Only 10 to 50 reach here, so the middle branch
                                ' is the one taken.
                                If Zahl >= 0 And Zahl <= 9 Then
                                    i_str = "00" + Zahl.ToString
                                    adresse_str = i_str
                                ElseIf Zahl >= 10 And Zahl <= 99 Then
                                    i_str = "0" + Zahl.ToString
                                    adresse_str = i_str
                                ElseIf Zahl >= 100 And Zahl <= 255 Then
                                    i_str = Zahl.ToString
                                    adresse_str = i_str
                                End If


                                ' Probe frame is "!", the address and "1", then an XOR of all its
                                ' characters. Starting from 0 is the same as XOR-ing, so "!0421"
                                ' gives 33 xor 48 xor 52 xor 50 xor 49 = 38.
                                i_str = "!" + i_str + "1"
                                Dim ss As Char
                                Dim chr1 As Byte = 0
                                For Each ss In i_str
                                    If chr1 = 0 Then
                                        chr1 = Convert.ToByte(ss)
                                    Else
                                        chr1 = chr1 Xor Convert.ToByte(ss)
                                    End If
                                Next
                                ' A checksum equal to "!" (33) or "#" (35) is raised by one so it
                                ' can never look like a frame start or the "#x" end.
                                If chr1 = 33 Or chr1 = 35 Then
                                    chr1 += 1
                                End If
                                i_str &= Chr(chr1)
                                SerialPort1.Write(i_str & "#x")


                                ' The unit gets 20 ms to answer; whatever has arrived by then is
                                ' read in one piece.
                                Thread.Sleep(20)
                                daten = ""
                                Try

                                    If SerialPort1.BytesToRead > 0 Then

                                        daten = SerialPort1.ReadExisting()
                                        ' A 24th entry has already been stored, so the next reply
                                        ' ends the scan via weiter, which also skips saving the
                                        ' found list.
                                        If f > 23 Then
                                            MessageBox.Show(labels(11))
                                            GoTo weiter
                                        End If
                                        ' Only a reply that is exactly one ACK character counts.
                                        ' Any other reply is discarded from the buffer and stored
                                        ' raw in Gerateadresse.
                                        If daten = Chr(6) Then
                                            Gerateadresse(Zahl, 0) = adresse_str
                                            Checked_kanaele_Seriennummern(f, 1) = adresse_str
                                            f += 1
                                            timeoutzähler = 0
                                            no_data = 0

                                            charset = 3
                                        Else
                                            SerialPort1.DiscardInBuffer()
                                            Gerateadresse(Zahl, 0) = daten
                                        End If
                                    End If
                                Catch ex As Exception
                                End Try
                            Else
                                ' With the port closed, the scan jumps straight to weiter.
                                GoTo weiter
                            End If
                        Catch ex As Exception
                            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
                        End Try

                    End If
                    Thread.Sleep(200)
                Next
            Next

        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try

        ' Builds the "HMI_Units=" prefix plus 24 values, the shape that cc_comport_start splits
        ' when it reads the list back.
        Dim db_befehl_suchen As String = "HMI_Units=;"

        Try


            For i = 0 To 23
                Try

                    ' Empty slots contribute "XXX". A slot that fails here contributes "0", which
                    ' the reader maps back to "XXX".
                    db_befehl_suchen &= Checked_kanaele_Seriennummern(i, 1).ToString & ";"
                Catch ex As Exception
                    db_befehl_suchen &= "0;"
                End Try

            Next


            cc_adress_transfer = "CC_comport_update"
            db_command_transfer = "update Comport_config set '2' = '" & db_befehl_suchen & "'   where Element = '" & Me.Name & "'"
            If formload_aktiv = 0 Then


                RaiseEvent db_aktion(db_command_transfer, cc_adress_transfer, EventArgs.Empty)
            End If
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try


' Common exit path. It closes the port, hides the bar, and re-enables Start, Scann and Refresh.
' The last argument 1 rebuilds the assignment, and clearing scann_aktiv lets the send loop run
' again after Start.
weiter:

        Try
            SerialPort1.Close()
        Catch ex As Exception
        End Try

        Me.Invoke(Progressbar_sub1, New Object() {0, 0, 0})
        Me.Invoke(HMI_daten, New Object() {True, False, True, True, "Ende", 0, 1})
        scann_aktiv = 0
    End Sub
    ''' <summary>
    ''' Closes the port and shows the running button layout; it returns "" in every case.
    ''' </summary>
    Function initialzustand()
        Try
            SerialPort1.Close()
        Catch ex As Exception

        End Try


        ' DiscardInBuffer on the port just closed throws, which skips the button lines in this
        ' block, so the next block sets them again.
        Try
            SerialPort1.DiscardInBuffer()
            B_Start.Enabled = False
            B_Stopp.Enabled = True
            B_Refresh.Enabled = False

        Catch ex As Exception

        End Try

        Try
            B_Start.Enabled = False
            B_Stopp.Enabled = True
            B_Refresh.Enabled = False
        Catch ex As Exception

        End Try

        Return ""


    End Function
    ' Senden

    Public Sub Daten_an_HMI_senden() Handles Timer_daten_senden.Tick

        If formload_aktiv = 0 Then
            Try
                Timer_daten_senden.Enabled = False
                If B_Start.Enabled = False Then
                    Dim mythread As New Thread(AddressOf Daten_an_HMI_senden1)
                    ' Opens the port on demand with the current combo box values.
                    If SerialPort1.IsOpen = False Then
                        SerialPort1.PortName = CB_Comports.Text
                        SerialPort1.BaudRate = CB_Baudrate.Text
                        SerialPort1.Open()
                    End If

                    TB_Messages.Text = ""

                    mythread.IsBackground = True
                    mythread.Start()
                End If
            Catch ex As Exception
                ' On any failure the form is stopped and the timer stays disabled.
                Dim message As New StackTrace(ex, True)
                Stopp_Click()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Lets the send thread run TB_message_eintragen_sub on the UI thread through Invoke.
    ''' </summary>
    Public Delegate Sub TB_messages_eintragen(ByVal TextBox As String, ByVal loeschen As String, ByVal CB_zuordnung_nr As Integer, ByVal CB_zuordnung_text As String, ByVal uebertragungsfehler() As Integer)

    ''' <summary>
    ''' The loeschen code selects the action: "1" clears the message box, "2" re-arms the send
    ''' timer, and "0" shows a channel's transfer error total on its checkbox.
    ''' </summary>
    Sub TB_message_eintragen_sub(ByVal TextBox As String, ByVal loeschen As String, ByVal CB_zuordnung_nr As Integer, ByVal CB_zuordnung_text As String, ByVal uebertragungsfehler() As Integer)
        Dim CB_zuordnung As CheckBox() = {CB_Zuordnung_1_1, CB_Zuordnung_1_2, CB_Zuordnung_1_3, CB_Zuordnung_1_4,
                        CB_Zuordnung_2_1, CB_Zuordnung_2_2, CB_Zuordnung_2_3, CB_Zuordnung_2_4,
                        CB_Zuordnung_3_1, CB_Zuordnung_3_2, CB_Zuordnung_3_3, CB_Zuordnung_3_4,
                        CB_Zuordnung_4_1, CB_Zuordnung_4_2, CB_Zuordnung_4_3, CB_Zuordnung_4_4,
                        CB_Zuordnung_5_1, CB_Zuordnung_5_2, CB_Zuordnung_5_3, CB_Zuordnung_5_4,
                        CB_Zuordnung_6_1, CB_Zuordnung_6_2, CB_Zuordnung_6_3, CB_Zuordnung_6_4}
        If loeschen = "1" Then
            TB_Messages.Text = ""
        End If
        If loeschen = "2" Then
            Timer_daten_senden.Enabled = True
        End If
        If loeschen = "0" Then

            ' The array passed in is the uebertragungsfehler field itself, since arrays are
            ' references. The sum and the reset below therefore act on the counters the serial
            ' routines use.
            uebertragungsfehler(5) = uebertragungsfehler(0) + uebertragungsfehler(1) + uebertragungsfehler(2) + uebertragungsfehler(3) + uebertragungsfehler(4)
            ' With counters 1, 0, 0, 0, 2 and text "042" this shows "042 TF: 3" on a light green
            ' box.
            CB_zuordnung(CB_zuordnung_nr).Text = CB_zuordnung_text & " TF: " & uebertragungsfehler(5).ToString
            Select Case uebertragungsfehler(5)
                Case 0 To 3
                    CB_zuordnung(CB_zuordnung_nr).BackColor = Color.LightGreen
                Case 4 To 6
                    CB_zuordnung(CB_zuordnung_nr).BackColor = Color.Orange
                Case Is >= 7
                    CB_zuordnung(CB_zuordnung_nr).BackColor = Color.LightCoral
                ' Only a negative total reaches this case.
                Case Else
                    CB_zuordnung(CB_zuordnung_nr).BackColor = Color.LightBlue
            End Select

            For i = 0 To 5
                uebertragungsfehler(i) = 0
            Next
        End If


    End Sub

    ''' <summary>
    ''' Checks a unit's reply split on "&amp;". Fields 1 to 6 must add up to field 7 and field 8
    ''' must equal the unit's address. If both hold, buttons and page changes are applied for that
    ''' channel's current step.
    ''' </summary>
    Public Sub HMI_interaktion_behandlung(ByVal HMI_returnwert_interaktion As String, ByVal kanaladresse As Integer, ByVal geraeteadresse As Integer, ByVal CB_zuordnung_nr As Integer, ByVal HMI_Seriennummer As String)
        Dim CB_zuordnung As CheckBox() = {CB_Zuordnung_1_1, CB_Zuordnung_1_2, CB_Zuordnung_1_3, CB_Zuordnung_1_4,
                                       CB_Zuordnung_2_1, CB_Zuordnung_2_2, CB_Zuordnung_2_3, CB_Zuordnung_2_4,
                                       CB_Zuordnung_3_1, CB_Zuordnung_3_2, CB_Zuordnung_3_3, CB_Zuordnung_3_4,
                                       CB_Zuordnung_4_1, CB_Zuordnung_4_2, CB_Zuordnung_4_3, CB_Zuordnung_4_4,
                                       CB_Zuordnung_5_1, CB_Zuordnung_5_2, CB_Zuordnung_5_3, CB_Zuordnung_5_4,
                                       CB_Zuordnung_6_1, CB_Zuordnung_6_2, CB_Zuordnung_6_3, CB_Zuordnung_6_4}

        Try
            Dim i As Integer
            Dim HMI_Interaktion() As String = HMI_returnwert_interaktion.Split("&")
            Dim verbingungs_fehler As Integer
            ' Fields that are missing or not numeric add nothing. For "x&2&0&0&0&0&1&3&42", fields
            ' 1 to 6 sum to 3, which matches field 7.
            For i = 1 To 6
                Try
                    verbingungs_fehler += CInt(HMI_Interaktion(i))
                Catch ex As Exception
                End Try
            Next
            ' A missing field 7 throws, and the catch ends the method without any action.
            If verbingungs_fehler = CInt(HMI_Interaktion(7)) Then

                ' Datensatz aus HMI lesen
                If CInt(HMI_Seriennummer) = CInt(HMI_Interaktion(8)) Then

                    ' Field 1 equal to "15" switches to page 2, but field 6 below can still
                    ' override this.
                    If HMI_Interaktion(1) = "15" Then
                        page_aktuell = "page 2"
                    End If

                    ' Field 1 holds the pressed button, and the step number decides its effect. In
                    ' step 310, "4" skips and "2" starts. In step 320, "4" starts and "2" repeats.
                    ' In step 400, "2" skips. In step 410, "4" repeats. In any other step, "2"
                    ' starts.
                    Select Case HMI_step_aktuell_nummer(kanaladresse, geraeteadresse)

                        Case "310"
                            If HMI_Interaktion(1) = "4" Then

                                ' The step is set to "300" here, so the next display build shows
                                ' it before Datenabfrage_Unit brings fresh data.
                                HMI_step_aktuell_nummer(kanaladresse, geraeteadresse) = "300"
                                RaiseEvent Button_ueberspringen(Me.Name.ToString, geraeteadresse, kanaladresse)
                                RaiseEvent Datenabfrage_Unit(geraeteadresse)
                            End If

                            If HMI_Interaktion(1) = "2" Then
                                Startbutton_ausgelöst_einheit(geraeteadresse, kanaladresse) = 1
                                RaiseEvent startbutton_gedrueckt(Me.Name.ToString, geraeteadresse, kanaladresse)
                                ' This runs on the UI thread while the send thread waits in
                                ' Invoke, so both pause for the 500 ms.
                                Thread.Sleep(500)
                                RaiseEvent Datenabfrage_Unit(geraeteadresse)
                            End If
                        Case "320"
                            If HMI_Interaktion(1) = "4" Then
                                HMI_step_aktuell_nummer(kanaladresse, geraeteadresse) = "300"
                                Startbutton_ausgelöst_einheit(geraeteadresse, kanaladresse) = 1
                                RaiseEvent startbutton_gedrueckt(Me.Name.ToString, geraeteadresse, kanaladresse)
                                RaiseEvent Datenabfrage_Unit(geraeteadresse)
                            End If

                            If HMI_Interaktion(1) = "2" Then
                                RaiseEvent Button_schritt_wiederholen(Me.Name.ToString, geraeteadresse, kanaladresse)
                            End If
                        Case "400"
                            If HMI_Interaktion(1) = "2" Then
                                HMI_step_aktuell_nummer(kanaladresse, geraeteadresse) = "300"
                                RaiseEvent Button_ueberspringen(Me.Name.ToString, geraeteadresse, kanaladresse)
                                RaiseEvent Datenabfrage_Unit(geraeteadresse)
                            End If

                        Case "410"
                            If HMI_Interaktion(1) = "4" Then
                                RaiseEvent Button_schritt_wiederholen(Me.Name.ToString, geraeteadresse, kanaladresse)
                            End If

                        Case Else
                            If HMI_Interaktion(1) = "2" Then

                                Startbutton_ausgelöst_einheit(geraeteadresse, kanaladresse) = 1
                                RaiseEvent startbutton_gedrueckt(Me.Name.ToString, geraeteadresse, kanaladresse)
                                Thread.Sleep(500)
                                RaiseEvent Datenabfrage_Unit(geraeteadresse)
                            End If
                    End Select



                    ' In field 2, 9 deletes, 8 loads, 2 sends the editor's program with its Istmenge
                    ' and 10 switches to page 1. Field 6 sets the page directly and, being checked
                    ' last, wins over fields 1 and 2.
                    If HMI_Interaktion(2) = "9" Then
                        deletebutton_ausgelöst_einheit(geraeteadresse, kanaladresse) = 1
                        RaiseEvent deletebutton_gedrueckt(Me.Name.ToString, geraeteadresse, kanaladresse)
                        Thread.Sleep(500)
                        RaiseEvent Datenabfrage_Unit(geraeteadresse)


                    End If
                    If HMI_Interaktion(2) = "10" Then
                        page_aktuell = "page 1"
                    End If
                    If HMI_Interaktion(2) = "8" Then

                        RaiseEvent laden_gedrueckt(Me.Name.ToString, geraeteadresse, kanaladresse)

                    End If
                    If HMI_Interaktion(2) = "2" Then
                        ' Val yields 0 for text that doesn't start with a number.
                        RaiseEvent Daten_senden_button(Me.Name.ToString, geraeteadresse, kanaladresse, Val(HMI_PE_istmenge))
                    End If

                    If HMI_Interaktion(6) = "2" Then

                        page_aktuell = "page 2"
                    End If
                    If HMI_Interaktion(6) = "1" Then

                        page_aktuell = "page 1"
                    End If


                End If
            End If
        Catch ex As Exception
            ' Any conversion or index error ends the handling silently.
            GoTo fehler
        End Try

fehler:


    End Sub

    ''' <summary>
    ''' One pass over all 24 channels. For each assigned and checked channel it polls for input,
    ''' builds the display commands for the current page, sends the changed ones, reports the error
    ''' counters and pauses.
    ''' </summary>
    Sub Daten_an_HMI_senden1()

        Dim TB_messages_eintragen As New TB_messages_eintragen(AddressOf TB_message_eintragen_sub)


        Dim CB_zuordnung As CheckBox() = {CB_Zuordnung_1_1, CB_Zuordnung_1_2, CB_Zuordnung_1_3, CB_Zuordnung_1_4,
                        CB_Zuordnung_2_1, CB_Zuordnung_2_2, CB_Zuordnung_2_3, CB_Zuordnung_2_4,
                        CB_Zuordnung_3_1, CB_Zuordnung_3_2, CB_Zuordnung_3_3, CB_Zuordnung_3_4,
                        CB_Zuordnung_4_1, CB_Zuordnung_4_2, CB_Zuordnung_4_3, CB_Zuordnung_4_4,
                        CB_Zuordnung_5_1, CB_Zuordnung_5_2, CB_Zuordnung_5_3, CB_Zuordnung_5_4,
                        CB_Zuordnung_6_1, CB_Zuordnung_6_2, CB_Zuordnung_6_3, CB_Zuordnung_6_4}

        Dim zaehler_Triggerausloesung(5) As Byte

        ' Lets the pass run HMI_interaktion_behandlung on the UI thread.
        Dim HMI_Interaktion_delegate As HMI_interaktion_delegate_1
        HMI_Interaktion_delegate = New HMI_interaktion_delegate_1(AddressOf HMI_interaktion_behandlung)

        Dim Vis_b0, Vis_b1, Vis_b2 As String
        Dim b1, b2 As String
        Dim page0_bco As String
        Dim b1_str, b2_str As String
        Dim t0_str As String
        Dim t15_bco As String
        Dim Anzahl_datensaetze As Integer

        ' The number of checked channels sets the pause after each channel: 0 gives 500 ms, 1
        ' gives 300, 2 gives 200, 3 to 4 give 30, 5 to 7 give 10, and 8 or more give none.
        Dim uebertragungsfehler_num As Integer
        For i = 0 To 23
            If CB_zuordnung(i).Checked = True Then uebertragungsfehler_num += 1
        Next

        Dim HMI_returnwert_interaktion As String
        Try
            For y = 0 To 23
                HMI_connection(y) = 0
                ' When Start is re-enabled or a scan is running, the Else branch jumps to
                ' datensenden_verlassen, which still re-arms the timer.
                If B_Start.Enabled = False And scann_aktiv = 0 Then
                    Try

                        If SerialPort1.IsOpen = True Then
                            SerialPort1.WriteTimeout = 1000

                            ' Channels without an assigned address are skipped.
                            If Checked_kanaele_Seriennummern(y, 2) = "XXX" Then
                                HMI_connection(y) = 3
                                GoTo keine_weiteren_daten_senden
                            End If

                            If CB_zuordnung(y).Checked = True Then
                                ' Counters 2 to 4 are already cleared by TB_message_eintragen_sub
                                ' after the previous channel.
                                uebertragungsfehler(0) = 0
                                uebertragungsfehler(1) = 0
                                Try


                                    ' Sets geraeteadresse and kanaladresse for channel y before
                                    ' they are passed to the interaction handler.
                                    geraet_kanal_adresse(y)


                                    If B_Start.Enabled = False Then

                                        ' The caller supplies the leading "!" and
                                        ' interaction_abfrage adds the rest. If Start was
                                        ' re-enabled meanwhile, the variable keeps its old value
                                        ' or Nothing, and Split then throws into the catch below.
                                        HMI_returnwert_interaktion = interaction_abfrage("!" & Checked_kanaele_Seriennummern(y, 2))

                                    End If

                                    Dim HMI_Interaktion() As String = HMI_returnwert_interaktion.Split("&")

                                    ' "NC" means five polls failed; a reply whose first field is
                                    ' "!" marks the unit as answering.
                                    Select Case HMI_Interaktion(0)
                                        Case "NC"

                                            HMI_connection(y) = 2
                                        Case "!"
                                            HMI_connection(y) = 1


                                    End Select

                                    ' Any nonzero value in fields 1 to 4 hands the whole reply to
                                    ' the handler once. b1 and b2 are declared outside the channel
                                    ' loop, so a value set here also stays for later channels in
                                    ' this pass.
                                    For i = 1 To 4
                                        If HMI_Interaktion(i) <> "0" Then

                                            If HMI_Interaktion(1) = "2" Then
                                                b1 = "b1.bco=50712"
                                                b2 = "b2.bco=50712"
                                            End If
                                            If HMI_Interaktion(1) = "4" Then
                                                b1 = "b1.bco=50712"
                                                b2 = "b2.bco=50712"
                                            End If
                                            ' Invoke waits until the handler, including its 500 ms
                                            ' pauses, has finished.
                                            Me.Invoke(HMI_Interaktion_delegate, New Object() {HMI_returnwert_interaktion, kanaladresse, geraeteadresse, y, Checked_kanaele_Seriennummern(y, 2)})
                                            Exit For
                                        End If
                                    Next
                                    ' Field 6 sets the page directly. An "NC" reply has a single
                                    ' field, so reading field 1 above throws and this Try ends
                                    ' early; the display build below still runs.
                                    Select Case HMI_Interaktion(6)
                                        Case "1"
                                            page_aktuell = "page 1"
                                        Case "2"
                                            page_aktuell = "page 2"
                                    End Select



                                Catch ex As Exception
                                End Try


                                ' Sets the unit and channel indexes again for the display build;
                                ' the same y always gives the same pair.
                                geraet_kanal_adresse(y)
                                ' The step number picks button visibility, button texts, the
                                ' status text in t0 and the page background.
                                Select Case HMI_step_aktuell_nummer(kanaladresse, geraeteadresse)
                                    Case "0"
                                        Vis_b0 = "vis b0,0"
                                        Vis_b1 = "vis b1,0"
                                        Vis_b2 = "vis b2,1"
                                        page0_bco = "page0.bco=BLACK"
                                        b1_str = "b1.txt="""""
                                        b2_str = "b2.txt="""""
                                        t0_str = "t0.txt=""NN"""

                                    Case "100"
                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,0"
                                        Vis_b2 = "vis b2,1"
                                        page0_bco = "page0.bco=YELLOW"
                                        b1_str = "b1.txt="""""
                                        b2_str = "b2.txt="">>>Start"""
                                        t0_str = "t0.txt=""SP"""
                                        b1 = "b1.bco=50712"
                                    Case "200"
                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,0"
                                        Vis_b2 = "vis b2,0"

                                        b1_str = "b1.txt="""""
                                        b2_str = "b2.txt=""Weiter"""
                                        t0_str = "t0.txt=""V:"""
                                        ' The remaining seconds select the background through the
                                        ' threshold cases described at HMI_val_gruen.
                                        Select Case HMI_Restzeit_Sekunden(kanaladresse, geraeteadresse)
                                            Case Is > HMI_val_gruen
                                                page0_bco = "page0.bco=831"
                                            Case HMI_val_orange To HMI_val_gruen
                                                page0_bco = "page0.bco=5333"
                                            Case HMI_val_rot To HMI_val_orange
                                                page0_bco = "page0.bco=9832"
                                            Case 0 To HMI_val_rot
                                                page0_bco = "page0.bco=14304"
                                        End Select
                                    Case "210"

                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,0"
                                        Vis_b2 = "vis b2,1"
                                        page0_bco = "page0.bco=YELLOW"
                                        b1_str = "b1.txt="""""
                                        b2_str = "b2.txt="">>>Belegen"""
                                        t0_str = "t0.txt=""V>"""
                                        b2 = "b2.bco=50712"
                                    Case "300"

                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,0"
                                        Vis_b2 = "vis b2,0"
                                        b1_str = "b1.txt="""""
                                        b2_str = "b2.txt="""""
                                        t0_str = "t0.txt=""B:"""
                                        Select Case HMI_Restzeit_Sekunden(kanaladresse, geraeteadresse)
                                            Case Is > HMI_val_gruen
                                                page0_bco = "page0.bco=831"
                                            Case HMI_val_orange To HMI_val_gruen
                                                page0_bco = "page0.bco=5333"
                                            Case HMI_val_rot To HMI_val_orange
                                                page0_bco = "page0.bco=9832"
                                            Case 0 To HMI_val_rot
                                                page0_bco = "page0.bco=14304"
                                        End Select

                                    Case "310"

                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,1"
                                        Vis_b2 = "vis b2,1"
                                        page0_bco = "page0.bco=YELLOW"
                                        b1_str = "b1.txt="">>>Abschnitt"""
                                        b2_str = "b2.txt=""> Step"""
                                        t0_str = "t0.txt=""B>"""
                                        b1 = "b1.bco=50712"
                                        b2 = "b2.bco=50712"
                                    Case "320"

                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,1"
                                        Vis_b2 = "vis b2,1"
                                        page0_bco = "page0.bco=YELLOW"
                                        b2_str = "b2.txt=""> Step+"""
                                        b1_str = "b1.txt="">>>Abschnitt"""
                                        t0_str = "t0.txt=""BE"""
                                        b1 = "b1.bco=50712"
                                        b2 = "b2.bco=50712"
                                    Case "400"

                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,0"
                                        Vis_b2 = "vis b2,1"
                                        t0_str = "t0.txt=""E:"""
                                        b2_str = "b2.txt=""Einbet. Abr."""
                                        Select Case HMI_Restzeit_Sekunden(kanaladresse, geraeteadresse)
                                            Case Is > HMI_val_gruen
                                                page0_bco = "page0.bco=831"
                                            Case HMI_val_orange To HMI_val_gruen
                                                page0_bco = "page0.bco=5333"
                                            Case HMI_val_rot To HMI_val_orange
                                                page0_bco = "page0.bco=9832"
                                            Case 0 To HMI_val_rot
                                                page0_bco = "page0.bco=14304"
                                        End Select
                                    Case "410"

                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,1"
                                        Vis_b2 = "vis b2,0"
                                        b1_str = "b1.txt=""Einbetten"""
                                        page0_bco = "page0.bco=YELLOW"
                                        t0_str = "t0.txt=""EE"""


                                    Case Else

                                        Vis_b0 = "vis b0,1"
                                        Vis_b1 = "vis b1,0"
                                        Vis_b2 = "vis b2,0"
                                        page0_bco = "page0.bco=BLACK"
                                        t0_str = "t0.txt=""NN"""

                                End Select
                                ' The string state is compared numerically with the integer cases.
                                ' State 1 turns the page red, except in step 410 where it stays
                                ' yellow, and state 2 turns it red. States 0 and 3 keep the colour
                                ' chosen by the step.
                                Select Case HMI_kanalzustand_ist(kanaladresse, geraeteadresse)
                                    Case 0
                                    Case 1
                                        Select Case HMI_step_aktuell_nummer(kanaladresse, geraeteadresse)
                                            Case "410"
                                                page0_bco = "page0.bco=YELLOW"
                                            Case Else
                                                page0_bco = "page0.bco=RED"
                                        End Select

                                    Case 2
                                        page0_bco = "page0.bco=RED"
                                    Case 3

                                End Select

                                ' A VB string comparison treats Nothing and "" as equal, so both
                                ' become "page 1".
                                Select Case page_aktuell
                                    Case Nothing
                                        page_aktuell = "page 1"
                                End Select
                                t15_bco = "t15.pco=0"
                                Select Case page_aktuell
                                    Case "page 1"

                                        Select Case HMI_step_aktuell_nummer(kanaladresse, geraeteadresse)
                                            ' The string "999" equals the integer case, so an
                                            ' empty channel shows a placeholder time.
                                            Case 999
                                                datensatz_uebertragen_befehl(y, 0) = "t15.txt=""XX:XX:XX"""
                                            Case Else
                                                datensatz_uebertragen_befehl(y, 0) = "t15.txt=""" & HMI_Zeit(kanaladresse, geraeteadresse) & """"
                                        End Select

                                        Select Case HMI_step_aktuell_nummer(kanaladresse, geraeteadresse)
                                            Case "300"
                                                datensatz_uebertragen_befehl(y, 1) = "t16.txt=""" & HMI_step_aktuell(kanaladresse, geraeteadresse) & """"
                                            Case "310"
                                                datensatz_uebertragen_befehl(y, 1) = "t16.txt=""-> " & HMI_step_aktuell(kanaladresse, geraeteadresse) & """"
                                            Case Else
                                                datensatz_uebertragen_befehl(y, 1) = "t16.txt=""" & HMI_step_aktuell(kanaladresse, geraeteadresse) & """"
                                        End Select


                                        datensatz_uebertragen_befehl(y, 2) = b1
                                        datensatz_uebertragen_befehl(y, 3) = b2
                                        datensatz_uebertragen_befehl(y, 4) = Vis_b0
                                        datensatz_uebertragen_befehl(y, 5) = Vis_b1
                                        datensatz_uebertragen_befehl(y, 6) = Vis_b2
                                        datensatz_uebertragen_befehl(y, 7) = b1_str
                                        datensatz_uebertragen_befehl(y, 8) = b2_str
                                        datensatz_uebertragen_befehl(y, 9) = t0_str
                                        datensatz_uebertragen_befehl(y, 10) = page0_bco
                                        datensatz_uebertragen_befehl(y, 11) = t15_bco

                                        datensatz_uebertragen_befehl(y, 12) = "t12.txt=""" & HMI_Stromplan(kanaladresse, geraeteadresse) & """"
                                        datensatz_uebertragen_befehl(y, 13) = "t11.txt=""" & HMI_Fertigungsauftrag(kanaladresse, geraeteadresse) & """"

                                        datensatz_uebertragen_befehl(y, 14) = "t13.txt=""" & HMI_Strom(kanaladresse, geraeteadresse) & "mA" & """"
                                        ' The voltage is stored in tenths, e.g. "235" becomes 23.5
                                        ' and the text "23.5V". The decimal separator follows the
                                        ' current culture.
                                        datensatz_uebertragen_befehl(y, 15) = "t14.txt=""" & (CSng(HMI_Spannung(kanaladresse, geraeteadresse)) / 10).ToString & "V"""
                                        datensatz_uebertragen_befehl(y, 16) = "u2.txt=""" & "HMI" & Checked_kanaele_Seriennummern(y, 2) & """"
                                        ' Channel 0 to 3 is shown as K: 1 to K: 4.
                                        datensatz_uebertragen_befehl(y, 17) = "u3.txt=""K: " & (kanaladresse + 1).ToString & """"
                                        datensatz_uebertragen_befehl(y, 18) = "u1.txt=""" & HMI_Unit_bezeichnung(kanaladresse, geraeteadresse) & """"



                                        ' Steps 888 and 999 overwrite slots 0 to 5 with
                                        ' placeholder texts; slots 6 to 18 keep their normal
                                        ' commands.
                                        Select Case HMI_step_aktuell_nummer(kanaladresse, geraeteadresse)
                                            Case "888"  'loading
                                                datensatz_uebertragen_befehl(y, 0) = "t11.txt=""Loading"""
                                                datensatz_uebertragen_befehl(y, 1) = "t12.txt=""Loading"""
                                                datensatz_uebertragen_befehl(y, 2) = "t13.txt=""Loading"""
                                                datensatz_uebertragen_befehl(y, 3) = "t14.txt=""Loading"""
                                                datensatz_uebertragen_befehl(y, 4) = "t15.txt=""Loading"""
                                                datensatz_uebertragen_befehl(y, 5) = "t16.txt=""Loading"""

                                            Case "999"
                                                datensatz_uebertragen_befehl(y, 0) = "t11.txt=""Empty"""
                                                datensatz_uebertragen_befehl(y, 1) = "t12.txt=""Empty"""
                                                datensatz_uebertragen_befehl(y, 2) = "t13.txt=""Empty"""
                                                datensatz_uebertragen_befehl(y, 3) = "t14.txt=""Empty"""
                                                datensatz_uebertragen_befehl(y, 4) = "t15.txt=""Empty"""
                                                datensatz_uebertragen_befehl(y, 5) = "t16.txt=""Empty"""
                                        End Select

                                        ' This is the last slot index, inclusive: page 1 uses
                                        ' slots 0 to 18 (19 commands) and page 2 uses slots 0 to 8
                                        ' (9 commands).
                                        Anzahl_datensaetze = 18
                                    Case "page 2"

                                        datensatz_uebertragen_befehl(y, 0) = "t21.txt=""" & HMI_PE_Fertigungsauftrag & """"
                                        datensatz_uebertragen_befehl(y, 1) = "t22.txt=""" & HMI_PE_Stromplan & """"
                                        datensatz_uebertragen_befehl(y, 2) = "t23.txt=""" & HMI_PE_Sollmenge & """"
                                        datensatz_uebertragen_befehl(y, 3) = "t25.txt=""" & HMI_PE_einsatzmenge & """"

                                        datensatz_uebertragen_befehl(y, 4) = "t32.txt=""" & HMI_Stromplan(kanaladresse, geraeteadresse) & """"
                                        datensatz_uebertragen_befehl(y, 5) = "t31.txt=""" & HMI_Fertigungsauftrag(kanaladresse, geraeteadresse) & """"
                                        datensatz_uebertragen_befehl(y, 6) = "t33.txt=""" & HMI_Sollmenge_ist(kanaladresse, geraeteadresse) & """"
                                        datensatz_uebertragen_befehl(y, 7) = "t34.txt=""" & HMI_Istmenge_ist(kanaladresse, geraeteadresse) & """"
                                        datensatz_uebertragen_befehl(y, 8) = "t35.txt=""" & HMI_einsatzmenge_ist(kanaladresse, geraeteadresse) & """"
                                        ' While loading, slots 4 to 8 of page 2 show placeholders
                                        ' instead of the channel's values.
                                        If HMI_step_aktuell_nummer(kanaladresse, geraeteadresse) = "888" Then
                                            datensatz_uebertragen_befehl(y, 4) = "t31.txt=""Loading"""
                                            datensatz_uebertragen_befehl(y, 5) = "t32.txt=""Loading"""
                                            datensatz_uebertragen_befehl(y, 6) = "t33.txt=""Loading"""
                                            datensatz_uebertragen_befehl(y, 7) = "t34.txt=""Loading"""
                                            datensatz_uebertragen_befehl(y, 8) = "t35.txt=""Loading"""

                                        End If
                                        Anzahl_datensaetze = 8
                                End Select

                                Dim datensatz_fehler As Integer = 0
                                ' Counter 0 clears sent slots 0 to 6, 1 clears 7 to 13, 2 clears
                                ' 14 to 20 and 3 clears 16 to 21. Each of slots 0 to 21 is
                                ' therefore resent at least once every six passes of this channel,
                                ' even if unchanged.
                                Select Case refresh_all_zaehler(y)
                                    Case 0
                                        For a = 0 To 6
                                            datensatz_uebertragen_sent(y, a) = ""
                                        Next
                                    Case 1
                                        For a = 7 To 13
                                            datensatz_uebertragen_sent(y, a) = ""
                                        Next
                                    Case 2
                                        For a = 14 To 20
                                            datensatz_uebertragen_sent(y, a) = ""
                                        Next
                                    Case 3
                                        For a = 16 To 21
                                            datensatz_uebertragen_sent(y, a) = ""
                                        Next

                                End Select

                                refresh_all_zaehler(y) += 1
                                If refresh_all_zaehler(y) > 5 Then
                                    refresh_all_zaehler(y) = 0
                                End If

                                ' A telegram is the address followed by tab-separated commands
                                ' and, at the end, a trailing tab.
                                Dim send_daten_str As String = Checked_kanaele_Seriennummern(y, 2)
                                Dim datensaetze_pro_daten_telegramm As Byte = 0
                                ' Only commands that differ from the last sent one are appended,
                                ' and at most eight per telegram. With 12 changed commands, the
                                ' first seven are marked sent. The eighth is sent but not marked,
                                ' and the ninth to twelfth wait, so the next pass sends those
                                ' five.
                                For i = 0 To Anzahl_datensaetze
                                    If datensatz_uebertragen_befehl(y, i) <> datensatz_uebertragen_sent(y, i) Then

                                        send_daten_str &= vbTab & datensatz_uebertragen_befehl(y, i)
                                        datensaetze_pro_daten_telegramm += 1


                                        If datensaetze_pro_daten_telegramm > 7 Then GoTo datensaetze_pro_daten_telegramm_überschritten
                                        datensatz_uebertragen_sent(y, i) = datensatz_uebertragen_befehl(y, i)

                                    End If
                                Next

datensaetze_pro_daten_telegramm_überschritten:
                                If B_Start.Enabled = False Then
                                    ' datensatz_uebertrag returns 0 on an ACK and 1 after its
                                    ' retries fail.
                                    datensatz_fehler += datensatz_uebertrag(send_daten_str & vbTab)
                                End If

                                ' A second short frame, the address plus "2", follows the data
                                ' telegram.
                                If B_Start.Enabled = False Then datensatz_fehler += datensatz_uebertrag(Checked_kanaele_Seriennummern(y, 2) & "2")

                                ' Passes the counter field itself, so the UI thread sums and
                                ' clears the same counters before the next channel.
                                Me.Invoke(TB_messages_eintragen, New Object() {Checked_kanaele_Seriennummern(y, 2), "0", y, Checked_kanaele_Seriennummern(y, 2), uebertragungsfehler})

                                Select Case uebertragungsfehler_num
                                    Case 0
                                        Thread.Sleep(500)
                                    Case 1
                                        Thread.Sleep(300)
                                    Case 2
                                        Thread.Sleep(200)
                                    Case 3 To 4
                                        Thread.Sleep(30)
                                    Case 5 To 7
                                        Thread.Sleep(10)
                                End Select


                            End If
                            HMI_connection(y) = 0
                        Else
                            GoTo datensenden_verlassen
                        End If
                    Catch ex As Exception
                        ' An exception in one channel is shown and written to the message box; the
                        ' loop then goes on with the next channel.
                        Dim message As New StackTrace(ex, True)
                        MessageBox.Show(message.ToString & vbNewLine & "-/-" & ex.Message)
                        Me.Invoke(TB_messages_eintragen, New Object() {message.ToString & vbNewLine & "-/-" & ex.Message, "1", 0, "", uebertragungsfehler})
                    End Try


                End If
keine_weiteren_daten_senden:
            Next
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
datensenden_verlassen:

        ' Every exit of the pass reaches this call, which re-arms the send timer through code "2".
        Me.Invoke(TB_messages_eintragen, New Object() {"", "2", 0, "", uebertragungsfehler})
        uebertragungsfehler_str = ""
    End Sub


    ''' <summary>
    ''' Shared handler for all 24 boxes. It saves "Checkstate=" plus 24 flags, updates column 0 of
    ''' Checked_kanaele_Seriennummern and rebuilds the assignment. Checks set by cc_comport_start
    ''' also run it, but nothing is saved while formload_aktiv is not 0.
    ''' </summary>
    Private Sub CB_Zuordnung_1_1_CheckedChanged() Handles CB_Zuordnung_6_4.CheckedChanged, CB_Zuordnung_6_3.CheckedChanged, CB_Zuordnung_6_2.CheckedChanged, CB_Zuordnung_6_1.CheckedChanged, CB_Zuordnung_5_4.CheckedChanged, CB_Zuordnung_5_3.CheckedChanged, CB_Zuordnung_5_2.CheckedChanged, CB_Zuordnung_5_1.CheckedChanged, CB_Zuordnung_4_4.CheckedChanged, CB_Zuordnung_4_3.CheckedChanged, CB_Zuordnung_4_2.CheckedChanged, CB_Zuordnung_4_1.CheckedChanged, CB_Zuordnung_3_4.CheckedChanged, CB_Zuordnung_3_3.CheckedChanged, CB_Zuordnung_3_2.CheckedChanged, CB_Zuordnung_3_1.CheckedChanged, CB_Zuordnung_2_4.CheckedChanged, CB_Zuordnung_2_3.CheckedChanged, CB_Zuordnung_2_2.CheckedChanged, CB_Zuordnung_2_1.CheckedChanged, CB_Zuordnung_1_4.CheckedChanged, CB_Zuordnung_1_3.CheckedChanged, CB_Zuordnung_1_2.CheckedChanged, CB_Zuordnung_1_1.CheckedChanged
        Dim CB_zuordnung As CheckBox() = {CB_Zuordnung_1_1, CB_Zuordnung_1_2, CB_Zuordnung_1_3, CB_Zuordnung_1_4,
                        CB_Zuordnung_2_1, CB_Zuordnung_2_2, CB_Zuordnung_2_3, CB_Zuordnung_2_4,
                        CB_Zuordnung_3_1, CB_Zuordnung_3_2, CB_Zuordnung_3_3, CB_Zuordnung_3_4,
                        CB_Zuordnung_4_1, CB_Zuordnung_4_2, CB_Zuordnung_4_3, CB_Zuordnung_4_4,
                        CB_Zuordnung_5_1, CB_Zuordnung_5_2, CB_Zuordnung_5_3, CB_Zuordnung_5_4,
                        CB_Zuordnung_6_1, CB_Zuordnung_6_2, CB_Zuordnung_6_3, CB_Zuordnung_6_4}
        Dim db_befehl_suchen As String = "Checkstate=;"

        Try


            For i = 0 To 23
                If CB_zuordnung(i).CheckState = CheckState.Checked Then
                    db_befehl_suchen &= "1;"
                    Checked_kanaele_Seriennummern(i, 0) = "1"
                Else
                    db_befehl_suchen &= "0;"
                    Checked_kanaele_Seriennummern(i, 0) = "0"
                End If
            Next


            cc_adress_transfer = "CC_comport_update"
            db_command_transfer = "update Comport_config set '1' = '" & db_befehl_suchen & "'   where Element = '" & Me.Name & "'"
            If formload_aktiv = 0 Then
                RaiseEvent db_aktion(db_command_transfer, cc_adress_transfer, EventArgs.Empty)


            End If

        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbNewLine & "-/-" & ex.Message)
        End Try
        zuordnen_HMI_kanal()
    End Sub
    ''' <summary>
    ''' Gives the found addresses to the checked channels in order and returns how many channels are
    ''' unchecked. With flags 1, 0, 1 and found addresses A, B, channel 0 gets A, channel 1 gets
    ''' "XXX" and channel 2 gets B.
    ''' </summary>
    Private Function zuordnen_HMI_kanal()
        Dim CB_zuordnung As CheckBox() = {CB_Zuordnung_1_1, CB_Zuordnung_1_2, CB_Zuordnung_1_3, CB_Zuordnung_1_4,
                        CB_Zuordnung_2_1, CB_Zuordnung_2_2, CB_Zuordnung_2_3, CB_Zuordnung_2_4,
                        CB_Zuordnung_3_1, CB_Zuordnung_3_2, CB_Zuordnung_3_3, CB_Zuordnung_3_4,
                        CB_Zuordnung_4_1, CB_Zuordnung_4_2, CB_Zuordnung_4_3, CB_Zuordnung_4_4,
                        CB_Zuordnung_5_1, CB_Zuordnung_5_2, CB_Zuordnung_5_3, CB_Zuordnung_5_4,
                        CB_Zuordnung_6_1, CB_Zuordnung_6_2, CB_Zuordnung_6_3, CB_Zuordnung_6_4}
        Dim c As Integer
        Try
            For i = 0 To 23
                If Checked_kanaele_Seriennummern(i, 0) = "1" Then
                    ' c counts the unchecked channels before i, so i - c is never negative and
                    ' never passes the number of checked channels so far.
                    Checked_kanaele_Seriennummern(i, 2) = Checked_kanaele_Seriennummern(i - c, 1)
                Else
                    Checked_kanaele_Seriennummern(i, 2) = "XXX"
                    c += 1
                End If
            Next
        Catch ex As Exception
        End Try


        For y = 0 To 23
            Dim Seriennummer_befehl As String = Checked_kanaele_Seriennummern(y, 2)
            ' Only the background differs between the branches: grey for "XXX", light green for an
            ' assigned address.
            Select Case Seriennummer_befehl
                Case "XXX"
                    CB_zuordnung(y).BackColor = SystemColors.Control
                    CB_zuordnung(y).Text = "K" & (y + 1).ToString & " = " & Checked_kanaele_Seriennummern(y, 2)
                Case Else
                    CB_zuordnung(y).BackColor = Color.LightGreen
                    CB_zuordnung(y).Text = "K" & (y + 1).ToString & " = " & Checked_kanaele_Seriennummern(y, 2)
            End Select
            CB_zuordnung(y).Text = "K" & (y + 1).ToString & " = " & Checked_kanaele_Seriennummern(y, 2)
        Next

        Return c
    End Function
    ''' <summary>
    ''' Maps list index i to unit HMI_Daten_untere_Grenze + i \ 4 and channel i Mod 4; for example,
    ''' i = 9 gives base + 2 and channel 1. An i outside 0 to 23 leaves both fields unchanged, and i
    ''' is returned as given.
    ''' </summary>
    Public Function geraet_kanal_adresse(ByVal i As Integer)
        Select Case i

            Case 0
                geraeteadresse = HMI_Daten_untere_Grenze
                kanaladresse = 0
            Case 1
                geraeteadresse = HMI_Daten_untere_Grenze
                kanaladresse = 1
            Case 2
                geraeteadresse = HMI_Daten_untere_Grenze
                kanaladresse = 2
            Case 3
                geraeteadresse = HMI_Daten_untere_Grenze
                kanaladresse = 3
            Case 4
                geraeteadresse = HMI_Daten_untere_Grenze + 1
                kanaladresse = 0
            Case 5
                geraeteadresse = HMI_Daten_untere_Grenze + 1
                kanaladresse = 1
            Case 6
                geraeteadresse = HMI_Daten_untere_Grenze + 1
                kanaladresse = 2
            Case 7
                geraeteadresse = HMI_Daten_untere_Grenze + 1
                kanaladresse = 3
            Case 8
                geraeteadresse = HMI_Daten_untere_Grenze + 2
                kanaladresse = 0
            Case 9
                geraeteadresse = HMI_Daten_untere_Grenze + 2
                kanaladresse = 1
            Case 10
                geraeteadresse = HMI_Daten_untere_Grenze + 2
                kanaladresse = 2
            Case 11
                geraeteadresse = HMI_Daten_untere_Grenze + 2
                kanaladresse = 3
            Case 12
                geraeteadresse = HMI_Daten_untere_Grenze + 3
                kanaladresse = 0
            Case 13
                geraeteadresse = HMI_Daten_untere_Grenze + 3
                kanaladresse = 1
            Case 14
                geraeteadresse = HMI_Daten_untere_Grenze + 3
                kanaladresse = 2
            Case 15
                geraeteadresse = HMI_Daten_untere_Grenze + 3
                kanaladresse = 3

            Case 16
                geraeteadresse = HMI_Daten_untere_Grenze + 4
                kanaladresse = 0
            Case 17
                geraeteadresse = HMI_Daten_untere_Grenze + 4
                kanaladresse = 1
            Case 18
                geraeteadresse = HMI_Daten_untere_Grenze + 4
                kanaladresse = 2
            Case 19
                geraeteadresse = HMI_Daten_untere_Grenze + 4
                kanaladresse = 3
            Case 20
                geraeteadresse = HMI_Daten_untere_Grenze + 5
                kanaladresse = 0
            Case 21
                geraeteadresse = HMI_Daten_untere_Grenze + 5
                kanaladresse = 1
            Case 22
                geraeteadresse = HMI_Daten_untere_Grenze + 5
                kanaladresse = 2
            Case 23
                geraeteadresse = HMI_Daten_untere_Grenze + 5
                kanaladresse = 3
        End Select
        Return i
    End Function

    ''' <summary>
    ''' Sends one data frame and waits for an ACK. It tries at most five times, adding 1 to
    ''' uebertragungsfehler(4) for each try without a good reply. It returns 0 on a reply starting
    ''' with ACK and 1 otherwise.
    ''' </summary>
    Public Function datensatz_uebertrag(ByVal Send_str As String)
        Dim trigger_nachricht_2 As Integer
        Dim i As Integer = 0
        Dim Datenlaenge As Integer
        Dim datenpaket As String


        Do
            ' "!" and "#" in the payload become "_", so these characters only appear as frame
            ' start and end.
            Send_str = Send_str.Replace("!", "_")
            Send_str = Send_str.Replace("#", "_")

            ' The frame is "!" plus the payload; the XOR checksum covers both.
            Dim Send_frame As String = "!" & Send_str
            Dim BCC As Byte = 0
            Dim x As Char
            For Each x In Send_frame
                If BCC = 0 Then
                    BCC = Convert.ToByte(x)
                Else
                    BCC = BCC Xor Convert.ToByte(x)
                End If
            Next
            If BCC = 33 Then BCC = 34
            If BCC = 35 Then BCC = 36

            ' The try count is checked before each write, so after the fifth failure the loop ends
            ' and 1 is returned.
            If i >= 5 Then
                Exit Do
            End If

            Try
                If B_Start.Enabled = False Then
                    SerialPort1.Write(Send_frame & Chr(BCC) & "#x")
                    ' The unit gets 30 ms before the buffer is read.
                    Thread.Sleep(30)

                End If
            Catch ex As Exception

            End Try

            Try
                Datenlaenge = SerialPort1.BytesToRead
            Catch ex As Exception
            End Try
            If Datenlaenge > 0 Then
                Try
                    datenpaket = SerialPort1.ReadExisting()
                Catch ex As Exception
                End Try
                Try
                    ' Only the first character of the reply is checked. A read that left
                    ' datenpaket empty or Nothing throws, which counts as an error and returns 1
                    ' at once.
                    If datenpaket.Substring(0, 1) = Chr(6) Then
                        i = 0
                        trigger_nachricht_2 = 0

                        Return trigger_nachricht_2
                    Else
                        i += 1
                        uebertragungsfehler(4) += 1
                    End If
                Catch ex As Exception
                    uebertragungsfehler(4) += 1
                    trigger_nachricht_2 = 1
                    GoTo Trigger_nachricht_ende
                End Try

            Else
                uebertragungsfehler(4) += 1
                i += 1
            End If

        Loop
        trigger_nachricht_2 = 1

Trigger_nachricht_ende:

        Return trigger_nachricht_2
    End Function
    ''' <summary>
    ''' Lets the send thread run HMI_interaktion_behandlung on the UI thread through Invoke.
    ''' </summary>
    Public Delegate Sub HMI_interaktion_delegate_1(ByVal returnwert As String, ByVal kanaladresse As Integer, ByVal geraeteadresse As Integer, ByVal CB_zuordnung_nr As Integer, ByVal HMI_Seriennummer As String)

    ''' <summary>
    ''' Two-phase poll. Send_str plus "0" is sent until a reply ends with ACK, and Send_str plus "1"
    ''' is then sent and must be answered by a single ACK. The return value is the first reply
    ''' followed by the retry count i and the missing-confirmation count y, e.g. reply &amp; "10"
    ''' after one retry.
    ''' </summary>
    Public Function interaction_abfrage(ByVal Send_str As String)
        Dim ack_fehler2 As String
        Dim trigger_nachricht As String
        Dim Datenlaenge As Integer
        Dim i As Integer = 0
        Dim y As Integer = 0

        ' Both frames get the same XOR checksum as the scan, with 33 and 35 raised by one; the
        ' caller already supplies the leading "!".
        Dim Send_str_0 As String = Send_str & "0"
        Dim Send_str_1 As String = Send_str & "1"
        Dim BCC As Byte = 0
        Dim BCC_1 As Byte = 0
        Dim x As Char
        For Each x In Send_str_0
            If BCC = 0 Then
                BCC = Convert.ToByte(x)
            Else
                BCC = BCC Xor Convert.ToByte(x)
            End If
        Next
        If BCC = 33 Then BCC = 34
        If BCC = 35 Then BCC = 36
        For Each x In Send_str_1
            If BCC_1 = 0 Then
                BCC_1 = Convert.ToByte(x)
            Else
                BCC_1 = BCC_1 Xor Convert.ToByte(x)
            End If
        Next

        If BCC_1 = 33 Then BCC_1 = 34
        If BCC_1 = 35 Then BCC_1 = 36

        Do
            ' Five failures counted in i end the poll with "NC". Wrong confirmations also add to
            ' i, so both phases share that limit.
            If i < 5 Then
                Try
                    SerialPort1.Write(Send_str_0 & Chr(BCC) & "#x")

                    Thread.Sleep(20)
                    Datenlaenge = SerialPort1.BytesToRead
                Catch ex As Exception
                End Try

                If Datenlaenge > 0 Then


                    trigger_nachricht = SerialPort1.ReadExisting()

                    If trigger_nachricht.Contains(Chr(6)) Then

                        Dim stelle As Integer = trigger_nachricht.IndexOf(Chr(6))
                    End If
                    Dim array As Char() = trigger_nachricht.ToCharArray(0, trigger_nachricht.Length)

                    ' Only the last character is tested, so text before the ACK is allowed and is
                    ' passed on in the result.
                    If array(array.Length - 1) = Chr(6) Then
                        ack_fehler2 = trigger_nachricht
                        GoTo ACK_erhalten
                    Else
                        i += 1
                        ' Counter 0 counts replies that don't end with ACK, and counter 1 counts
                        ' polls without any reply.
                        uebertragungsfehler(0) += 1
                    End If

                Else
                    uebertragungsfehler(1) += 1
                    i += 1
                End If
            Else
                Return "NC"
            End If

            Continue Do

ACK_erhalten:

            ' After three missing confirmations, the loop exits and "NCR" is returned.
            If y >= 3 Then Exit Do

            Try
                ' Leftover bytes are dropped so the confirmation reply is read on its own.
                SerialPort1.DiscardInBuffer()
                SerialPort1.Write(Send_str_1 & Chr(BCC_1) & "#x")

                Thread.Sleep(15)
            Catch ex As Exception

            End Try

            Try
                Datenlaenge = SerialPort1.BytesToRead
            Catch ex As Exception
            End Try

            If Datenlaenge > 0 Then
                trigger_nachricht = SerialPort1.ReadExisting()
                If trigger_nachricht = Chr(6) Then
                    GoTo ack_bestaetigt
                Else
                    ' A wrong confirmation reply adds to counter 2. A missing one adds to counter
                    ' 3. Either way the loop goes back to phase one and resends the "0" frame.
                    uebertragungsfehler(2) += 1
                    i += 1
                End If
            Else
                uebertragungsfehler(3) += 1
                y += 1
            End If
        Loop
        Return "NCR"
ack_bestaetigt:

        ' Returns the first-phase reply with the retry count and the missing-confirmation count
        ' appended as text.
        Return ack_fehler2 & i.ToString & y.ToString
    End Function
End Class

' Sends a firmware .bin file chosen by the user to a device over the serial port, in 128-byte
' packets. The button handler reads the file, asks the user to confirm, and opens the port at 9600
' baud, 8 data bits and no parity. It then starts a background task that runs a handshake, sends
' the packets and waits for a reply to each one. Progress and result texts are posted to the UI
' thread through a scheduler captured from the form. The stop button sets a shared flag that every
' loop polls, and a continuation closes the port once the task ends.
Imports System.IO
Imports System.Threading


Public Class Bootloader


    ''' <summary>
    ''' Set to 1 by the stop button and reset to 0 at the start of each transfer task; each of the
    ''' three transfer loops checks it once per pass and switches to state 99.
    ''' </summary>
    Private update_abbrechen As Byte  ' Updatestart Time out möglich
    ''' <summary>
    ''' Incremented once for each packet the device acknowledges with 0x06.
    ''' </summary>
    Private gutpakete As Integer
    ''' <summary>
    ''' Packet number reduced to one byte: packets 1..255 keep their number, 256 becomes 0, 300
    ''' becomes 44.
    ''' </summary>
    Private hex_adresse As Byte
    ''' <summary>
    ''' Eleven label texts, indexed 0..10. Index 4 titles the confirmation box, 0..3 describe the
    ''' failure states and 10 describes success.
    ''' </summary>
    Public Softwareversion_text(10) As String
    ''' <summary>
    ''' Message box texts that are read with the same indices as Softwareversion_text.
    ''' </summary>
    Public Messagebox_text(10) As String

    'Das Updatefile wird vom User angegeben, es wird anschließend die Bootloader Routine gestartet
    Private Sub updater() Handles B_Update.Click


        Dim hex_zeile_anz As Integer
        Dim restzahlen As Integer
        Dim update_array() As Byte
        Dim i_sav As Integer
        Dim wait_counter_1 As Byte

        ' Captured while still on the UI thread; tasks started with this scheduler run on that
        ' thread, which is needed because the background task must not touch ProgressBar1 or
        ' Softwareversion directly.
        Dim Scheduler As TaskScheduler = TaskScheduler.FromCurrentSynchronizationContext()
        ' The default task factory's token is CancellationToken.None, so nothing cancels these
        ' tasks through it; stopping works only through update_abbrechen.
        Dim CancelToken As CancellationToken = Task.Factory.CancellationToken
        ' Transfer state shared with the lambda: 0 handshake, 1 waiting for 0x15, 2 sending, 3
        ' finished. The failure states are 99 cancelled, 100 no echo, 101 no 0x15 and 102 too many
        ' failed packets. The loops test it with <= so any higher value ends them.
        Dim waitdone As Integer = 0


        ' Umgebungsvariable auslesen
        Dim applaDataPath As String
        applaDataPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\Raltedor_Data"

        'Filname und Adresse der Updatedatei beziehen
        Dim updatefile As String
        Me.OpenFileDialog1.Filter = "Firmware file |*.bin"
        Me.OpenFileDialog1.Title = "Read Firmware file"
        Me.OpenFileDialog1.InitialDirectory = applaDataPath
        'Update large Application ist upload empfangen
        If Me.OpenFileDialog1.ShowDialog = DialogResult.OK Then
            updatefile = Me.OpenFileDialog1.FileName
            update_array = File.ReadAllBytes(updatefile)
            ' Example: a 1000-byte file gives 7 full packets (896 bytes) and a rest of 104, sent
            ' as packet 8.
            hex_zeile_anz = update_array.Length \ 128
            restzahlen = update_array.Length Mod 128

            ' Cancel skips the transfer and only closes the port. OK shows the cancel button again,
            ' which a cancel of an earlier run has hidden.
            Select Case MessageBox.Show(Messagebox_text(4), Softwareversion_text(4), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                Case DialogResult.OK
                    Stopp_Update.Visible = True
                Case DialogResult.Cancel
                    GoTo uncl_fehler
            End Select


            ' PortName cannot be changed while the port is open, so an open port is closed before
            ' the new settings are applied.
            Try
                If SerialPort1.IsOpen Then
                    SerialPort1.Close()
                    SerialPort1.PortName = TB_Comport.Text
                    SerialPort1.BaudRate = 9600
                    SerialPort1.DataBits = 8
                    SerialPort1.Parity = IO.Ports.Parity.None
                    SerialPort1.Open()
                Else
                    SerialPort1.PortName = TB_Comport.Text
                    SerialPort1.DataBits = 8
                    SerialPort1.Parity = IO.Ports.Parity.None
                    SerialPort1.BaudRate = 9600
                    SerialPort1.Open()

                End If
            Catch ex As Exception
                ' Shows the stack trace and message, then jumps to the cleanup that closes the
                ' port.
                MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
                GoTo uncl_fehler
            End Try

            'Bootloader Start Sequenz Routine, 10 
            Try
                ' Runs the transfer on a thread-pool task so the blocking sleeps and serial reads
                ' do not freeze the form.
                Task.Factory.StartNew(
                    Sub()

                        Dim a_counter As Integer = 0
                        ' Packet layout: [0]=0x01, [1]=address, [2]=255-address, [3..130]=128 data
                        ' bytes, [131]=checksum.
                        Dim comByte(131) As Byte

                        Dim Startfeld As Byte
                        Dim k As Integer

                        Dim empf_byte_begin As Byte
                        Dim zeilenzahl_send As Integer
                        Dim empf_byte As Byte
                        Dim bytes_available As Integer

                        Dim UpdateChecksumme As Byte = 0
                        Dim Checksumme As Integer = 0
                        Dim Checksum16Bit As Integer = 0

                        'Reset variable of the start of the Update
                        update_abbrechen = 0

                        ' Handshake: sends "{" about every 30 ms until the device answers with
                        ' byte 123, then sends one more "{". After more than 1000 attempts the
                        ' state becomes 100, and cancel overrides both outcomes.
                        While waitdone <= 0
                            SerialPort1.WriteTimeout = 2000
                            SerialPort1.Write("{")
                            Thread.Sleep(30) ' Wait
                            bytes_available = Me.SerialPort1.BytesToRead
                            If bytes_available > 0 Then
                                empf_byte_begin = SerialPort1.ReadByte
                                ' Drops any further bytes so the next read sees only a fresh
                                ' reply.
                                SerialPort1.DiscardInBuffer()
                                If empf_byte_begin = 123 Then
                                    waitdone = 1
                                    SerialPort1.Write("{")
                                End If
                            End If
                            If a_counter > 1000 Then
                                waitdone = 100
                            End If
                            If update_abbrechen = 1 Then
                                waitdone = 99
                            End If
                            a_counter += 1
                            ' Copied into a new local on each pass because the UI lambda runs
                            ' later and would otherwise read a changed a_counter; it is capped at
                            ' the bar's maximum of 1000.
                            Dim a_wert As Integer = Math.Min(a_counter, 1000)
                            Task.Factory.StartNew(Sub()
                                                      Me.ProgressBar1.Visible = True

                                                      Me.ProgressBar1.Minimum = 0
                                                      Me.ProgressBar1.Maximum = 1000
                                                      Me.ProgressBar1.Value = a_wert
                                                      Me.Softwareversion.Text = "Start Update"
                                                  End Sub, CancelToken, TaskCreationOptions.None, Scheduler)
                        End While


                        a_counter = 0
                        ' Polls every 100 ms for 0x15; with a_counter running from 0 to 20 this
                        ' gives about 2 seconds before state 101.
                        While waitdone <= 1
                            Thread.Sleep(100)
                            bytes_available = Me.SerialPort1.BytesToRead
                            If bytes_available > 0 Then
                                empf_byte_begin = SerialPort1.ReadByte
                                SerialPort1.DiscardInBuffer()
                                If empf_byte_begin = &H15 Then
                                    waitdone = 2
                                End If
                            End If

                            If a_counter >= 20 Then
                                waitdone = 101
                            End If
                            If update_abbrechen = 1 Then
                                waitdone = 99
                            End If
                            a_counter += 1
                        End While

                        'Update Routine,  Start der Kommunikation
                        a_counter = 0
                        ' The For loop normally ends the transfer itself: the last packet sets
                        ' state 3, and a failure or cancel leaves through Exit While.
                        While waitdone <= 2
                            SerialPort1.WriteTimeout = 2000

                            For zeilenzahl_send = 1 To hex_zeile_anz + 1

                                ' Numbers above 1023 match no case, so hex_adresse keeps its
                                ' previous value.
                                Select Case zeilenzahl_send
                                    Case 1 To 255
                                        hex_adresse = zeilenzahl_send
                                    Case 256 To 511
                                        hex_adresse = zeilenzahl_send - 256
                                    Case 512 To 767
                                        hex_adresse = zeilenzahl_send - 512
                                    Case 768 To 1023
                                        hex_adresse = zeilenzahl_send - 768
                                End Select

                                comByte(0) = &H1
                                comByte(1) = hex_adresse
                                ' The complemented address lets the receiver check byte 1 against
                                ' byte 2.
                                comByte(2) = 255 - hex_adresse

                                UpdateChecksumme = 0
                                Startfeld = 3
                                ' Full packet n copies file bytes (n-1)*128 to (n-1)*128+127;
                                ' packet 2, for example, copies bytes 128..255.
                                If zeilenzahl_send < hex_zeile_anz + 1 Then
                                    For g_zeile = (zeilenzahl_send - 1) * 128 To (zeilenzahl_send - 1) * 128 + 127
                                        comByte(Startfeld) = update_array(g_zeile)
                                        Startfeld = Startfeld + 1
                                    Next
                                End If


                                If zeilenzahl_send = hex_zeile_anz + 1 Then
                                    ' When the length is an exact multiple of 128 there is no rest
                                    ' packet. For 256 bytes, packets 1 and 2 are sent, and at
                                    ' packet 3 the loop ends with state 3 without sending
                                    ' anything.
                                    If restzahlen = 0 Then
                                        waitdone = 3
                                        Exit While
                                    End If
                                    i_sav = 128 - restzahlen
                                    For g_zeile = (zeilenzahl_send - 1) * 128 To (zeilenzahl_send - 1) * 128 + restzahlen - 1
                                        comByte(Startfeld) = update_array(g_zeile)
                                        Startfeld = Startfeld + 1
                                    Next
                                    ' Pads after the rest bytes. With a rest of 104, data fills
                                    ' indices 3..106 and 26 fills 107..131; index 131 is then
                                    ' overwritten by the checksum.
                                    For j = restzahlen To 128
                                        comByte(j + 3) = 26
                                    Next
                                    waitdone = 3
                                End If

                                UpdateChecksumme = 0
                                Checksumme = 0
                                Checksum16Bit = 0
                                k = 3
                                ' 8-bit sum of data bytes 3..130 only, excluding the header and
                                ' address bytes. Subtracting 256 on overflow keeps it below 256,
                                ' for example 200 + 100 = 300 becomes 44.
                                Do
                                    Checksumme = Checksumme + comByte(k)
                                    If Checksumme > 255 Then
                                        Checksum16Bit = Checksumme - 256
                                        Checksumme = 0 + Checksum16Bit
                                    End If

                                    UpdateChecksumme = Checksumme
                                    k = k + 1
                                Loop While k <= 130

                                UpdateChecksumme = UpdateChecksumme
                                comByte(131) = UpdateChecksumme
                                ' Sends the whole 132-byte packet, including the header, address
                                ' pair and checksum.
                                SerialPort1.Write(comByte, 0, 132)

                                '*** Wartedialog busy note
                                bytes_available = 0
                                ' Polls every 10 ms until a reply arrives or the counter passes
                                ' 25, which is roughly a quarter second; the counter is reset
                                ' afterwards for the next packet.
                                While bytes_available <= 0
                                    Thread.Sleep(10)
                                    bytes_available = Me.SerialPort1.BytesToRead
                                    If wait_counter_1 > 25 Then
                                        Exit While
                                    End If
                                    wait_counter_1 = wait_counter_1 + 1
                                End While
                                wait_counter_1 = 0
                                If bytes_available > 0 Then
                                    empf_byte = SerialPort1.ReadByte
                                    SerialPort1.DiscardInBuffer()
                                Else
                                    ' 99 marks "no reply", and the code then handles it like any
                                    ' reply other than 0x06.
                                    empf_byte = 99
                                End If

                                If empf_byte = &H6 Then
                                    gutpakete = gutpakete + 1
                                Else
                                    ' Lowering the loop variable makes Next send the same packet
                                    ' again. a_counter is not reset after a good packet, so the
                                    ' limit of 10 counts failures over the whole transfer.
                                    zeilenzahl_send = zeilenzahl_send - 1
                                    a_counter = a_counter + 1
                                End If
                                If a_counter > 10 Then
                                    waitdone = 102
                                    Exit While
                                End If

                                ' Copied into a new local for the deferred UI lambda, which shows
                                ' the current packet number against the file's full-packet count.
                                Dim zeile_wert As Integer = zeilenzahl_send
                                Task.Factory.StartNew(Sub()
                                                          Me.ProgressBar1.Visible = True

                                                          Me.ProgressBar1.Minimum = 0
                                                          Me.ProgressBar1.Maximum = hex_zeile_anz + 1
                                                          Me.ProgressBar1.Value = zeile_wert

                                                          Me.Softwareversion.Text = zeile_wert.ToString & "/" & hex_zeile_anz.ToString
                                                      End Sub, CancelToken, TaskCreationOptions.None, Scheduler)
                                'Abfrage auf Abbruch Update
                                If update_abbrechen = 1 Then
                                    ' Cancel is honoured only after the current packet has been
                                    ' sent and its reply checked.
                                    waitdone = 99
                                    Exit While
                                End If

                            Next


                        End While
                        'Bootlader muß Programm beenden 
                        Dim error_mld(1) As String
                        ' Maps the final state to a label and message text pair; any unexpected
                        ' state gets a generic text.
                        Select Case waitdone
                            Case 3
                                comByte(0) = &H4 'End of Update
                                ' Writes only comByte(0), the single 0x04 byte that ends the
                                ' update.
                                SerialPort1.Write(comByte, 0, 1)
                                error_mld(0) = Softwareversion_text(10)
                                error_mld(1) = Messagebox_text(10)

                            Case 99
                                error_mld(0) = Softwareversion_text(0)
                                error_mld(1) = Messagebox_text(0)

                            Case 100
                                error_mld(0) = Softwareversion_text(1)
                                error_mld(1) = Messagebox_text(1)
                            Case 101
                                error_mld(0) = Softwareversion_text(2)
                                error_mld(1) = Messagebox_text(2)
                            Case 102
                                error_mld(0) = Softwareversion_text(3)
                                error_mld(1) = Messagebox_text(3)
                            Case Else
                                error_mld(0) = "Allgemeiner Updatefehler"
                                error_mld(1) = "Allgemeiner Updatefehler"
                        End Select
                        ' Posts the result to the UI thread; the background task does not wait for
                        ' the message box.
                        Task.Factory.StartNew(
                            Sub()
                                Me.ProgressBar1.Visible = False
                                MessageBox.Show(error_mld(1))
                                Me.Softwareversion.Text = error_mld(0)
                            End Sub, CancelToken, TaskCreationOptions.None, Scheduler)

                    End Sub).ContinueWith(
                    Sub(t)
                        ' Runs on the UI scheduler after the transfer task ends, whether it ran to
                        ' completion or threw, so the port is always closed here. Close errors are
                        ' ignored, and an exception from the task is shown as its base exception.
                        Try
                            SerialPort1.Close()
                        Catch

                        End Try
                        If t.IsFaulted Then
                            Dim tex As Exception = t.Exception.GetBaseException()
                            Me.ProgressBar1.Visible = False
                            MessageBox.Show(New StackTrace(tex, True).ToString & vbCrLf & "-/-" & tex.Message)
                        End If
                    End Sub, CancelToken, TaskContinuationOptions.None, Scheduler)
                ' Skips the cleanup below, so the port is not closed while the background task is
                ' still using it.
                Exit Sub

            Catch ex As Exception
                MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
            End Try
        End If

' Reached on user cancel, on a port-open failure, on an exception while starting the task, or when
' the file dialog is not confirmed.
uncl_fehler:

        Try
            SerialPort1.Close()
        Catch

        End Try

    End Sub

    ' Abbruchknopf für Updatestart
    Private Sub Stopp_Update_Click(sender As Object, e As EventArgs) Handles Stopp_Update.Click
        ' Takes effect only when a transfer loop next checks the flag, which happens at most one
        ' packet later.
        update_abbrechen = 1 'Abbruchknopf beim Updatestart
        Stopp_Update.Visible = False
    End Sub


End Class

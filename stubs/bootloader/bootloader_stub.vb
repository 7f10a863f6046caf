' Stand-in for the bootloader of a KSQ rectifier, the target Bootloader.vb (Bootloader1 on the
' settings screen, "Update") sends a firmware .bin to. It takes the packets it receives, checks
' them and writes the image to a file when the program ends the transfer.
'
' Start:  mono bootloader_stub.exe <line> <output file> [flash size in bytes]
'         e.g. mono stubs/bootloader/bin/Debug/net48/bootloader_stub.exe /tmp/boot30 /tmp/firmware30.bin
'         <line> is the device end of a socat pty pair (stubs/bootloader_start.sh sets one up);
'         type the program's end, e.g. /dev/ttyUSB30, into the port box under "Update".
'         With a flash size a packet that does not fit any more is refused with NAK: the program
'         repeats it and gives up after more than 10 refusals ("Abbruch bei Update").
'
' Protocol (Bootloader.vb:87-320, 9600 8N1):
'   handshake  the program sends "{" about every 30 ms; the target answers the first with "{"
'              and the program confirms with one more "{". Probes sent before the answer arrived
'              come in as well, so the confirmation is the "{" after which the line stays quiet
'              (60 ms, two probe periods); then the target sends NAK (&H15) = ready.
'   packet     SOH (&H1), number n (1, 2, ... 255, 0, 1, ...), 255 - n, 128 data bytes, sum of
'              the data bytes mod 256. Answer ACK (&H6) when frame, number and sum fit, NAK
'              (&H15) otherwise. A repeated packet (the ACK got lost) is answered ACK and not
'              stored twice.
'   end        EOT (&H4), the program waits for no answer. The image is then written to the file.
'   The last packet is filled up with &H1A (Bootloader.vb:228); the target only learns the file
'   length from that fill, so trailing &H1A bytes of the last packet are dropped (a .bin whose
'   last bytes are &H1A itself loses them: the protocol does not carry the length).
'   A "{" where a packet should start begins a new handshake (a new try after an abort).
Module bootloader_stub

    Dim leitung As IO.FileStream
    Dim eingang As New Queue(Of Integer)

    Sub Main(ByVal args() As String)
        If args.Length < 2 Then
            Console.WriteLine("bootloader_stub <line> <output file> [flash size in bytes]")
            Return
        End If
        Dim speicher As Integer = If(args.Length > 2, CInt(args(2)), 0)
        leitung = New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        Dim leser As New Threading.Thread(AddressOf lesen_schleife) With {.IsBackground = True}
        leser.Start()
        Console.WriteLine("Bootloader on " & args(0) & " -> " & args(1) & If(speicher > 0, ", flash " & speicher & " bytes", ""))

        Dim abbild As New List(Of Byte)
        Dim letztes_paket(127) As Byte
        Dim b As Integer = lesen(-1)
        Do
            If b = AscW("{") Then
                ' handshake: alles bis zur pause gehört zu den startversuchen, dann "{" zurück
                While lesen(10) >= 0
                End While
                senden(AscW("{"))
                Dim bestaetigt As Boolean = False
                Do
                    b = lesen(If(bestaetigt, 60, 2000))
                    If b = AscW("{") Then bestaetigt = True
                Loop While b = AscW("{")
                If Not bestaetigt Then Continue Do
                senden(&H15)
                abbild.Clear()
                Console.WriteLine("handshake done, waiting for packets")
                Dim nummer As Integer = 0
                Do
                    b = lesen(-1)
                    If b = &H1 Then
                        Dim paket(130) As Byte
                        Dim ok As Boolean = True
                        For i = 0 To 130
                            Dim z As Integer = lesen(1000)
                            If z < 0 Then ok = False : Exit For
                            paket(i) = CByte(z)
                        Next
                        Dim summe As Integer = 0
                        For i = 2 To 129
                            summe = (summe + paket(i)) Mod 256
                        Next
                        ok = ok AndAlso CInt(paket(0)) + paket(1) = 255 AndAlso paket(130) = summe
                        If ok AndAlso paket(0) = (nummer + 1) Mod 256 Then
                            If speicher > 0 AndAlso (nummer + 1) * 128 > speicher Then
                                Console.WriteLine("packet " & paket(0) & " does not fit into flash: NAK")
                                senden(&H15)
                            Else
                                If nummer > 0 Then abbild.AddRange(letztes_paket)
                                Array.Copy(paket, 2, letztes_paket, 0, 128)
                                nummer += 1
                                senden(&H6)
                            End If
                        ElseIf ok AndAlso nummer > 0 AndAlso paket(0) = nummer Mod 256 Then
                            senden(&H6)
                        Else
                            Console.WriteLine("packet with bad frame, number or sum: NAK")
                            senden(&H15)
                        End If
                    ElseIf b = &H4 Then
                        ' letztes paket ohne die füllbytes &H1A
                        Dim laenge As Integer = 128
                        While laenge > 0 AndAlso letztes_paket(laenge - 1) = &H1A
                            laenge -= 1
                        End While
                        If nummer > 0 Then abbild.AddRange(letztes_paket.Take(laenge))
                        IO.File.WriteAllBytes(args(1), abbild.ToArray())
                        Console.WriteLine(nummer & " packets, " & abbild.Count & " bytes written to " & args(1))
                        b = lesen(-1)
                        Exit Do
                    ElseIf b = AscW("{") Then
                        Console.WriteLine("new handshake after " & nummer & " packets")
                        Exit Do
                    End If
                Loop
            Else
                b = lesen(-1)
            End If
        Loop
    End Sub

    Sub senden(ByVal wert As Integer)
        leitung.WriteByte(CByte(wert))
        leitung.Flush()
    End Sub

    ' nächstes byte von der leitung, -1 wenn in ms millisekunden keins kommt (-1 = warten)
    Function lesen(ByVal ms As Integer) As Integer
        SyncLock eingang
            If eingang.Count = 0 Then Threading.Monitor.Wait(eingang, ms)
            If eingang.Count = 0 Then Return -1
            Return eingang.Dequeue()
        End SyncLock
    End Function

    Sub lesen_schleife()
        Dim puffer(4095) As Byte
        Do
            Dim n As Integer = leitung.Read(puffer, 0, puffer.Length)
            If n <= 0 Then Environment.Exit(0)
            SyncLock eingang
                For i = 0 To n - 1
                    eingang.Enqueue(puffer(i))
                Next
                Threading.Monitor.PulseAll(eingang)
            End SyncLock
        Loop
    End Sub
End Module

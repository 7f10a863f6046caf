''' <summary>
''' Virtuelle Leitungen (socat: /dev/ttyUSB(n) für das Programm, /tmp/ksq(n) für die Attrappe) und
''' die Geräte-Attrappen aus stubs/. Das Testprogramm läuft mit LD_PRELOAD=stubs/bin/modem_shim.so
''' (tests/run.sh), damit SerialPort.Open die Leitung öffnet. Stoppen beendet alle Prozesse.
''' </summary>
Public Module Geraete
    Private Prozesse As New List(Of Process)

    Public Function Leitung(n As Integer, geraeteseite As String) As String
        Dim socat = Process.Start("socat", "pty,raw,echo=0,link=/dev/ttyUSB" & n & " pty,raw,echo=0,link=" & geraeteseite)
        Prozesse.Add(socat)
        Dim ende As Date = Now.AddSeconds(5)
        While Not (IO.File.Exists("/dev/ttyUSB" & n) AndAlso IO.File.Exists(geraeteseite)) AndAlso Now < ende
            Threading.Thread.Sleep(20)
        End While
        Return "/dev/ttyUSB" & n
    End Function

    Public Function Attrappe(programm As String, argumente As String) As Process
        Dim p = Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(Quellordner, "stubs", programm) & " " & argumente) With {.UseShellExecute = False})
        Prozesse.Add(p)
        Threading.Thread.Sleep(500)
        Return p
    End Function

    ''' <summary>
    ''' Eine KSQ-Attrappe an /dev/ttyUSB(n); gibt den Portnamen für cc_comport zurück.
    ''' </summary>
    Public Function KSQ(n As Integer, seriennummer As Integer, typ As Integer) As String
        Dim port = Leitung(n, "/tmp/ksq" & n)
        Attrappe("ksq/bin/Debug/net48/ksq_stub.exe", "/tmp/ksq" & n & " " & seriennummer & " " & typ)
        Return port
    End Function

    Public Sub Stoppen()
        For Each p In Prozesse
            Try
                If Not p.HasExited Then p.Kill()
                p.WaitForExit(2000)
            Catch ex As Exception
            End Try
        Next
        Prozesse.Clear()
    End Sub
End Module

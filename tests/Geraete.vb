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
        KSQ_Attrappe = Attrappe("ksq/bin/Debug/net48/ksq_stub.exe", "/tmp/ksq" & n & " " & seriennummer & " " & typ)
        Return port
    End Function

    ''' <summary>
    ''' Die zuletzt von KSQ gestartete Attrappe (ihre Leitung bleibt, wenn sie beendet wird).
    ''' </summary>
    Public KSQ_Attrappe As Process

    ''' <summary>
    ''' Verbindet Cc_comport1 auf "Com-Verbindungen" mit einer KSQ-Attrappe an /dev/ttyUSB(n), wie
    ''' ein Bediener es tut, wartet auf ihre erste Antwort und zeigt wieder den Status.
    ''' </summary>
    Public Function Einheit(f As WindowsApplication1.Form1, n As Integer, seriennummer As Integer, typ As Integer, Optional name As String = "") As comport3.cc_comport
        f.Timer1.Interval = 200
        f.Timer_GUI.Interval = 200
        f.TSI_Com.PerformClick()
        f.Cc_comport1.CB_Comports.Text = KSQ(n, seriennummer, typ)
        f.Cc_comport1.TextBox2.Text = name
        f.Cc_comport1.Start.PerformClick()
        Warten_auf(Function() Feld(f.Cc_comport1, 1) = typ.ToString)
        Warten(1000)
        f.TSI_Status.PerformClick()
        Return f.Cc_comport1
    End Function

    ''' <summary>
    ''' Feld n (0 bis 83) der letzten Antwort der Einheit an einem cc_comport.
    ''' </summary>
    Public Function Feld(port As comport3.cc_comport, n As Integer) As String
        Return port.daten.Split("&"c).ElementAtOrDefault(n)
    End Function

    ''' <summary>
    ''' Lädt ein 3-Schritt-Programm (Auftrag FA4711, 500 mA im ersten Schritt) auf Kanal 1, wie
    ''' Form1.Daten_senden es füllt: hinter der Lizenzprüfung, daher direkt an cc_comport.
    ''' </summary>
    Public Sub Programm_laden(cc As comport3.cc_comport)
        cc.daten_uebertragen(0) = 1
        cc.flaeche(0) = 1000
        cc.programm_name = "PLAN_A    "
        cc.Auftrag_name = "FA4711    "
        For z = 0 To 2
            cc.daten_set(0, 0, z) = 500 * (z + 1)
            cc.daten_set(0, 1, z) = 500 * (z + 1)
            cc.daten_set(0, 2, z) = 20 * (z + 1)
            cc.daten_set(0, 3, z) = 7500
        Next
        cc.daten_senden_negativ()
        Warten_auf(Function() Feld(cc, 38) = "4")
        Warten(1000)
    End Sub

    ''' <summary>
    ''' Lädt hinter der Lizenzprüfung ein positives Programm in Kanal 0: Schutzstrom 200 mA, je Seite
    ''' 1500 mA für belegen s, Einbetten 500 mA für einbetten s.
    ''' </summary>
    Public Sub Positiv_laden(cc As comport3.cc_comport, seiten As Integer, belegen As Integer, einbetten As Integer)
        cc.positiv_Stromplan = "PLAN7"
        cc.positiv_Fertigungsauftrag1 = "A7"
        cc.positiv_Belagfläche = "1500"
        cc.positiv_Schutzpotenzial_1 = "200"
        cc.positiv_Belegen_Seiten = seiten.ToString
        For s = 0 To 3
            cc.positiv_Belegen_Stromdichte(s) = "1500"
            cc.positiv_Belegen_Vorgabezeit(s) = belegen.ToString
        Next
        cc.positiv_Einbetten_Stromdichte = "500"
        cc.positiv_Einbetten_Vorgabezeit = einbetten.ToString
        cc.daten_uebertragen(0) = 1
        cc.daten_senden_positiv("")
    End Sub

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

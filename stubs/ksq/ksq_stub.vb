' Stand-in for one KSQ rectifier unit (four channels) on one serial line, the device behind a
' comport3.cc_comport. It keeps the state of every channel (program, step, time, current,
' voltage, ampere-hours) and computes each reply from it; the program time runs in real time.
'
' Start:  mono ksq_stub.exe <line> <serial number> <type number>
'         e.g. mono stubs/ksq/bin/Debug/net48/ksq_stub.exe /tmp/ksq7 12345 1210
'         <line> is the device end of a socat pty pair (stubs/ksq_start.sh sets one up).
'
' Protocol (cc_comport, same framing as Display_Com_Port):
'   telegram   "!" + address "001" + command char + data + check char + "#x"
'              check char = XOR over all chars from "!" on; 33 becomes 34, 35 becomes 36.
'              "!" and "#" never occur inside; data fields follow after "&". Latin-1 bytes.
'   0          status request. Answer: "!" + 84 fields joined by "&" + check char + "#x"
'              (no ACK). Field 0 is the address, the rest is what Form1.Datenaufbereitung.vb parses:
'              1 type, 2-5 current mA, 6-9 remaining s, 11-14 voltage 0.1 V, 17-20 Ah,
'              21 beeper, 22 protective current on, 23 mode (0 manual, 2 PC), 24 temperature C,
'              25 highest voltage, 26-28 0, 29 serial, 30-33 program name, 34-37 order,
'              38-41 program status (0 running, 2 finished, 3 empty, 4 waiting for GO),
'              42-45 step code, 46-49 area 1/1000 dm2, 50-53 channel state (0 ok, 3 off),
'              54 software version, 55-58 repeats done, 59 program kind (0 current,
'              1 positive, 2 voltage), 60-63 repeats to do, 64-67 side, 68-71 sides,
'              72-75 actual, 76-79 target, 80-83 input quantity. Fields 10, 15, 16 are 0.
'   1 2 3 4    + channel 0-3: start / delete / skip step / extra step (repeat the step)
'   5          + 0 or 2: operating mode manual / PC
'   6          + channel & kind (0 current, 2 voltage) & area & auto-restarts & start time s
'              & protective current mA & order & program name
'              & 12 x (start mA & end mA & cumulative end time s & current limit mA)
'              values in mA, in voltage mode start/end in mV; type 1204 sends currents x 10.
'   7          + channel & 32 positive parameters in the order of cc_comport's positiv_*
'              fields & 4 Belegen current densities & 4 times & 4 repeats & 4 protective
'              currents & step code to adjust from (0 = load anew).
'   Commands 1-7 are answered with ACK (Chr(6)) when understood, NAK (Chr(21)) when the check
'   char is wrong or the data does not fit; a telegram for another address gets no answer.
' Model: a current step runs from its start to its end value over its time; the voltage is
' 1.5 V plus 1 ohm times the current. In voltage mode the current is (U - 1.5 V) / 1 ohm, held
' at the step's limit. A positive set becomes steps 200 (Vornickel), 310/320 per side and
' repeat (Belegen; 310 with several sides, 320 with one) and 400 (Einbetten); each Belegen and
' Einbetten step waits for GO at its start (status 4), where skip passes it and extra repeats it.
Module ksq_stub

    Const adresse As String = "001"

    Class Schritt
        Public Code As Integer
        Public Anfang, Ende, Dauer, Limit As Double
        Public Seite, Seiten, Wiederholung, Wiederholungen As Integer
        ' Belegen- und Einbetten-schritte warten an ihrem anfang auf GO (status 4)
        Public Warten As Boolean
        Function Kopie() As Schritt
            Return DirectCast(MemberwiseClone(), Schritt)
        End Function
    End Class

    Class Kanal
        Public Status As Integer = 3
        Public Schritte As New List(Of Schritt)
        Public Zeit As Double
        Public Art, Flaeche, Autowiederholungen, Wiederholung_ist, Startzeit As Integer
        Public Schutzstrom, Ah As Double
        Public Name As String = "", Auftrag As String = ""
        Public Istmenge As String = "0", Sollmenge As String = "0", Einsatzmenge As String = "0"
        Public Strom, Spannung As Integer

        Function Laenge() As Double
            Return Schritte.Sum(Function(s) s.Dauer)
        End Function

        ' setzt die programmzeit: am anfang eines wartenden schritts status 4, am ende status 2
        Sub Gehe_zu(ByVal neue_zeit As Double)
            Dim beginn As Double
            Zeit = neue_zeit
            If Zeit >= Laenge() Then
                Zeit = Laenge()
                Status = 2
            ElseIf Schritte(Index(beginn)).Warten And Zeit = beginn Then
                Status = 4
            Else
                Status = 0
            End If
        End Sub

        ' index des laufenden schritts und sein beginn auf der programmzeit
        Function Index(ByRef beginn As Double) As Integer
            beginn = 0
            For i = 0 To Schritte.Count - 2
                If Zeit < beginn + Schritte(i).Dauer Then Return i
                beginn += Schritte(i).Dauer
            Next
            Return Schritte.Count - 1
        End Function
    End Class

    Dim kanaele() As Kanal = {New Kanal, New Kanal, New Kanal, New Kanal}
    Dim typ, seriennummer, anzahl_kanaele As Integer
    Dim betrieb As Integer = 0
    Dim art As Integer = 0
    Dim uhr As Stopwatch = Stopwatch.StartNew()
    Dim latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)

    Sub Main(ByVal args() As String)
        If args.Length < 3 Then
            Console.WriteLine("ksq_stub <line> <serial number> <type number>")
            Return
        End If
        seriennummer = Val(args(1))
        typ = Val(args(2))
        ' diese typen haben nur einen kanal
        If typ = 1225 Or typ = 1250 Or typ = 2180 Or typ = 3025 Then anzahl_kanaele = 1 Else anzahl_kanaele = 4
        Dim leitung As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        Console.WriteLine("KSQ " & typ & " serial " & seriennummer & " on " & args(0))
        Dim puffer As String = ""
        Dim b(4095) As Byte
        Do
            Dim n As Integer = leitung.Read(b, 0, b.Length)
            If n <= 0 Then Exit Do
            puffer &= latin1.GetString(b, 0, n)
            Do
                Dim ende As Integer = puffer.IndexOf("#x")
                If ende < 0 Then Exit Do
                Dim anfang As Integer = puffer.LastIndexOf("!", ende)
                Dim antwort As String = ""
                If anfang >= 0 AndAlso ende > anfang + 1 Then antwort = telegramm(puffer.Substring(anfang, ende - anfang))
                puffer = puffer.Substring(ende + 2)
                If antwort <> "" Then
                    Dim a() As Byte = latin1.GetBytes(antwort)
                    leitung.Write(a, 0, a.Length)
                    leitung.Flush()
                End If
            Loop
        Loop
    End Sub

    ' rahmen = "!" + text + prüfzeichen, gibt die antwort zurück ("" = keine)
    Function telegramm(ByVal rahmen As String) As String
        Dim text As String = rahmen.Substring(1, rahmen.Length - 2)
        If AscW(rahmen(rahmen.Length - 1)) <> BCC(rahmen.Substring(0, rahmen.Length - 1)) Then Return ChrW(21)
        If text.Length < 4 OrElse Not text.StartsWith(adresse) Then Return ""
        fortschreiben()
        Try
            Return befehl_ausfuehren(text)
        Catch ex As Exception
            ' daten passen nicht zum befehl
            Return ChrW(21)
        End Try
    End Function

    Function befehl_ausfuehren(ByVal text As String) As String
        Dim f() As String = text.Split("&"c)
        Dim befehl As Char = text(3)
        If befehl = "0"c Then Return status_antwort()
        Dim kanal As Integer = Val(f(0).Substring(4))
        If f(0).Length <> 5 Or (befehl <> "5"c And kanal >= anzahl_kanaele) Then Return ChrW(21)
        Dim k As Kanal = kanaele(kanal Mod 4)
        Console.WriteLine(Now.ToString("HH:mm:ss") & " command " & befehl & " data " & f(0).Substring(4))
        Select Case befehl
            Case "1"c
                If k.Status = 4 And k.Zeit > 0 Then
                    ' weiter nach einem wartenden schritt
                    k.Status = 0
                ElseIf k.Status = 4 Or k.Status = 2 Then
                    ' eine startzeit über 2 s setzt das programm an dieser stelle fort
                    If k.Startzeit > 2 Then k.Zeit = k.Startzeit Else k.Zeit = 0
                    k.Wiederholung_ist = 0
                    k.Status = 0
                End If
            Case "2"c
                kanaele(kanal) = New Kanal
            Case "3"c
                If (k.Status = 0 Or k.Status = 4) And k.Schritte.Count > 0 Then
                    Dim beginn As Double
                    Dim i As Integer = k.Index(beginn)
                    k.Gehe_zu(beginn + k.Schritte(i).Dauer)
                End If
            Case "4"c
                If (k.Status = 0 Or k.Status = 4) And k.Schritte.Count > 0 Then
                    Dim beginn As Double
                    Dim i As Integer = k.Index(beginn)
                    k.Schritte.Insert(i + 1, k.Schritte(i).Kopie())
                End If
            Case "5"c
                betrieb = Val(f(0).Substring(4))
            Case "6"c
                If f.Length <> 56 Then Return ChrW(21)
                programm_negativ(k, f)
            Case "7"c
                If f.Length <> 50 Then Return ChrW(21)
                programm_positiv(k, f)
            Case Else
                Return ChrW(21)
        End Select
        fortschreiben()
        Return ChrW(6)
    End Function

    Sub programm_negativ(ByVal k As Kanal, ByVal f() As String)
        ' typ 1204 bekommt ströme in 0,1 mA
        Dim faktor As Double = 1
        If typ = 1204 Then faktor = 10
        k.Schritte.Clear()
        Dim vorher As Double = 0
        For z = 0 To 11
            Dim bis As Double = Val(f(10 + 4 * z))
            If bis > vorher Then
                k.Schritte.Add(New Schritt With {.Code = z + 1, .Anfang = Val(f(8 + 4 * z)) / faktor, .Ende = Val(f(9 + 4 * z)) / faktor, .Dauer = bis - vorher, .Limit = Val(f(11 + 4 * z))})
                vorher = bis
            End If
        Next
        art = Val(f(1))
        k.Art = art
        k.Flaeche = Val(f(2))
        k.Autowiederholungen = Val(f(3))
        k.Startzeit = Val(f(4))
        k.Schutzstrom = Val(f(5)) / faktor
        k.Auftrag = f(6)
        k.Name = f(7)
        k.Zeit = 0
        k.Wiederholung_ist = 0
        k.Status = 4
    End Sub

    Sub programm_positiv(ByVal k As Kanal, ByVal f() As String)
        ' f(1 + i) ist das i-te der 32 positiv_* felder, ab f(33) die Belegen-werte je seite
        k.Schritte.Clear()
        If Val(f(25)) > 0 Then k.Schritte.Add(New Schritt With {.Code = 200, .Anfang = Val(f(24)), .Ende = Val(f(24)), .Dauer = Val(f(25))})
        Dim seiten As Integer = Math.Min(4, Val(f(32)))
        For s = 1 To seiten
            Dim wdh As Integer = Math.Max(1, Val(f(40 + s)))
            For w = 1 To wdh
                If Val(f(36 + s)) > 0 Then k.Schritte.Add(New Schritt With {.Code = If(seiten > 1, 310, 320), .Anfang = Val(f(32 + s)), .Ende = Val(f(32 + s)), .Dauer = Val(f(36 + s)), .Seite = s, .Seiten = seiten, .Wiederholung = w, .Wiederholungen = wdh, .Warten = True})
            Next
        Next
        If Val(f(30)) > 0 Then k.Schritte.Add(New Schritt With {.Code = 400, .Anfang = Val(f(29)), .Ende = Val(f(29)), .Dauer = Val(f(30)), .Warten = True})
        art = 1
        k.Art = 1
        k.Name = f(1)
        k.Auftrag = f(2).TrimEnd() & f(3).TrimEnd()
        k.Flaeche = Val(f(16))
        k.Sollmenge = Val(f(13)).ToString
        k.Istmenge = Val(f(14)).ToString
        k.Einsatzmenge = Val(f(21)).ToString
        k.Schutzstrom = Val(f(23))
        k.Autowiederholungen = 0
        k.Startzeit = 0
        ' anpassen: ein laufendes programm macht mit dem schritt dieses codes weiter
        Dim anpassen As Integer = Val(f(49))
        Dim ab As Integer = k.Schritte.FindIndex(Function(s) s.Code = anpassen)
        If anpassen <> 0 And k.Status = 0 And ab >= 0 Then
            k.Zeit = k.Schritte.Take(ab).Sum(Function(s) s.Dauer)
        Else
            k.Zeit = 0
            k.Wiederholung_ist = 0
            k.Status = 4
        End If
    End Sub

    ' lässt die zeit aller kanäle bis jetzt laufen und rechnet strom und spannung neu
    Sub fortschreiben()
        Dim dt As Double = uhr.Elapsed.TotalSeconds
        uhr.Restart()
        For Each k In kanaele
            k.Ah += k.Strom / 1000.0 * dt / 3600.0
            If k.Status = 0 Then
                Dim beginn As Double
                Dim vorher As Integer = k.Index(beginn)
                k.Zeit += dt
                ' ein wartender schritt hält das programm an seinem anfang an
                For j = vorher + 1 To k.Index(beginn)
                    If k.Schritte(j).Warten Then
                        k.Zeit = k.Schritte.Take(j).Sum(Function(s) s.Dauer)
                        k.Status = 4
                        Exit For
                    End If
                Next
                Do While k.Status = 0 And k.Zeit >= k.Laenge
                    If k.Wiederholung_ist < k.Autowiederholungen And k.Laenge > 0 Then
                        k.Wiederholung_ist += 1
                        k.Zeit -= k.Laenge
                    Else
                        k.Zeit = k.Laenge
                        k.Status = 2
                    End If
                Loop
            End If
            k.Strom = 0
            k.Spannung = 0
            If k.Status = 0 Then
                Dim beginn As Double
                Dim s As Schritt = k.Schritte(k.Index(beginn))
                Dim soll As Double = s.Anfang + (s.Ende - s.Anfang) * (k.Zeit - beginn) / s.Dauer
                If k.Art = 2 Then
                    ' soll in mV, 1 ohm last hinter 1,5 V zersetzungsspannung
                    Dim strom As Double = Math.Max(0, soll - 1500)
                    If s.Limit > 0 Then strom = Math.Min(strom, s.Limit)
                    k.Strom = CInt(strom)
                    k.Spannung = CInt(Math.Min(soll, 1500 + strom) / 100)
                Else
                    k.Strom = CInt(soll)
                End If
            ElseIf k.Status = 4 Then
                ' schutzstrom hält die teile bis zum start
                k.Strom = CInt(k.Schutzstrom)
            End If
            If k.Art <> 2 And k.Strom > 0 Then k.Spannung = 15 + k.Strom \ 100
        Next
    End Sub

    Function status_antwort() As String
        Dim r(83) As String
        For i = 0 To 83
            r(i) = "0"
        Next
        r(0) = adresse
        r(1) = typ.ToString
        Dim gesamt As Integer = 0
        For n = 0 To 3
            Dim k As Kanal = kanaele(n)
            Dim s As New Schritt
            Dim beginn As Double
            If k.Schritte.Count > 0 Then s = k.Schritte(k.Index(beginn))
            r(2 + n) = k.Strom.ToString
            If k.Status = 0 Or k.Status = 4 Then r(6 + n) = CInt(Math.Ceiling(k.Laenge - k.Zeit)).ToString
            r(11 + n) = k.Spannung.ToString
            r(17 + n) = Int(k.Ah).ToString
            r(30 + n) = k.Name
            r(34 + n) = k.Auftrag
            r(38 + n) = k.Status.ToString
            Select Case k.Status
                Case 0, 4 : r(42 + n) = s.Code.ToString
                Case 3 : r(42 + n) = "999"
            End Select
            r(46 + n) = k.Flaeche.ToString
            If n >= anzahl_kanaele Then r(50 + n) = "3"
            If s.Wiederholungen > 0 Then
                r(55 + n) = s.Wiederholung.ToString
                r(60 + n) = s.Wiederholungen.ToString
            Else
                r(55 + n) = k.Wiederholung_ist.ToString
                r(60 + n) = k.Autowiederholungen.ToString
            End If
            r(64 + n) = s.Seite.ToString
            r(68 + n) = s.Seiten.ToString
            r(72 + n) = k.Istmenge
            r(76 + n) = k.Sollmenge
            r(80 + n) = k.Einsatzmenge
            If k.Status = 4 And k.Schutzstrom > 0 Then r(22) = "1"
            r(25) = Math.Max(Val(r(25)), k.Spannung).ToString
            gesamt += k.Strom
        Next
        r(23) = betrieb.ToString
        r(24) = Math.Min(99, 25 + gesamt \ 500).ToString
        r(29) = seriennummer.ToString
        r(54) = "STUB-1.0"
        r(59) = art.ToString
        Dim text As String = "!" & String.Join("&", r)
        Return text & ChrW(BCC(text)) & "#x"
    End Function

    Function BCC(ByVal text As String) As Integer
        Dim b As Integer = 0
        For Each x As Char In text
            b = b Xor (AscW(x) And 255)
        Next
        If b = 33 Then b = 34
        If b = 35 Then b = 36
        Return b
    End Function

End Module

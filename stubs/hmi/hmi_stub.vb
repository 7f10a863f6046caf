' Stand-in for the HMI operator panels (touch displays) on one serial line, the devices behind a
' Display_Com_Port (WindowsApplication1/Display_Com_Port.vb). Each panel has its own
' address 10..50; all share the line, a telegram names one address and only that panel answers.
' A panel shows what it was last sent and reports the button a person pressed.
'
' Start:  mono hmi_stub.exe <line> <address> [address ...]
'         e.g. mono stubs/hmi/bin/Debug/net48/hmi_stub.exe /tmp/hmi21 10 11
'         <line> is the device end of a socat pty pair (stubs/hmi_start.sh sets one up).
'
' Protocol (as Display_Com_Port speaks it: scan :428-590, buttons :713-846, data and poll
' :1500-1700):
'   telegram  "!" + address "0nn" + command + data + check char + "#x"; check char = XOR over all
'             chars from "!" on, 33 becomes 34 and 35 becomes 36; "!" and "#" never occur inside.
'   1         scan, and the confirm after a poll: answered with a lone ACK (Chr(6)). The confirm
'             clears the button the poll reported; without it the next poll reports it again.
'   0         poll: answered "!&f1&f2&f3&f4&f5&f6&sum&0nn&" + ACK (the reply must end in ACK).
'             f1 on page 1: 2 button b2, 4 button b1, 15 button b0 (to page 2); f2 on page 2:
'             2 send, 8 load, 9 delete, 10 back to page 1; f3-f5 0; f6 the page shown (1 or 2);
'             sum = f1 + ... + f6; then the panel's own address (its serial number).
'   TAB       data records, TAB-separated display commands: name.attribute=value (texts in
'             quotes) or "vis name,0|1". Applied to the panel, answered with ACK.
'   2         end of this cycle's data: ACK.
'   A wrong check char is answered with NAK (Chr(21)).
'
' Buttons: write the button name into <line>_<address>.taste, e.g. echo b2 > /tmp/hmi21_010.taste.
'   Names: b0 (to page 2), b1, b2 on page 1, each only while shown (vis);
'   senden, laden, loeschen, zurueck (to page 1) on page 2. The panel switches its page itself.
' Page: after every data telegram each panel writes what it shows to <line>_<address>.txt as
'   name=value lines: seite (page shown), datensaetze (records in the last telegrams), then every
'   element: page 1 t11 order, t12 plan, t13 current, t14 voltage, t15 remaining time, t16 step,
'   t0 step mark, u1 unit, u2 panel, u3 channel, b1/b2 texts and colours, vis b0/b1/b2,
'   page0.bco background; page 2 t21, t22, t23, t25 the editor's order, plan, target and input
'   quantity, t31-t35 the channel's order, plan, target, actual and input quantity.
Module hmi_stub

    Class Panel
        Public Adresse, Datei As String
        Public Seite As Integer = 1
        Public Werte As New SortedDictionary(Of String, String)(StringComparer.Ordinal)
        ' f1 bis f5 der gedrückten taste; gemeldet, sobald eine abfrage sie geliefert hat
        Public Felder(5) As Integer
        Public Gemeldet As Boolean
        Public Tasten As New Queue(Of String)
        Public Anzahlen As New List(Of Integer)
    End Class

    Dim panels As New Dictionary(Of String, Panel)
    Dim latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
    Const ACK As String = ChrW(6)
    Const NAK As String = ChrW(21)

    Sub Main(ByVal args() As String)
        If args.Length < 2 Then
            Console.WriteLine("hmi_stub <line> <address 10..50> [address ...]")
            Return
        End If
        For Each a In args.Skip(1)
            Dim p As New Panel With {.Adresse = CInt(a).ToString("000")}
            p.Datei = args(0) & "_" & p.Adresse
            IO.File.Delete(p.Datei & ".taste")
            panels(p.Adresse) = p
            seite_schreiben(p)
        Next
        Dim leitung As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        Console.WriteLine("HMI panels " & String.Join(" ", panels.Keys) & " on " & args(0))
        Dim puffer As String = ""
        Dim b(4095) As Byte
        Do
            Dim n As Integer = 0
            ' die leitung ist weg (socat beendet)
            Try
                n = leitung.Read(b, 0, b.Length)
            Catch ex As IO.IOException
            End Try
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
        If text.Length < 4 OrElse Not panels.ContainsKey(text.Substring(0, 3)) Then Return ""
        If AscW(rahmen(rahmen.Length - 1)) <> BCC(rahmen.Substring(0, rahmen.Length - 1)) Then Return NAK
        Dim p As Panel = panels(text.Substring(0, 3))
        SyncLock p
            Select Case text(3)
                Case "0"c
                    Return abfrage(p)
                Case "1"c
                    If p.Gemeldet Then
                        Console.WriteLine(p.Adresse & " button confirmed")
                        Array.Clear(p.Felder, 0, 6)
                        p.Gemeldet = False
                    End If
                    Return ACK
                Case "2"c
                    Return ACK
                Case ControlChars.Tab
                    daten(p, text.Substring(4).Split(ControlChars.Tab))
                    Return ACK
            End Select
        End SyncLock
        Return NAK
    End Function

    Function abfrage(ByVal p As Panel) As String
        If IO.File.Exists(p.Datei & ".taste") Then
            For Each zeile In IO.File.ReadAllLines(p.Datei & ".taste")
                If zeile.Trim() <> "" Then p.Tasten.Enqueue(zeile.Trim())
            Next
            IO.File.Delete(p.Datei & ".taste")
        End If
        ' erst die nächste taste, wenn die vorige bestätigt ist
        Do While Not p.Gemeldet And p.Tasten.Count > 0
            p.Gemeldet = druecken(p, p.Tasten.Dequeue())
        Loop
        Dim f() As Integer = {0, p.Felder(1), p.Felder(2), p.Felder(3), p.Felder(4), p.Felder(5), p.Seite}
        Return "!&" & String.Join("&", f.Skip(1)) & "&" & f.Sum() & "&" & p.Adresse & "&" & ACK
    End Function

    ' setzt die felder der taste, wenn sie auf der angezeigten seite zu sehen ist
    Function druecken(ByVal p As Panel, ByVal taste As String) As Boolean
        Dim seite1() As String = {"b2", "b1", "b0"}
        Dim seite2() As String = {"senden", "laden", "loeschen", "zurueck"}
        If p.Seite = 1 And seite1.Contains(taste) AndAlso sichtbar(p, taste) Then
            p.Felder(1) = {2, 4, 15}(Array.IndexOf(seite1, taste))
            If taste = "b0" Then p.Seite = 2
        ElseIf p.Seite = 2 And seite2.Contains(taste) Then
            p.Felder(2) = {2, 8, 9, 10}(Array.IndexOf(seite2, taste))
            If taste = "zurueck" Then p.Seite = 1
        Else
            Console.WriteLine(p.Adresse & " button " & taste & " not shown on page " & p.Seite)
            Return False
        End If
        Console.WriteLine(p.Adresse & " button " & taste & " pressed")
        seite_schreiben(p)
        Return True
    End Function

    Function sichtbar(ByVal p As Panel, ByVal name As String) As Boolean
        Return Not p.Werte.ContainsKey("vis " & name) OrElse p.Werte("vis " & name) <> "0"
    End Function

    Sub daten(ByVal p As Panel, ByVal saetze() As String)
        Dim anzahl As Integer = 0
        For Each satz In saetze
            Dim gleich As Integer = satz.IndexOf("=")
            If satz.StartsWith("vis ") And satz.Contains(",") Then
                p.Werte("vis " & satz.Substring(4, satz.IndexOf(",") - 4)) = satz.Substring(satz.IndexOf(",") + 1)
            ElseIf gleich > 0 Then
                Dim wert As String = satz.Substring(gleich + 1)
                If wert.Length >= 2 AndAlso wert.StartsWith("""") AndAlso wert.EndsWith("""") Then wert = wert.Substring(1, wert.Length - 2)
                p.Werte(satz.Substring(0, gleich)) = wert
            ElseIf satz <> "" Then
                Console.WriteLine(p.Adresse & " not a display command: " & satz)
            End If
            If satz <> "" Then anzahl += 1
        Next
        p.Anzahlen.Add(anzahl)
        If p.Anzahlen.Count > 12 Then p.Anzahlen.RemoveAt(0)
        seite_schreiben(p)
    End Sub

    Sub seite_schreiben(ByVal p As Panel)
        Dim zeilen As New List(Of String) From {"seite=" & p.Seite, "datensaetze=" & String.Join(" ", p.Anzahlen)}
        For Each w In p.Werte
            zeilen.Add(w.Key & "=" & w.Value)
        Next
        IO.File.WriteAllLines(p.Datei & ".txt", zeilen, latin1)
    End Sub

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

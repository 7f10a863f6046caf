''' <summary>
''' Hilfen für die HMI-Tests: Panel-Attrappe (stubs/hmi) an /dev/ttyUSB(n), was ein Panel zeigt,
''' Tasten drücken, gespeicherte Schnittstellen-Einstellungen.
''' </summary>
Public Module HMI_Hilfen
    Public Function Panels(n As Integer, adressen As String) As Process
        Leitung(n, "/tmp/hmi" & n)
        Return Attrappe("hmi/bin/Debug/net48/hmi_stub.exe", "/tmp/hmi" & n & " " & adressen)
    End Function

    ''' <summary>
    ''' Was das Panel zeigt (/tmp/hmi(n)_(adresse).txt), als name = wert.
    ''' </summary>
    Public Function Anzeige(n As Integer, adresse As String) As Dictionary(Of String, String)
        Dim werte As New Dictionary(Of String, String)
        Try
            For Each zeile In IO.File.ReadAllLines("/tmp/hmi" & n & "_" & adresse & ".txt")
                If zeile.Contains("=") Then werte(zeile.Substring(0, zeile.IndexOf("="))) = zeile.Substring(zeile.IndexOf("=") + 1)
            Next
        Catch ex As Exception
        End Try
        Return werte
    End Function

    Public Sub Druecken(n As Integer, adresse As String, ParamArray tasten() As String)
        IO.File.AppendAllLines("/tmp/hmi" & n & "_" & adresse & ".taste", tasten)
    End Sub

    ''' <summary>
    ''' Datenbank mit den Einstellungen, wie das Programm sie speichert: Cc_comport(unit) offen an
    ''' /dev/ttyUSB20, Display_Com_Port1 offen an /dev/ttyUSB21 mit Panel 010 am Kasten (0..23).
    ''' </summary>
    Public Function HMI_Datenbank(Optional kasten As Integer = 0, Optional unit As Integer = 1) As String
        Dim db = Neue_Datenbank()
        Sql(db, "update comport_config set Comport = '/dev/ttyUSB20', Geoeffnet = '1' where Element = 'Cc_comport" & unit & "'")
        Dim haken As String = String.Concat(Enumerable.Range(0, 24).Select(Function(i) If(i = kasten, "1;", "0;")))
        Sql(db, "update comport_config set Comport = '/dev/ttyUSB21', Geoeffnet = '1', ""1"" = 'Checkstate=;" & haken & "', ""2"" = 'HMI_Units=;010;" & String.Concat(Enumerable.Repeat("XXX;", 23)) & "' where Element = 'Display_Com_Port1'")
        Return db
    End Function

    ''' <summary>
    ''' Startet das Programm auf db mit der KSQ-Attrappe an /dev/ttyUSB20 und Panel 010 an /dev/ttyUSB21.
    ''' </summary>
    Public Function HMI_starten(db As String) As WindowsApplication1.Form1
        KSQ(20, 12345, 1210)
        Panels(21, "10")
        Return Starten(db)
    End Function

    ''' <summary>
    ''' Schließt das Programm wie Beenden, lässt aber erst den laufenden Sendezyklus von
    ''' Display_Com_Port1 zu Ende gehen (formload_aktiv = 1 wie beim Schließen, der Zyklus schaltet
    ''' an seinem Ende den Timer wieder ein); sonst meldet er Fehler aus den schon entsorgten Teilen.
    ''' </summary>
    Public Sub HMI_Beenden()
        Dim f = Global.WindowsApplication1.My.MyProject.Forms.m_Form1
        If f IsNot Nothing Then
            f.Display_Com_Port1.formload_aktiv = 1
            Warten_auf(Function() f.Display_Com_Port1.Timer_daten_senden.Enabled, 5)
        End If
        Beenden()
    End Sub

    Public Sub HMI_Bildschirm(f As WindowsApplication1.Form1)
        f.TSI_Com.PerformClick()
        f.B_Verbindungen_anzeigen.PerformClick()
    End Sub
End Module

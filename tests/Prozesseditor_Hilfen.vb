Imports System.Reflection
Imports Prozesseditor

''' <summary>
''' Eingaben im Prozesseditor (Prozsseditor2 auf "Programme / Aufträge") so, wie ein Bediener sie
''' macht: Feld fokussieren, Text eintragen, Feld verlassen, Knöpfe drücken.
''' </summary>
Public Module Prozesseditor_Hilfen

    ''' <summary>
    ''' Öffnet "Programme / Aufträge" und gibt den Editor zurück.
    ''' </summary>
    Public Function Editor(f As WindowsApplication1.Form1) As Prozsseditor
        f.TSI_Prozess.PerformClick()
        Warten(100)
        Return f.Prozsseditor2
    End Function

    ''' <summary>
    ''' Wählt eine Betriebsart; die Rückfrage beantwortet der Meldungs-Timer mit Ja.
    ''' </summary>
    Public Sub Modus(knopf As RadioButton)
        knopf.PerformClick()
        Warten(300)
    End Sub

    ''' <summary>
    ''' Trägt text ein und verlässt das Feld (Leave).
    ''' </summary>
    Public Sub Eingeben(feld As Control, text As String)
        feld.Focus()
        feld.Text = text
        feld.FindForm().SelectNextControl(feld, True, True, True, True)
        Warten(50)
    End Sub

    ''' <summary>
    ''' Ein Schritt eines Minus- oder Spannungsplans; ende nur mit Rampe.
    ''' </summary>
    Public Sub Schritt(s As UserControl1, start As String, dauer As String, Optional ende As String = Nothing, Optional limit As String = Nothing)
        s.Rampe.Checked = ende IsNot Nothing
        Eingeben(s.Strom_Start, start)
        Eingeben(s.Dauer, dauer)
        If ende IsNot Nothing Then Eingeben(s.Strom_Ende, ende)
        If limit IsNot Nothing Then Eingeben(s.TB_Strom_maximum, limit)
    End Sub

    ''' <summary>
    ''' Legt im Positiv-Modus einen Plan / Fertigungsauftrag an und speichert ihn:
    ''' Vornickel 0,5 A/dm² 3 s, eine Seite Belegen 1 A/dm² 10 min, Einbetten 0,5 A/dm² 5 min.
    ''' </summary>
    Public Sub Positivplan(pe As Prozsseditor, name As String, auftrag As String)
        pe.TB_Stromplan.Text = name
        pe.TB_Fertigungsauftrag.Text = auftrag
        pe.KSQ_P_TB_Kunde.Text = "Kunde"
        pe.KSQ_P_TB_Sollmenge.Text = "10"
        pe.KSQ_P_TB_Einsatzmenge.Text = "10"
        pe.KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text = "0.1"
        pe.KSQ_P_TB_Vornickel_Strom_soll.Text = "0.5"
        pe.KSQ_P_TB_Vornickel_Zeit_soll.Text = "000003"
        pe.KSQ_P_TB_Belegen_Strom_soll.Text = "1"
        pe.KSQ_P_TB_Belegen_Zeit_soll.Text = "0010"
        pe.KSQ_P_TB_Belegen_Wiederholungen_soll.Text = "1"
        pe.KSQ_P_TB_Einbetten_Strom_soll.Text = "0.5"
        pe.KSQ_P_TB_Einbetten_Zeit_soll.Text = "0005"
        pe.B_Save.PerformClick()
        Warten(200)
    End Sub

    ''' <summary>
    ''' Verbindet Cc_comport1 auf "Com-Verbindungen" mit einer KSQ-Attrappe an /dev/ttyUSB(n) und
    ''' wartet auf ihre erste Antwort.
    ''' </summary>
    Public Function Einheit(f As WindowsApplication1.Form1, n As Integer, seriennummer As Integer, typ As Integer) As comport3.cc_comport
        f.Timer1.Interval = 200
        f.Timer_GUI.Interval = 200
        f.TSI_Com.PerformClick()
        f.Cc_comport1.CB_Comports.Text = KSQ(n, seriennummer, typ)
        f.Cc_comport1.Start.PerformClick()
        Bis(Function() Feld(f.Cc_comport1, 1) = typ.ToString)
        Return f.Cc_comport1
    End Function

    ''' <summary>
    ''' Feld n (0 bis 83) der letzten Antwort der Einheit an einem cc_comport.
    ''' </summary>
    Public Function Feld(port As comport3.cc_comport, n As Integer) As String
        Return port.daten.Split("&"c).ElementAtOrDefault(n)
    End Function

    ''' <summary>
    ''' Wartet, bis die Bedingung gilt, höchstens sekunden lang.
    ''' </summary>
    Public Function Bis(bedingung As Func(Of Boolean), Optional sekunden As Integer = 10) As Boolean
        Dim ende As Date = Now.AddSeconds(sekunden)
        While Not bedingung() AndAlso Now < ende
            Warten(100)
        End While
        Return bedingung()
    End Function

    ''' <summary>
    ''' Führt aktion aus und beantwortet dabei Rückfragen mit Ja bzw. OK (der Meldungs-Timer aus
    ''' Programm.vb schließt sie sonst ohne Knopf). Die Texte kommen wie dort in Meldungen.
    ''' </summary>
    Public Sub Mit_Ja(aktion As Action)
        Dim meldungs_timer As Timer = CType(GetType(Programm).GetProperty("Meldungs_Timer", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Timer)
        meldungs_timer.Stop()
        Ja_Timer.Start()
        Try
            aktion()
            Warten(300)
        Finally
            Ja_Timer.Stop()
            meldungs_timer.Start()
        End Try
    End Sub

    Private WithEvents Ja_Timer As New Timer With {.Interval = 50}

    Private Sub Ja_antworten() Handles Ja_Timer.Tick
        For Each fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim text As FieldInfo = fenster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing AndAlso fenster.Visible Then
                Meldungen.Add(CStr(text.GetValue(fenster)))
                Dim knoepfe = CType(fenster.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fenster), Button()).Where(Function(b) b IsNot Nothing)
                Dim knopf As Button = If(knoepfe.FirstOrDefault(Function(b) b.Text = "Yes"), knoepfe.First())
                knopf.PerformClick()
            End If
        Next
    End Sub
End Module

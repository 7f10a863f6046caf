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

End Module

Imports System.Net.Mail
Imports System.Data.SQLite
Imports System.IO.Ports


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben

    Public Property db_command_str As String
    Public Property cc_adress As String

    ''' <summary>
    ''' Programmstart: Sprache, Datenbank, Lizenz, Eingriffzeiten, Schnittstellen, Prozesseditor,
    ''' PRE-Daten und Diagramm-Queues laden, dann die Timer starten. Solange formload_aktiv 1 ist,
    ''' schreibt CC_comport_update nichts zurück.
    ''' </summary>
    Private Sub anwendung_start() Handles Me.Load
        formload_aktiv = 1
        Select Case culture_number_separator
            Case ","
                number_separator_nicht = "."
            Case "."
                number_separator_nicht = ","
        End Select
        ComboBox1.SelectedIndex = My.Settings.sprache

        'Datenbank prüfen
        If Not IO.File.Exists(My.Settings.Setting_Datenbanklink) Then
            MessageBox.Show(messageboxtext(1) & vbCrLf & messageboxtext(0))
            Button4_Click(Me, EventArgs.Empty)
            'keine Datei gewählt: Programm beenden, bevor eine leere Datenbank entsteht
            If Not IO.File.Exists(My.Settings.Setting_Datenbanklink) Then Me.Close() : Exit Sub
        ElseIf db_aktion("SELECT count(*) FROM comport_config", "Datenbankstruktur_pruefen", EventArgs.Empty) = "" Then
            MessageBox.Show(messageboxtext(4))
            Button4_Click(Me, EventArgs.Empty)
        End If
        TextBox6.Text = datenbanklink

        db_aktion("SELECT * FROM comport_config WHERE Element = 'Dateilink'", "Reader-Dateilink_lizenz", EventArgs.Empty)
        If dateilink_lizenz <> "" Then lizenz_einlesen() Else lizenz_daten = ""
        db_aktion("SELECT * FROM comport_config WHERE Element = 'Eingriffzeiten'", "Reader-eingriffzeiten", EventArgs.Empty)
        eingriffzeiten(TextBox_gruen.Text, "grün")
        eingriffzeiten(TextBox_orange.Text, "orange")
        eingriffzeiten(TextBox_rot.Text, "rot")

        'Schnittstellen: jede Zeile aus comport_config an das Steuerelement gleichen Namens
        Dim Terminals() As Display_Com_Port = {Display_Com_Port1, Display_Com_Port2, Display_Com_Port3, Display_Com_Port4}
        Dim Ports() As comport3.cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12,
            Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}
        Try
            Dim konfiguration As DataTable = CType(db_aktion("SELECT * FROM comport_config", "Anwendung_Start", EventArgs.Empty), DataTable).Copy()
            For Each zeile As DataRow In konfiguration.Rows
                Dim eintrag As DataTable = konfiguration.Clone()
                eintrag.ImportRow(zeile)
                For Each terminal In Terminals
                    If terminal.Name = zeile("Element").ToString Then terminal.cc_comport_start(eintrag)
                Next
                For Each port In Ports
                    If port.Name = zeile("Element").ToString Then port.cc_comport_start(eintrag)
                Next
            Next
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString() & vbCrLf & "-Start-" & ex.Message)
        End Try
        'Fenstergriff gleich anlegen: der Sendethread eines Terminals erreicht dessen Steuerelemente
        'über Invoke, auch solange die HMI-Liste nie angezeigt war (Mono führt Invoke ohne Griff im
        'aufrufenden Thread aus, der Sende-Timer hängt dann an diesem Thread und steht)
        For Each terminal In Terminals
            terminal.formload_aktiv = 0
            Dim griff As IntPtr = terminal.Handle
        Next

        Prozsseditor2.load()
        Prozsseditor2.formload = 0
        PRE_Daten_laden()

        'Queues mit "keine Daten" auf Arbeitslänge füllen: 720 Werte je Zeitraum, 3 Spannungswerte
        Dim kein_datensatz() As Integer = {0, 0, 0, 0, 0, 0, 0, 0, 50000, 50000, 0, 0, 0, 0}
        For Each Strom_queue() As Object In {Strom_queue_0, Strom_queue_1, Strom_queue_2, Strom_queue_3, Strom_queue_4, Strom_queue_5, Strom_queue_6}
            For i As Integer = 0 To 23
                For k As Integer = 1 To 720
                    Strom_queue(i).Enqueue(kein_datensatz)
                Next
            Next
        Next
        For i As Integer = 0 To 23
            For k As Integer = 1 To 3
                Spannung_queue(i).Enqueue(New Integer() {0, 0, 0, 0})
            Next
        Next

        Diagramme11.CB_Diagramm_Zeitraum.SelectedIndex = 0
        'Bildlaufleiste der Com-Liste jetzt berechnen: Mono tut das nur mit Fenstergriff (erst der
        'des Panels, sonst hängt die Liste außerhalb des Fensters), und die Menüumschaltung hält
        'das Layout der Liste danach angehalten
        Dim com_griff As IntPtr = Verbindungen_Panel.Handle
        com_griff = Com_Verbindungen.Handle
        Com_Verbindungen.PerformLayout()
        RALTEDORPREToolStripMenuItem_Click(TSI_Status, EventArgs.Empty)
        Timer1.Enabled = True
        Timer2.Enabled = True
        Timer3.Enabled = True
        Timer_GUI.Enabled = True
        formload_aktiv_speicherinterval = 0
        formload_aktiv = 0
    End Sub

    ''' <summary>
    ''' Runs after the window has closed and sets the flag to 1 here and on every panel, so each one
    ''' learns the program is ending. A panel added later must also be listed here, or it is never
    ''' told.
    ''' </summary>
    Public Sub anwendung_endet() Handles Me.FormClosed
        formload_aktiv = 1
        ' If any panel field is Nothing, the exception skips every assignment after it.
        Imort_export1.formload_aktiv = 1
        Display_Com_Port1.formload_aktiv = 1
        Display_Com_Port2.formload_aktiv = 1
        Display_Com_Port3.formload_aktiv = 1
        Display_Com_Port4.formload_aktiv = 1
    End Sub


End Class

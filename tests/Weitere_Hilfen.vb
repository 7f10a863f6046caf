Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' Hilfen der Weitere_Tests: Meldungen und Datei-Dialoge beantworten, Klicks, Warten auf ein
''' Ergebnis und eine KSQ-Attrappe an Cc_comport1 mit geladenem Programm.
''' </summary>
Public Module Weitere_Hilfen
    Private Antwort As String
    Private WithEvents Antwort_Timer As New Timer With {.Interval = 40}

    ''' <summary>
    ''' Startet Form1 wie Programm.Starten; Meldungen und Datei-Dialoge beantwortet danach der
    ''' Timer hier statt dem in Programm: Meldungen mit dem ersten Knopf (OK, Ja), ihr Text kommt
    ''' in Meldungen, Datei-Dialoge mit dem Pfad aus Datei_waehlen.
    ''' </summary>
    Public Function Starten_und_bestaetigen(Optional datenbank As String = Nothing) As Form1
        Dim f As Form1 = Starten(datenbank)
        CType(GetType(Programm).GetField("_Meldungs_Timer", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Timer).Stop()
        Antwort_Timer.Start()
        Return f
    End Function

    ''' <summary>
    ''' Pfad für die folgenden Datei-Dialoge, Nothing bricht sie ab.
    ''' </summary>
    Public Sub Datei_waehlen(pfad As String)
        Antwort = pfad
    End Sub

    Public Sub Antworten_beenden()
        Antwort_Timer.Stop()
        Antwort = Nothing
    End Sub

    Private Sub Antworten() Handles Antwort_Timer.Tick
        Dim feld = Function(o As Object, typ As Type, name As String) typ.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
        For Each fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not fenster.Visible Then Continue For
            Dim besitzer As FieldInfo = fenster.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim dialog As FileDialog = If(besitzer Is Nothing, Nothing, TryCast(besitzer.GetValue(fenster), FileDialog))
            If dialog IsNot Nothing Then
                If Antwort Is Nothing Then
                    CType(feld(dialog, GetType(FileDialog), "cancelButton"), Button).PerformClick()
                Else
                    CType(feld(dialog, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = Antwort
                    CType(feld(dialog, GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                End If
            ElseIf fenster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing Then
                Meldungen.Add(CStr(feld(fenster, fenster.GetType(), "msgbox_text")))
                CType(feld(fenster, fenster.GetType(), "buttons"), Button()).First(Function(k) k IsNot Nothing).PerformClick()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Löst Click aus wie ein Mausklick, auch wo die Schaltfläche je nach Verbindung der Units
    ''' gerade gesperrt oder verborgen ist.
    ''' </summary>
    Public Sub Klicken(element As Object)
        element.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(element, {EventArgs.Empty})
    End Sub

    Public Function Warten_auf(bedingung As Func(Of Boolean), Optional sekunden As Integer = 20) As Boolean
        Dim ende As Date = Now.AddSeconds(sekunden)
        While Not bedingung() AndAlso Now < ende
            Warten(100)
        End While
        Return bedingung()
    End Function

    Public Function Temp_Ordner() As String
        Dim ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "ksq_weitere_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(ordner)
        Return ordner
    End Function

    ''' <summary>
    ''' Verbindet Cc_comport1 mit einer KSQ-Attrappe an /dev/ttyUSB(n) und lädt ein Programm auf
    ''' Kanal 1 (Auftrag FA4711, 500 mA im ersten Schritt) so, wie Form1.Daten_senden es füllt:
    ''' hinter der Lizenzprüfung, daher direkt an cc_comport.
    ''' </summary>
    Public Function Unit_mit_Programm(f As Form1, n As Integer) As comport3.cc_comport
        Dim cc As comport3.cc_comport = f.Cc_comport1
        f.Timer1.Interval = 200
        f.Timer_GUI.Interval = 200
        f.TSI_Com.PerformClick()
        cc.CB_Comports.Text = KSQ(n, 12345, 1210)
        cc.Start.PerformClick()
        Warten(1500)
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
        Warten(1500)
        Return cc
    End Function
End Module

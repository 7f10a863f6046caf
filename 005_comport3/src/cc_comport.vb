''' <summary>
''' Compile skeleton; the serial behaviour follows.
''' </summary>
Public Class cc_comport
    Inherits System.Windows.Forms.UserControl
    Public Event db_aktion(ByVal db_command As String, ByVal cc_adress As String, ByVal e As EventArgs)
    Public Start As New Button
    Public TextBox2 As New TextBox
    Public Label4 As New Label
    Public Lizenz As New Label
    Public Softwareversion As New Label
    Public B_maueller_Betrieb As New Button
    Public B_KSQ_Betrieb As New Button
    Public labels(100) As String
    Public Softwareversion_text(10) As String
    Public Messagebox_text(10) As String
    Public daten As String = "0"
    Public no_data As Byte = 1
    Public timer_1_stopp As Integer
    Public unit_lizenz As Integer
    Public Externe_Steuerung As Integer
    Public flaeche(3), Autowiederholungen(3), startzeit(3), schutzpotenzial(3) As Integer
    Public daten_set(3, 3, 11) As Integer
    Public daten_uebertragen(3), daten_uebertragen_busy(3), Uebertragungsfehler(3) As Integer
    Public ksqproductionart As Integer
    Public Auftrag_name, programm_name As String
    Public prozess_anpassen_aktueller_Prozessstep As Integer
    Public positiv_Stromplan, positiv_Fertigungsauftrag1, positiv_Fertigungsauftrag2, positiv_Arbeitsgangnummer, positiv_Materialnummer_1, positiv_Materialnummer_2, positiv_Materialnummer_3, positiv_Materialnummer_4, positiv_Kurztext, positiv_Sollarbeitsplatz, positiv_Eckstart, positiv_Eckende, positiv_Sollmenge, positiv_Istmenge, positiv_Ausschussmenge, positiv_Belagfläche, positiv_Kunde, positiv_Startzeit_ist, positiv_Endzeit_ist, positiv_Gleichrichter_ID, positiv_Einsatzmenge, positiv_Personalnummer, positiv_Schutzpotenzial_1, positiv_Vornickel_Stromdichte, positiv_Vornickel_Vorgabezeit, positiv_Vornickel_Schutzpotenzial, positiv_Vornickel_Autostart, positiv_Vornickel_Autostartverzögerung, positiv_Einbetten_Stromdichte, positiv_Einbetten_Vorgabezeit, positiv_Einbetten_Schutzpotenzial, positiv_Belegen_Seiten As String
    Public positiv_Belegen_Stromdichte(3), positiv_Belegen_Vorgabezeit(3), positiv_Belegen_Wiederholungen(3), positiv_Belegen_Schutzpotenzial(3) As String
    Public Sub cc_comport_start(ByVal mydata As DataTable)
    End Sub
    Public Sub CC_comport_daten_abfragen()
    End Sub
    Public Sub CC_comport_daten_lesen()
    End Sub
    Public Sub prozess_starten(ByVal kanal As Integer)
    End Sub
    Public Sub prozess_loeschen(ByVal kanal As Integer)
    End Sub
    Public Sub schritt_ueberspringen(ByVal kanal As Integer)
    End Sub
    Public Sub schritt_zusaetzlich(ByVal kanal As Integer)
    End Sub
    Public Sub daten_senden_negativ()
    End Sub
    Public Sub daten_senden_positiv(ByVal sender As String)
    End Sub
End Class

Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' Hilfen der Weitere_Tests: Klicks, Warten auf ein Ergebnis und eine KSQ-Attrappe an Cc_comport1
''' mit geladenem Programm.
''' </summary>
Public Module Weitere_Hilfen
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

' Holds the shared fields of a partial Windows Forms user control: arrays of chart points, current
' and time values, the current culture's settings, mode flags and a list of selected row indices.
' It also defines the constructor and the Dispose override that releases the contained components.
Imports System.Math
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Globalization
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.Compatibility
Imports System.Windows.Forms.VisualStyles
Imports input_output
Imports datagridview_check_copy_paste
Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

#Region "Global deklarationen"
#Region "Grafik"

    ''' <summary>
    ''' VB array bounds are upper indices, so each step array has 17 slots (0 to 16); start values
    ''' are Single while end values are Double.
    ''' </summary>
    Public Startstrom_schritt(16) As Single
    Public endstrom_schritt(16) As Double

    ''' <summary>
    ''' Each point array has 151 slots, indices 0 to 150.
    ''' </summary>
    Public strom_punkte1(150) As Double
    Public strom_punkte2(150) As Double
    Public zeit_punkte1(150) As Double
    Public zeit_punkte2(150) As Double
    Public flaeche(3) As Single
    Public labels(100) As String

#End Region

#Region "KSQ Aufnahmen"
    'Für die KSQ Diagramme und Kalkulationen

    Public KSQ_P_V_Schutzpotenzial1_Strom(1) As Integer
    Public KSQ_P_V_Schutzpotenzial1_Strom_zeit(1) As Integer
    Public KSQ_P_V_Vornickel_Strom(1) As Integer
    Public KSQ_P_V_Vornickel_Zeit(1) As Integer
    Public KSQ_P_V_Vornickel_Schutzpotenzial_Strom(1) As Integer
    Public KSQ_P_V_Vornickel_Schutzpotenzial_Zeit(1) As Integer
    ''' <summary>
    ''' These arrays have four slots (0 to 3), while the neighbouring ones have two.
    ''' </summary>
    Public KSQ_P_V_Belegen_Strom(3) As Integer
    Public KSQ_P_V_Belegen_Zeit(3) As Integer
    Public KSQ_P_V_Belegen_Schutzpotenzial_Strom(3) As Integer
    Public KSQ_P_V_Annnickel_Schutzpotenzial_Zeit(3) As Integer
    Public KSQ_P_V_Einbetten_Strom(1) As Integer
    Public KSQ_P_V_Einbetten_Zeit(1) As Integer
    Public KSQ_P_V_Einbetten_Schutzpotenzial_Strom(1) As Integer
    Public KSQ_P_V_Einbetten_Schutzpotenzial_Zeit(1) As Integer

#End Region

#Region "Kultur Chart-Diagramm"
    'Zum definieren der Kultur
    Public culture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
    ''' <summary>
    ''' The separator is read once when the instance is created, so a later change of the thread
    ''' culture is not reflected here.
    ''' </summary>
    Public culture_number_separator As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
#End Region

    Public formload As Integer = 1
    Public Programm_anpassen_modus As Byte = 0
#End Region

#Region "Datagridview  Doppelte Einträge"
    ''' <summary>
    ''' Each instance starts with its own empty list.
    ''' </summary>
    Dim rowindex_selectiert As New List(Of Integer)
#End Region

#Region "Array CB_KSQ_Performancetest"
    Dim lauf As Byte = 0
#End Region

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so the defaults above already hold when
    ''' the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block still runs the base Dispose if disposing the components throws.
        Try
            ' The components are released only on an explicit Dispose, not from finalization, and
            ' only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

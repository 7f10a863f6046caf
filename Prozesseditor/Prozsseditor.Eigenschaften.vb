' Declares one part of a partial UserControl, made up of public WithEvents fields that hold its
' child controls and auto-implemented properties that hold command and address values. Because
' each field is WithEvents, a handler in the class that names the field in a Handles clause is
' attached when a control is assigned and detached when the field is replaced or set to Nothing.
' Every field is Public, so outside code can read or swap these controls directly.
Partial Public Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    Public WithEvents RB_Spannung As RadioButton
    Public WithEvents KSQ_p_GB_Belegen As GroupBox
    Public WithEvents KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial As CheckBox
    Public WithEvents KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss As Label
    Public WithEvents KSQ_P_L_Stromdichte_Soll As Label
    Public WithEvents KSQ_P_L_Vornickel_Dauer_Soll As Label
    Public WithEvents KSQ_P_L_Belegen_Wiederholungen_soll As Label
    Public WithEvents KSQ_P_L_Belegen_Zeit_soll As Label
    Public WithEvents KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial As CheckBox
    Public WithEvents KSQ_P_L_Belegen_Stromdichte_nach_Abschluss As Label
    Public WithEvents KSQ_P_L_Belegen_Strom_soll As Label
    Public WithEvents KSQ_P_L_Einbetten_Strom_soll As Label
    Public WithEvents KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss As Label
    Public WithEvents KSQ_P_L_Einbetten_Zeit_soll As Label
    Public WithEvents KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial As CheckBox
    Public WithEvents KSQ_P_RB_Vornickel_Autostart As CheckBox
    ''' <summary>
    ''' Fields with the suffixes 1, 2 and 3 repeat the same set of group box, labels and checkbox as
    ''' the unsuffixed Belegen fields, one set per number.
    ''' </summary>
    Public WithEvents KSQ_p_GB_Belegen2 As GroupBox
    Public WithEvents KSQ_P_L_Belegen_Wiederholungen_soll2 As Label
    Public WithEvents KSQ_P_L_Belegen_Zeit_soll2 As Label
    Public WithEvents KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2 As CheckBox
    Public WithEvents KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2 As Label
    Public WithEvents KSQ_P_L_Belegen_Strom_soll2 As Label
    Public WithEvents KSQ_p_GB_Belegen1 As GroupBox
    Public WithEvents KSQ_P_L_Belegen_Wiederholungen_soll1 As Label
    Public WithEvents KSQ_P_L_Belegen_Zeit_soll1 As Label
    Public WithEvents KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1 As CheckBox
    Public WithEvents KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1 As Label
    Public WithEvents KSQ_P_L_Belegen_Strom_soll1 As Label
    Public WithEvents KSQ_P_L_Belegen_Wiederholungen_soll3 As Label
    Public WithEvents KSQ_P_L_Belegen_Zeit_soll3 As Label
    Public WithEvents KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3 As CheckBox
    Public WithEvents KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3 As Label
    Public WithEvents KSQ_P_L_Belegen_Strom_soll3 As Label
    Public WithEvents KSQ_p_L_Anzahl_Belegenseiten As Label
    Public WithEvents KSQ_p_GB_Belegen3 As GroupBox
    Public WithEvents GroupBox2 As GroupBox
    Public WithEvents TB_Aufwachsrate As TextBox
    Public WithEvents L_Aufwachsrate As Label
    Public WithEvents CB_Stromplan_angepasst As CheckBox
    Public WithEvents CB_Stromplan_importiert As CheckBox
    Public WithEvents CB_Stromplan_manuel As CheckBox

    ''' <summary>
    ''' These are auto-implemented String properties with no logic of their own, and they hold
    ''' Nothing until they are assigned.
    ''' </summary>
    Public Property db_command_transfer As String
    Public Property cc_adress_transfer As String

    Public Property db_command As String
    ''' <summary>
    ''' This is typed As Object, unlike the String-typed cc_adress_transfer, so it accepts any value
    ''' and a reader must cast it before using it as text.
    ''' </summary>
    Public Property cc_adress As Object

End Class

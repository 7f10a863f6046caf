' Turns clicks, selection changes and scrolls on the control's child controls into public events,
' so the host reads user choices only through raised values and never polls the controls. Each
' handler reads its values at the moment the user acts and raises at once, so nothing is kept
' between calls. Twenty-four buttons report a zero-based position, the period combo box reports
' its index as text, two track bars share one notification and the search button passes both text
' boxes.
Partial Public Class Diagramme1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' WithEvents lets these panels, labels and text boxes be wired to handlers through Handles
    ''' clauses, and being Public lets the host reach them directly.
    ''' </summary>
    Public WithEvents i103 As FlowLayoutPanel
    Public WithEvents i101 As FlowLayoutPanel
    Public WithEvents i104 As FlowLayoutPanel
    Public WithEvents i102 As FlowLayoutPanel
    Public WithEvents i093 As FlowLayoutPanel
    Public WithEvents i091 As FlowLayoutPanel
    Public WithEvents i094 As FlowLayoutPanel
    Public WithEvents i092 As FlowLayoutPanel
    Public WithEvents i083 As FlowLayoutPanel
    Public WithEvents i081 As FlowLayoutPanel
    Public WithEvents i084 As FlowLayoutPanel
    Public WithEvents i082 As FlowLayoutPanel
    Public WithEvents Legende6 As Label
    Public WithEvents Legende4 As Label
    Public WithEvents Auftrag4 As TextBox
    Public WithEvents Auftrag3 As TextBox
    Public WithEvents Auftrag2 As TextBox
    Public WithEvents Auftrag1 As TextBox
    Public WithEvents Label4 As Label
    Public WithEvents AH_Zaehler_Summe As Label
    Public WithEvents Label_AH_summe As Label
    Public WithEvents KSQ1225_verdecker2 As TextBox

    '----------------EVENTS---------------------------------------

    Public Delegate Sub zeitraumEventHandler(ByVal Zeitraum_command As String, ByVal Zeitraum_adress_transfer As String, ByVal e As EventArgs)
    ''' <summary>
    ''' The period handler passes its values as event arguments and does not read or set this
    ''' property or the next one.
    ''' </summary>
    Property Zeitraum_command As String
    Property Zeitraum_adress_transfer As String
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Diagramm_Zeitraum.SelectedIndexChanged
        ' SelectedIndex is sent as text, so index 2 arrives as "2" and an empty selection (-1)
        ' arrives as "-1". The second argument is always an empty string here.
        RaiseEvent zeitraum(CStr(CB_Diagramm_Zeitraum.SelectedIndex), "", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Receivers get a zero-based position: button A_n raises n-1, so A_1 gives 0 and A_24 gives
    ''' 23, and the range is 0 to 23.
    ''' </summary>
    Public Delegate Sub A_aktivEventHandler(angewaelt As Integer)
    Public Event A_aktiv As A_aktivEventHandler

    Private Sub A_1_Click(sender As Object, e As EventArgs) Handles A_1.Click
        ' Each of the following click handlers keeps the same n-1 mapping, and a position changes
        ' only if its handler's constant is edited.
        RaiseEvent A_aktiv(0)
    End Sub

    Private Sub A_2_Click(sender As Object, e As EventArgs) Handles A_2.Click
        RaiseEvent A_aktiv(1)
    End Sub

    Private Sub A_3_Click(sender As Object, e As EventArgs) Handles A_3.Click
        RaiseEvent A_aktiv(2)
    End Sub

    Private Sub A_4_Click(sender As Object, e As EventArgs) Handles A_4.Click
        RaiseEvent A_aktiv(3)
    End Sub

    Private Sub A_5_Click(sender As Object, e As EventArgs) Handles A_5.Click
        RaiseEvent A_aktiv(4)
    End Sub

    Private Sub A_6_Click(sender As Object, e As EventArgs) Handles A_6.Click
        RaiseEvent A_aktiv(5)
    End Sub

    Private Sub A_7_Click(sender As Object, e As EventArgs) Handles A_7.Click
        RaiseEvent A_aktiv(6)

    End Sub

    Private Sub A_8_Click(sender As Object, e As EventArgs) Handles A_8.Click
        RaiseEvent A_aktiv(7)
    End Sub

    Private Sub A_9_Click(sender As Object, e As EventArgs) Handles A_9.Click
        RaiseEvent A_aktiv(8)
    End Sub

    Private Sub A_10_Click(sender As Object, e As EventArgs) Handles A_10.Click
        RaiseEvent A_aktiv(9)
    End Sub

    Private Sub A_11_Click(sender As Object, e As EventArgs) Handles A_11.Click
        RaiseEvent A_aktiv(10)
    End Sub

    Private Sub A_12_Click(sender As Object, e As EventArgs) Handles A_12.Click
        RaiseEvent A_aktiv(11)
    End Sub

    Private Sub A_13_Click(sender As Object, e As EventArgs) Handles A_13.Click
        RaiseEvent A_aktiv(12)
    End Sub

    Private Sub A_14_Click(sender As Object, e As EventArgs) Handles A_14.Click
        RaiseEvent A_aktiv(13)
    End Sub

    Private Sub A_15_Click(sender As Object, e As EventArgs) Handles A_15.Click
        RaiseEvent A_aktiv(14)
    End Sub

    Private Sub A_16_Click(sender As Object, e As EventArgs) Handles A_16.Click
        RaiseEvent A_aktiv(15)
    End Sub

    Private Sub A_17_Click(sender As Object, e As EventArgs) Handles A_17.Click
        RaiseEvent A_aktiv(16)
    End Sub

    Private Sub A_18_Click(sender As Object, e As EventArgs) Handles A_18.Click
        RaiseEvent A_aktiv(17)
    End Sub

    Private Sub A_19_Click(sender As Object, e As EventArgs) Handles A_19.Click
        RaiseEvent A_aktiv(18)
    End Sub

    Private Sub A_20_Click(sender As Object, e As EventArgs) Handles A_20.Click
        RaiseEvent A_aktiv(19)
    End Sub

    Private Sub A_21_Click(sender As Object, e As EventArgs) Handles A_21.Click
        RaiseEvent A_aktiv(20)
    End Sub

    Private Sub A_22_Click(sender As Object, e As EventArgs) Handles A_22.Click
        RaiseEvent A_aktiv(21)
    End Sub

    Private Sub A_23_Click(sender As Object, e As EventArgs) Handles A_23.Click
        RaiseEvent A_aktiv(22)
    End Sub

    Private Sub A_24_Click(sender As Object, e As EventArgs) Handles A_24.Click
        RaiseEvent A_aktiv(23)
    End Sub

    Public Delegate Sub trackbar_2_eventEventHandler()
    Public Delegate Sub trackbar_3_eventEventHandler()
    ''' <summary>
    ''' The parameterless signature is accepted through Visual Basic's relaxed delegate conversion.
    ''' Because both track bars raise the same event with no arguments, a subscriber cannot tell
    ''' which one moved and must read their values itself.
    ''' </summary>
    Private Sub TrackBar2_Scroll() Handles TrackBar3.Scroll, TrackBar2.Scroll
        RaiseEvent trackbar_2_event()
    End Sub

    Public Delegate Sub suchenEventHandler(ByVal fertigungsauftrag As String, ByVal stromprogramm As String)
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The two texts are passed exactly as typed, in the order production order then power
        ' program. Blank fields go through as empty strings.
        RaiseEvent suchen(TextBox1.Text, TextBox2.Text)
    End Sub

    Class a
    End Class

End Class

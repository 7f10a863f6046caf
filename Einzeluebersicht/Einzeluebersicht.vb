''' <summary>
''' Turns clicks on four start buttons and four HOPP buttons into events that carry this control's
''' name, the device address 5 and a channel index from 0 to 3, and gathers the four channel state
''' labels into one array.
''' </summary>
Public Class Einzeluebersicht

    Public Kanalzustand

    Public Sub New()
        InitializeComponent()
        ' This has to run after InitializeComponent, because the labels only exist from then on;
        ' the array order makes index 0 channel 0.
        Kanalzustand = New Label() {Kanalzustand1, Kanalzustand2, Kanalzustand3, Kanalzustand4}
    End Sub
    Private wert_prozessbar(4) As Integer
    ''Ereignisse
    Public Event startbutton_gedrueckt(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    Public Event HOPP_gedrueckt(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)

    Private Sub L_Startbutton1_Click(sender As Object, e As EventArgs) Handles B_Startbutton1.Click
        ' Button number minus one gives the channel, so button 1 sends 0 and button 4 sends 3.
        RaiseEvent startbutton_gedrueckt(Me.Name.ToString, 5, 0)
    End Sub
    Private Sub L_Startbutton2_Click(sender As Object, e As EventArgs) Handles B_Startbutton2.Click
        RaiseEvent startbutton_gedrueckt(Me.Name.ToString, 5, 1)

    End Sub
    Private Sub L_Startbutton3_Click(sender As Object, e As EventArgs) Handles B_Startbutton3.Click
        RaiseEvent startbutton_gedrueckt(Me.Name.ToString, 5, 2)

    End Sub
    Private Sub L_Startbutton4_Click(sender As Object, e As EventArgs) Handles B_Startbutton4.Click
        RaiseEvent startbutton_gedrueckt(Me.Name.ToString, 5, 3)

    End Sub
    Private Sub L_HOPP_1_Click(sender As Object, e As EventArgs) Handles B_Hopp_1.Click
        ' The HOPP buttons use the same numbering, so each channel index matches the start button
        ' of the same number.
        RaiseEvent HOPP_gedrueckt(Me.Name.ToString, 5, 0)
    End Sub
    Private Sub L_HOPP_2_Click(sender As Object, e As EventArgs) Handles B_Hopp_2.Click
        RaiseEvent HOPP_gedrueckt(Me.Name.ToString, 5, 1)
    End Sub
    Private Sub L_HOPP_3_Click(sender As Object, e As EventArgs) Handles B_Hopp_3.Click
        RaiseEvent HOPP_gedrueckt(Me.Name.ToString, 5, 2)
    End Sub
    Private Sub L_HOPP_4_Click(sender As Object, e As EventArgs) Handles B_Hopp_4.Click
        RaiseEvent HOPP_gedrueckt(Me.Name.ToString, 5, 3)
    End Sub
End Class

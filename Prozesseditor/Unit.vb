Public Class Unit
    ''' <summary>
    ''' Index 0 to 3 stands for slot 1 to 4. A pressed button sets its entry to 1, and nothing in
    ''' this class sets it back, so the host has to clear it after reading.
    ''' </summary>
    Public startbutton_ausgeloest(3) As Byte 'Steurung was für ein Schritt bearbeit wird
    Public hopp_ausgeloest(3) As Byte
    Public deletebutton_ausgeloest(3) As Byte
    Public anpassenbutton_ausgeloest(3) As Integer
    ''' <summary>
    ''' The events carry no slot number. A handler learns the slot only from the matching flag
    ''' array, so the flag is set before the event is raised.
    ''' </summary>
    Public Event startbutton_gedrueckt() 'aus dieser unit an ksq senden: Info welcher schritt bearbeitung beginnen soll
    Public Event hopp_gedrueckt() 'aus dieses unit an ksq : info um welchen schritt doch ksq gibt es an prjleer weiter
    Public Event deletebutton_gedrueckt() 'aus dieser unit an prjeditor : neuen bearbeitungtext holen, rote buchstaben reinschreiben, label zeigen, gehz knopf weg, hopp knopf weg
    Public Event B_anpassen_gedrueckt() 'aus dieser unit an prjeditor : eingabe für strom plan neu laden und ggf schritt geben in der messagebox
    ''' <summary>
    ''' The B_Label buttons sit at the same place as the TB_Stromplan boxes, so they stay hidden
    ''' until they get text, or they would cover the plan fields.
    ''' </summary>
    Private Sub load() Handles MyBase.Load
        B_Label_1.Visible = False ' label ist ja erstmal noch kein text enthalten
        B_Label_2.Visible = False
        B_Label_3.Visible = False
        B_Label_4.Visible = False
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_GO_4.Click
        startbutton_ausgeloest(3) = 1
        RaiseEvent startbutton_gedrueckt()    'aus dieser unit an ksq : info welchen schritt es bearbeiten soll und hopp knopf weg
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_GO_3.Click
        startbutton_ausgeloest(2) = 1
        RaiseEvent startbutton_gedrueckt()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_GO_2.Click
        startbutton_ausgeloest(1) = 1
        RaiseEvent startbutton_gedrueckt()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_GO_1.Click
        startbutton_ausgeloest(0) = 1
        RaiseEvent startbutton_gedrueckt()
    End Sub

    Private Sub hopp1(sender As Object, e As EventArgs) Handles B_HOPP_1.Click
        hopp_ausgeloest(0) = 1
        RaiseEvent hopp_gedrueckt()
    End Sub
    Private Sub hopp2(sender As Object, e As EventArgs) Handles B_HOPP_2.Click
        hopp_ausgeloest(1) = 1
        RaiseEvent hopp_gedrueckt()
    End Sub
    Private Sub hopp3(sender As Object, e As EventArgs) Handles B_HOPP_3.Click
        hopp_ausgeloest(2) = 1
        RaiseEvent hopp_gedrueckt()
    End Sub
    Private Sub hopp4(sender As Object, e As EventArgs) Handles B_HOPP_4.Click
        hopp_ausgeloest(3) = 1
        RaiseEvent hopp_gedrueckt()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles B_loeschen1.Click
        deletebutton_ausgeloest(0) = 1
        RaiseEvent deletebutton_gedrueckt()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles B_loeschen2.Click
        deletebutton_ausgeloest(1) = 1
        RaiseEvent deletebutton_gedrueckt()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles B_loeschen3.Click
        deletebutton_ausgeloest(2) = 1
        RaiseEvent deletebutton_gedrueckt()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles B_loeschen4.Click
        deletebutton_ausgeloest(3) = 1
        RaiseEvent deletebutton_gedrueckt()
    End Sub

    Private Sub B_Anpassen_1_Click(sender As Object, e As EventArgs) Handles B_Anpassen_1.Click, B_Anpassen_2.Click, B_Anpassen_3.Click, B_Anpassen_4.Click
        ' Matching goes by the control Name. A renamed button falls through without setting a
        ' flag, but the event is still raised.
        Select Case CType(sender, Button).Name      'mal das schaut doof aus aber so geschickt!!!!!
            Case "B_Anpassen_1"
                anpassenbutton_ausgeloest(0) = 1
            Case "B_Anpassen_2"
                anpassenbutton_ausgeloest(1) = 1
            Case "B_Anpassen_3"
                anpassenbutton_ausgeloest(2) = 1
            Case "B_Anpassen_4"
                anpassenbutton_ausgeloest(3) = 1
        End Select
        RaiseEvent B_anpassen_gedrueckt()
    End Sub

    ''' <summary>
    ''' Only hides the labels and clears the check boxes. The text boxes and flag arrays keep their
    ''' values. Always returns an empty string.
    ''' </summary>
    Public Function initialzustand()
        B_Label_1.Visible = False ' label ist ja erstmal noch kein text enthalten
        B_Label_2.Visible = False
        B_Label_3.Visible = False
        B_Label_4.Visible = False

        K1.Checked = False
        K2.Checked = False
        K3.Checked = False
        K4.Checked = False
        Return ""
    End Function


End Class

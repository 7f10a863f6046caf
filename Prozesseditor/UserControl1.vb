' A WinForms user control for entering a duration and current values. Pressing Enter in Dauer or
' leaving it runs Button1_Click, which turns the digits typed into the text hhh:mm:ss and stores
' the total in seconds in Zeit_to_set_single. The Rampe checkbox shows or hides the end-current
' field, and the current fields turn points into commas when left.
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System
Public Class UserControl1
    ''' <summary>
    ''' Holds the duration from the last accepted entry, in seconds after a full parse, or the raw
    ''' digit number if parsing stops early.
    ''' </summary>
    Public Zeit_to_set_single As Single
    Public Sub textbox1enter1(sender As Object, e As KeyPressEventArgs) Handles Dauer.KeyPress
        Try
            ' Character code 13 is Enter.
            If Asc(e.KeyChar) = 13 Then
                Button1_Click("", EventArgs.Empty)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub textbox1enter() Handles Dauer.Leave
        Button1_Click("", EventArgs.Empty)

    End Sub
    ''' <summary>
    ''' Returns an empty string on every path; callers use only its side effects on Dauer and
    ''' Zeit_to_set_single.
    ''' </summary>
    Public Function Button1_Click(sender As Object, e As EventArgs)

        ' Removes separators and unit letters, so "1h5m" becomes "15".
        Dauer.Text = Replace(Dauer.Text, ",", "")
        Dauer.Text = Replace(Dauer.Text, ":", "")
        Dauer.Text = Replace(Dauer.Text, ";", "")
        Dauer.Text = Replace(Dauer.Text, "h", "")
        Dauer.Text = Replace(Dauer.Text, "m", "")
        Dauer.Text = Replace(Dauer.Text, "s", "")


        Dim Zeit_String, Minuten_String, Sekunden_String, Stunden_String As String

        Zeit_String = Dauer.Text


        Dim Zeitlaenge As Integer


        ' Counts the characters left after removing separators.
        Zeitlaenge = (From c In Zeit_String Select c).Count
        If Zeitlaenge > 7 Then

            MessageBox.Show("Feld enthält keine gültige Zeitangabe!" & Chr(13) & "Gültige Fomate:" & Chr(13) & "Stunden, Minuten und Sekundentrenner (: , ;) sind nicht erforderlich." & Chr(13) & "hhh:mm:ss ")
            Dauer.Text = "000:00:00"
            Zeit_to_set_single = 0
            Return ""
        End If
        ' Empty input leaves Dauer and Zeit_to_set_single unchanged.
        If Zeitlaenge = 0 Then Return ""
        Try
            Zeit_String = Zeit_String.Substring(0, Zeitlaenge)
            ' Implicit conversion of the text to Single; text that is not a number throws and
            ' shows the format message.
            Zeit_to_set_single = Zeit_String
        Catch ex As Exception
            MessageBox.Show("Feld enthält keine Zeitangabe!" & Chr(13) & "Gültige Fomate:" & Chr(13) & "Stunden, Minuten und Sekundentrenner (: , ;) sind nicht erforderlich." & Chr(13) & "1h52m30s  =   001:52:30" & Chr(13) & "23 Minuten    =   000h23m23s")
            Return ""
        End Try

        If Zeit_to_set_single < 0 Then
            MessageBox.Show("Kein Wert kleiner als 1 s !")

            Return ""
        End If

        If Zeit_to_set_single > 9999999 Then
            MessageBox.Show("Kein Wert  größer als 999:59:59 !")

            Return ""
        End If

        Dim Zeitlänge_filled As String

        ' Pads the digits to seven characters, then reads them as hhh, mm and ss: "5" becomes
        ' "0050000" (5 h) and "1230" becomes "0123000" (12 h 30 min); six digits pad to eight, and
        ' only the first seven are read.
        Select Case Zeitlaenge
            Case 1
                Zeitlänge_filled = "00" & Zeit_String & "0000"
            Case 2
                Zeitlänge_filled = "0" & Zeit_String & "0000"
            Case 3
                Zeitlänge_filled = Zeit_String & "0000"
            Case 4
                Zeitlänge_filled = "0" & Zeit_String & "00"
            Case 5
                Zeitlänge_filled = Zeit_String & "00"
            Case 6
                Zeitlänge_filled = "0" & Zeit_String & "0"
            Case Else
                Zeitlänge_filled = Zeit_String

        End Select


        Try
            Stunden_String = Zeitlänge_filled.Substring(0, 3)
            Minuten_String = Zeitlänge_filled.Substring(3, 2)
            Sekunden_String = Zeitlänge_filled.Substring(5, 2)

            ' Example with "0123000": 12*3600 + 30*60 + 0 gives 45000 seconds.
            Zeit_to_set_single = CSng(Stunden_String) * 3600
            Zeit_to_set_single = CSng(Minuten_String) * 60 + Zeit_to_set_single
            Zeit_to_set_single = CSng(Sekunden_String) + Zeit_to_set_single

            ' The field is written back in its normalized form; if a step above throws, it keeps
            ' the text with separators removed.
            Dauer.Text = Stunden_String & ":" & Minuten_String & ":" & Sekunden_String
        Catch ex As Exception
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' The end current and its label show only when Rampe is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Rampe.CheckedChanged
        If Rampe.Checked = True Then


            Strom_Ende.Visible = True
            Label3.Visible = True
        Else


            Strom_Ende.Visible = False
            Label3.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' On leave, turns decimal points into commas.
    ''' </summary>
    Private Sub Strom_Start_TextChanged(sender As Object, e As EventArgs) Handles Strom_Start.Leave
        Try
            Strom_Start.Text = Replace(Strom_Start.Text, ".", ",")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Strom_spannung_TextChanged(sender As Object, e As EventArgs) Handles TB_Strom_maximum.Leave
        Try
            TB_Strom_maximum.Text = Replace(TB_Strom_maximum.Text, ".", ",")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Strom_Ende_TextChanged(sender As Object, e As EventArgs) Handles Strom_Ende.Leave
        Try
            Strom_Ende.Text = Replace(Strom_Ende.Text, ".", ",")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub textbox1enter(sender As Object, e As EventArgs) Handles Dauer.Leave

    End Sub


End Class

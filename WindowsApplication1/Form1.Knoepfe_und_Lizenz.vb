' Handles several Form1 buttons: two click counters that alternate between 0 and 1 (one also swaps
' which of two panels is visible), choosing a license file or a database file, and reading the
' license file, plus helpers for MD5 hex hashing and character filtering. Choosing a license file
' stores its path in the comport_config table through db_aktion and then reads it with
' lizenz_einlesen. If that read fails, lizenz_einlesen re-enters the license button handler. The
' database choice is saved in My.Settings and becomes the connection string shown in TextBox6.
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions

Imports System
Imports System.Text
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Math
Imports comport3.SerialPort
Imports Prozesseditor

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prozsseditor2.Button, B_Fertigungsauftrag_Stromplan.Click
        ' The increment and reset keep the counter cycling 0, 1, 0, 1 on successive clicks, so it
        ' never leaves that range.
        B_Programm_Fertigungsauftrag = B_Programm_Fertigungsauftrag + 1
        If B_Programm_Fertigungsauftrag > 1 Then B_Programm_Fertigungsauftrag = 0
    End Sub

    Private Sub B_Verbindungen_anzeigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Verbindungen_anzeigen.Click
        Try
            B_Verbindungen_anzeigen_zaehler = B_Verbindungen_anzeigen_zaehler + 1
            If B_Verbindungen_anzeigen_zaehler > 1 Then B_Verbindungen_anzeigen_zaehler = 0

            ' Value 0 shows Com_Verbindungen and hides Display_Verbindungen; any other value,
            ' which here can only be 1, does the reverse.
            Select Case B_Verbindungen_anzeigen_zaehler
                Case 0
                    Com_Verbindungen.ResumeLayout()
                    Com_Verbindungen.Show()

                    Display_Verbindungen.SuspendLayout()
                    Display_Verbindungen.Hide()
                Case Else
                    Com_Verbindungen.SuspendLayout()

                    Com_Verbindungen.Hide()
                    Display_Verbindungen.ResumeLayout()
                    Display_Verbindungen.Show()
            End Select
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString + vbCrLf + "-/-" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Hashes the ASCII bytes of the input with MD5 and returns the 16 digest bytes as uppercase
    ''' hex, always 32 characters long.
    ''' </summary>
    Function MD5StringHash(ByVal Seriennummer As String) As String
        Dim objMd5 As New MD5CryptoServiceProvider
        Dim intLoop As Integer
        Dim bytValue() As Byte
        Dim bytHash() As Byte

        Dim strTemp As String = ""
        Dim strHash As String = ""

        ' get bytes for original value
        bytValue = System.Text.Encoding.ASCII.GetBytes(Seriennummer)

        ' get hash bytes
        bytHash = objMd5.ComputeHash(bytValue)

        ' create a string from the hash digest
        For intLoop = 0 To bytHash.Length - 1
            strTemp = Hex(bytHash(intLoop))
            ' Hex drops leading zeros, so a byte of 10 gives "A"; padding turns it into "0A" so
            ' every byte adds exactly two characters.
            If Len(strTemp) = 1 Then strTemp = "0" & strTemp
            strHash = strHash & strTemp
        Next intLoop

        Return strHash

    End Function

    Private Sub Button3_Click() Handles B_Lizenz_Link.Click
        'Pfad ändern
        Dim dateilink As String
        ' Typing "lizenz" in the path box shows Crypto1 instead of opening the file dialog.
        If TB_Lizenz_link.Text = "lizenz" Then
            Crypto1.Visible = True
        Else
            Dim pfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            dateilink = pfad & "\Raltedor_Data"
            OpenFileDialog1.Filter = "Cursor Files|*.liz"
            OpenFileDialog1.Title = "Lizenz Datei wählen"
            OpenFileDialog1.InitialDirectory = dateilink

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                dateilink_lizenz = OpenFileDialog1.FileName()
                ' Doubling single quotes keeps a path such as O'Brien inside the SQL string
                ' literal.
                db_command_str = "UPDATE `comport_config` SET `1`='" + dateilink_lizenz.Replace("'", "''") + "' WHERE `Element`='Dateilink'"
                db_aktion(db_command_str, "CC_comport_update", System.EventArgs.Empty)
                ' The path is stored first and then read, so a failed read still leaves the new
                ' path in the table.
                lizenz_einlesen()

            End If
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Datenbank wählen

        Dim dateilink As String
        Dim pfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        dateilink = pfad & "\Raltedor_Data"
        OpenFileDialog1.Filter = "Cursor Files|*.sqlite"
        OpenFileDialog1.Title = "Datenbank-Datei wählen"
        OpenFileDialog1.InitialDirectory = dateilink

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings.Setting_Datenbanklink = OpenFileDialog1.FileName()
            My.Settings.Save()
            ' The "DATA source=" prefix turns the saved file path into a connection string.
            datenbanklink = "DATA source=" + My.Settings.Setting_Datenbanklink
            TextBox6.Text = datenbanklink
        End If
    End Sub

    ''' <summary>
    ''' Joins all lines of the license file with no separators. On error it re-enters Button3_Click,
    ''' which may set a new path and read again, and then returns whatever lizenz_daten holds
    ''' afterwards.
    ''' </summary>
    Private Function lizenz_einlesen() As Object
        lizenz_daten = ""
        Try
            Dim sourceStream As New FileStream(dateilink_lizenz, FileMode.Open)
            Dim readStream As New StreamReader(sourceStream)

            While readStream.Peek <> -1
                lizenz_daten = lizenz_daten + readStream.ReadLine()
            End While
            readStream.Close()
            ' The path box is only updated after the whole file has been read without error.
            TB_Lizenz_link.Text = dateilink_lizenz
        Catch ex As Exception
            MessageBox.Show("Code117 " & ex.Message)
            Button3_Click()
        End Try
        Return lizenz_daten
    End Function

    Function DelSpecCharInDotNet(ByVal strSource As String) As String
        Dim pstrAllowedChars As String
        ' Negated class: any character not in the set, for example "#" or "ä", becomes "?", so
        ' "a#b" gives "a?b".
        pstrAllowedChars = "[^a-zA-Z0-9 .;,_+:<>=/()*-]"
        Return Regex.Replace(strSource, pstrAllowedChars, "?")
    End Function


End Class

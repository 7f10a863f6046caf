' Hashes strings and compares them with two license files, driven by two buttons. lizenz_einlesen
' loads one file into the shared field lizenz_daten, and each click handler must call it before
' reading that field. The first button hashes each number from 0 to 1000, followed by "2022", with
' SHA-256 and lists the numbers whose hash occurs in the first file. The second button hashes the
' first two slash-separated fields of each line of the second file and shows the hashes in
' TextBox1.
Imports System.IO

Public Class Crypto
    Dim streamreader As FileStream
    Dim pfad_Crypto_datei As String = "C:\Users\benutzer\Desktop\Lokale Daten\Software_privat\Beispiel_KSQproduction\Lizenz001\Lizenzen_s.liz"
    Dim pfad_daten_datei As String = "O:\Beispiel\Unterlagen Geräte\Beispiel KSQ\Beispiel_KSQ_12xx\Software\Beispiel_KSQproduction\Lizenz001\Lizenzen_vergeben.liz"
    ''' <summary>
    ''' Holds the text of the file last read by lizenz_einlesen and is reset to empty at the start
    ''' of each read.
    ''' </summary>
    Dim lizenz_daten As String

    ''' <summary>
    ''' Returns the MD5 of the ASCII bytes as 32 uppercase hex characters, two per byte.
    ''' </summary>
    Public Function encryptMD5(Seriennummer As String) As String
        Dim md5Provider As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim sha256Provider As New System.Security.Cryptography.SHA256CryptoServiceProvider

        Dim byteData() As Byte
        Dim hashData() As Byte
        Dim sb As String = ""
        Dim hex As String = ""

        byteData = System.Text.Encoding.ASCII.GetBytes(Seriennummer)
        hashData = md5Provider.ComputeHash(byteData)

        For count As Integer = 0 To hashData.Length - 1
            hex = Conversion.Hex(hashData(count))
            ' Conversion.Hex(10) gives "A", so it is padded to "0A" to keep every byte exactly two
            ' characters wide.
            If Len(hex) = 1 Then hex = "0" & hex
            sb += hex
        Next

        Return sb
    End Function

    ''' <summary>
    ''' Same as encryptMD5 but with SHA-256, giving 64 uppercase hex characters that callers
    ''' lowercase.
    ''' </summary>
    Public Function encrypt_SHA256(Seriennummer As String) As String
        Dim md5Provider As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim sha256Provider As New System.Security.Cryptography.SHA256CryptoServiceProvider

        Dim byteData() As Byte
        Dim hashData() As Byte
        Dim sb As String = ""
        Dim hex As String = ""

        byteData = System.Text.Encoding.ASCII.GetBytes(Seriennummer)
        hashData = sha256Provider.ComputeHash(byteData)

        For count As Integer = 0 To hashData.Length - 1
            hex = Conversion.Hex(hashData(count))
            If Len(hex) = 1 Then hex = "0" & hex
            sb += hex
        Next

        Return sb
    End Function

    Private Sub B_Encrypt_Click(sender As Object, e As EventArgs) Handles B_Encrypt.Click
        Dim array(1000, 3) As String
        Dim liz_leer As String
        Dim doppel As String

        ' Variant 0 joins the lines with no separator, so each hash is found as a substring
        ' anywhere in the file.
        lizenz_einlesen(0)

        For i = 0 To 1000 Step 1
            array(i, 0) = CStr(i)
            ' For example, i = 7 hashes the text "72022".
            array(i, 1) = encrypt_SHA256(i.ToString + "2022").ToLower()

            Try
                ' If reading failed, lizenz_daten is empty and no number matches.
                If lizenz_daten.Contains(array(i, 1)) Then
                    liz_leer = liz_leer + i.ToString + vbNewLine
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(New StackTrace(ex, True).ToString() + vbNewLine + "-/-" + ex.Message)
            End Try
        Next

        MessageBox.Show(doppel)
        MessageBox.Show(liz_leer)
        MessageBox.Show(doppel)
    End Sub

    Public Sub Lizenz_pruefen() Handles B_Code_datei_erzeugen.Click
        Dim array(1000, 3) As String
        Dim alle As String
        Dim liz As String

        lizenz_einlesen(1)


        Try
            ' Variant 1 ends every line with CR LF, so splitting on CR leaves an LF at the start
            ' of the next piece, which the next two steps strip.
            Dim lizenz_line() As String = lizenz_daten.Split(CChar(vbCr))
            Dim kuerzel() As String
            Dim kuerzel_Temp As String
            For i As Integer = 0 To lizenz_line.Length - 1 Step 1
                array(i, 0) = CStr(i)

                lizenz_line(i) = lizenz_line(i).Replace(vbCr, "")
                lizenz_line(i) = lizenz_line(i).Replace(vbLf, "")

                ' A line "AB/12/x" gives kuerzel_Temp "AB12", which is then hashed.
                kuerzel = lizenz_line(i).Split(CChar("/"))
                Try
                    kuerzel_Temp = kuerzel(0) + kuerzel(1)
                    kuerzel_Temp = kuerzel_Temp.Replace("/", "")
                    array(i, 1) = encrypt_SHA256(kuerzel_Temp).ToLower()
                Catch ex As Exception
                    ' A line with fewer than two fields lands here and leaves array(i, 1) empty,
                    ' so the blank piece after the final line break yields an empty entry.
                    kuerzel_Temp = "*"

                End Try

                ' Lines containing "*" add nothing to the output.
                If Not lizenz_line(i).Contains("*") Then
                    liz = liz + array(i, 1) + vbNewLine
                    alle = alle + lizenz_line(i) + vbNewLine
                End If
            Next
        Catch ex As Exception

        End Try

        TextBox1.Text = liz
    End Sub

    Private Function lizenz_einlesen(Variante As Byte)
        lizenz_daten = ""
        Dim a As String
        Try
            Dim datei As FileStream

            Select Case Variante
                Case 0
                    datei = New FileStream(pfad_Crypto_datei, FileMode.Open)
                    Dim reader = New StreamReader(datei)
                    ' Peek returns -1 only at the end of the stream.
                    Do Until reader.Peek = -1
                        a = reader.ReadLine

                        lizenz_daten += a
                    Loop
                    reader.Close()
                Case 1
                    datei = New FileStream(pfad_daten_datei, FileMode.Open)
                    Dim reader = New StreamReader(datei)
                    Do Until reader.Peek = -1
                        a = reader.ReadLine

                        lizenz_daten += a + vbNewLine
                    Loop
                    reader.Close()
            End Select

        Catch ex As Exception
            MessageBox.Show("Code117 " + ex.Message)
        End Try

        ' Callers read the field rather than this return value.
        Return lizenz_daten
    End Function

    Private Sub Lizenz_pruefen(sender As Object, e As EventArgs) Handles B_Code_datei_erzeugen.Click

    End Sub
End Class

Imports System.Data.SQLite
Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' Startet das Programm so, wie My.MyApplication es tut (Standardinstanz von Form1, Load beim
''' Anzeigen), auf einer frischen Datenbank aus raltedor_DB.sql. Meldungsfenster werden vom
''' Meldungs_Timer geschlossen und ihr Text in Meldungen gesammelt.
''' </summary>
Public Module Programm
    ''' <summary>
    ''' Texts of all message boxes the timer has closed since the last Starten, which clears the
    ''' list; tests assert on it.
    ''' </summary>
    Public Meldungen As New List(Of String)
    ''' <summary>
    ''' A WinForms timer ticks on the UI thread only while messages are pumped, that is inside
    ''' Warten or inside the modal loop of a message box or file dialog. That is what lets it close
    ''' those windows while test code is blocked in them.
    ''' </summary>
    Private WithEvents Meldungs_Timer As New Timer With {.Interval = 50}

    Public ReadOnly Property Quellordner As String
        Get
            ' Goes four levels up from the test assembly folder; for example,
            ' <root>/tests/bin/Debug/net48 gives <root>, where the WindowsApplication1 folder with
            ' raltedor_DB.sql is expected.
            Return IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Programm).Assembly.Location), "..", "..", "..", ".."))
        End Get
    End Property

    Public Function Neue_Datenbank() As String
        ' A GUID in N format gives each call its own file in the temp folder, so tests never share
        ' a database.
        Dim pfad As String = IO.Path.Combine(IO.Path.GetTempPath(), "ksq_test_" & Guid.NewGuid().ToString("N") & ".sqlite")
        Using con As New SQLiteConnection("Data Source=" & pfad)
            con.Open()
            ' The whole schema script runs as a single command on the new file.
            Using cmd As New SQLiteCommand(IO.File.ReadAllText(IO.Path.Combine(Quellordner, "WindowsApplication1", "raltedor_DB.sql")), con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return pfad
    End Function

    Public Function Sql(datenbank As String, befehl As String) As Object
        Using con As New SQLiteConnection("Data Source=" & datenbank)
            con.Open()
            Using cmd As New SQLiteCommand(befehl, con)
                ' ExecuteScalar returns the first column of the first row, or Nothing when there
                ' is no row, as after an update.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Function Starten(Optional datenbank As String = Nothing, Optional sprache As Integer = 0) As Form1
        ' Without a path, a new database is created for this start.
        Global.WindowsApplication1.My.MySettings.Default.Setting_Datenbanklink = If(datenbank, Neue_Datenbank())
        Global.WindowsApplication1.My.MySettings.Default.sprache = sprache
        Meldungen.Clear()
        Meldungs_Timer.Start()
        ' Reading the default instance creates a new Form1 when none exists. Show runs its Load,
        ' and the 300 ms wait pumps messages so that startup work can proceed.
        Dim f As Form1 = Global.WindowsApplication1.My.MyProject.Forms.Form1
        f.Show()
        Warten(300)
        Return f
    End Function

    ''' <summary>
    ''' Startet wieder mit den Einstellungen, die das Programm gespeichert hat (von der Platte gelesen).
    ''' </summary>
    Public Function Neustart() As Form1
        Global.WindowsApplication1.My.MySettings.Default.Reload()
        Return Starten(Global.WindowsApplication1.My.MySettings.Default.Setting_Datenbanklink, Global.WindowsApplication1.My.MySettings.Default.sprache)
    End Function

    Public Sub Beenden()
        ' m_Form1 is tested instead of Form1 because reading the Form1 property would create a new
        ' instance.
        If Global.WindowsApplication1.My.MyProject.Forms.m_Form1 IsNot Nothing Then
            Global.WindowsApplication1.My.MyProject.Forms.Form1.Close()
            ' Setting the default instance to Nothing lets the next Starten get a fresh form.
            Global.WindowsApplication1.My.MyProject.Forms.Form1 = Nothing
        End If
        ' Boxes raised while closing are still answered before the timer stops.
        Warten(100)
        Meldungs_Timer.Stop()
    End Sub

    Public Sub Warten(ms As Integer)
        Dim ende As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < ende
    End Sub

    ''' <summary>
    ''' Wartet, bis die Bedingung gilt, höchstens sekunden lang; gibt sie zurück.
    ''' </summary>
    Public Function Warten_auf(bedingung As Func(Of Boolean), Optional sekunden As Integer = 20) As Boolean
        Dim ende As Date = Now.AddSeconds(sekunden)
        ' The condition is evaluated once more after the loop, so the result reflects the state at
        ' the deadline.
        While Not bedingung() AndAlso Now < ende
            Warten(100)
        End While
        Return bedingung()
    End Function

    ''' <summary>
    ''' Pfad, mit dem der Timer den nächsten Datei-Dialog beantwortet; Nothing bricht ihn ab.
    ''' </summary>
    Public Datei As String

    ''' <summary>
    ''' Knopf, mit dem der Timer Meldungen mit Auswahl beantwortet (sonst der erste Knopf).
    ''' </summary>
    Public Antwort As DialogResult = DialogResult.Yes

    Private Sub Meldungen_schliessen() Handles Meldungs_Timer.Tick
        ' ToList takes a snapshot, since clicking a button closes a form and changes OpenForms.
        For Each fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' A visible form with a private owner field is handled as a file dialog, whose buttons
            ' and name box are private fields on the base type of that owner object.
            Dim dialog As FieldInfo = fenster.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
            If dialog IsNot Nothing AndAlso fenster.Visible Then
                Dim d As Object = dialog.GetValue(fenster)
                Dim feld = Function(name As String) d.GetType().BaseType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                If Datei Is Nothing Then
                    CType(feld("cancelButton"), Button).PerformClick()
                Else
                    CType(feld("fileNameComboBox"), ComboBox).Text = Datei
                    CType(feld("openSaveButton"), Button).PerformClick()
                End If
            End If
            ' A form with a private msgbox_text field is handled as a message box, and its text is
            ' recorded before a button is clicked.
            Dim text As FieldInfo = fenster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Meldungen.Add(CStr(text.GetValue(fenster)))
                Dim knoepfe = CType(fenster.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fenster), Button()).Where(Function(b) b IsNot Nothing)
                ' The button whose text equals Antwort's name, for example No, is clicked;
                ' otherwise the first non-empty slot is clicked.
                Dim knopf As Button = If(knoepfe.FirstOrDefault(Function(b) b.Text = Antwort.ToString), knoepfe.First())
                knopf.PerformClick()
            End If
        Next
    End Sub
End Module

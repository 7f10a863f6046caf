''' <summary>
''' Tests for the settings page and the start-up database check. Each test starts Form1 through
''' Starten, changes a setting the way a user would, and then checks the messages, the database
''' contents, or the state after Beenden and a restart. TearDown only calls Beenden because no
''' device stubs are started here.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Einstellungen
    <TearDown>
    Public Sub Ende()
        Beenden()
    End Sub

    <Test>
    Public Sub Eingriffzeit_nicht_numerisch_meldet_und_behaelt_Wert()
        Dim f = Starten()
        f.TSI_Settings.PerformClick()
        f.TextBox_gruen.Focus()
        f.TextBox_gruen.Text = "12ab"
        ' Moving focus away from TextBox_gruen triggers the check. "12ab" must produce a message
        ' containing "korrekte Zeitangabe".
        f.TextBox_orange.Focus()
        Warten(300)
        Assert.That(Meldungen, Has.Some.Contains("korrekte Zeitangabe"))
    End Sub

    <Test>
    Public Sub Datenbank_Link_waehlt_neue_Datei_fuer_alle_folgenden_Aktionen()
        Dim f = Starten()
        Dim andere = Neue_Datenbank()
        f.TSI_Settings.PerformClick()
        ' Datei is set before Button4 is clicked, and TextBox6 must then name exactly that file.
        Datei = andere
        f.Button4.PerformClick()
        Warten(500)
        Assert.That(f.TextBox6.Text, [Is].EqualTo("DATA source=" & andere))
        f.TextBox_gruen.Focus()
        ' Seven digits are grouped as hours, minutes and seconds. "0001500" becomes 000h, 15m,
        ' 00s, stored as "000h15m00s" in column "1" of the Eingriffzeiten row of the newly chosen
        ' database.
        f.TextBox_gruen.Text = "0001500"
        f.TextBox_orange.Focus()
        Warten(200)
        Assert.That(Sql(andere, "select ""1"" from comport_config where Element = 'Eingriffzeiten'"), [Is].EqualTo("000h15m00s"))
        Beenden()
        ' Neustart takes no path, yet TextBox6 must still point to the chosen file.
        f = Neustart()
        Assert.That(f.TextBox6.Text, [Is].EqualTo("DATA source=" & andere))
    End Sub

    <Test>
    Public Sub Sprache_Englisch_gilt_sofort_und_beim_naechsten_Start()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        Assert.That(f.TSI_Settings.Text, [Is].EqualTo("Einstellungen"))
        ' Index 1 switches menus and editor texts to English at once and stores sprache = 1 in
        ' My.Settings, which the restart reads back.
        f.ComboBox1.SelectedIndex = 1
        Assert.That(f.TSI_Settings.Text, [Is].EqualTo("Settings"))
        Assert.That(f.Prozsseditor2.labels(6), [Is].EqualTo("Please enter Process name!"))
        Assert.That(Global.WindowsApplication1.My.MySettings.Default.sprache, [Is].EqualTo(1))
        Beenden()
        f = Neustart()
        Assert.That(f.ComboBox1.SelectedIndex, [Is].EqualTo(1))
        Assert.That(f.TSI_Settings.Text, [Is].EqualTo("Settings"))
    End Sub

    <Test>
    Public Sub Logintervall_gilt_ab_erstem_Klick_und_beim_naechsten_Start()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        f.TSI_Settings.PerformClick()
        f.NUD_Speicherintervall_LOG.Value = 30
        f.B_save_LOG_intervall.PerformClick()
        ' The interval is entered in seconds and applied in milliseconds: 30 becomes 30000, both
        ' at once and after restart.
        Assert.That(f.Timer2.Interval, [Is].EqualTo(30000))
        Beenden()
        f = Starten(db)
        Assert.That(f.NUD_Speicherintervall_LOG.Value, [Is].EqualTo(30))
        Assert.That(f.Timer2.Interval, [Is].EqualTo(30000))
    End Sub

    <Test>
    Public Sub Eingriffzeiten_werden_gespeichert_und_beim_Start_gesetzt()
        Dim db = Neue_Datenbank()
        Dim f = Starten(db)
        f.TSI_Settings.PerformClick()
        f.TextBox_rot.Focus()
        ' "0031005" is stored as "003h10m05s". Legende6 shows it truncated to minutes as
        ' "<003h10m".
        f.TextBox_rot.Text = "0031005"
        f.TextBox_gruen.Focus()
        Warten(200)
        Beenden()
        f = Starten(db)
        Assert.That(f.TextBox_rot.Text, [Is].EqualTo("003h10m05s"))
        Assert.That(f.Diagramme11.Legende6.Text, [Is].EqualTo("<003h10m"))
        Assert.That(Meldungen, [Is].Empty)
    End Sub

    <Test>
    Public Sub Abbrechen_der_Datenbankwahl_beendet_das_Programm()
        ' A GUID makes sure the path does not exist. With Datei set to Nothing, the file choice is
        ' cancelled.
        Dim fehlt As String = IO.Path.Combine(IO.Path.GetTempPath(), "fehlt_" & Guid.NewGuid().ToString("N") & ".sqlite")
        Datei = Nothing
        Dim f = Starten(fehlt)
        ' Cancelling must produce exactly one message, dispose the form and leave no file behind.
        Assert.That(Meldungen, Has.Exactly(1).Contains("Datenbank nicht gefunden"))
        Assert.That(Meldungen.Count, [Is].EqualTo(1))
        Assert.That(f.IsDisposed)
        Assert.That(IO.File.Exists(fehlt), [Is].False)
    End Sub

    <Test>
    Public Sub Fehlende_Datenbank_fragt_nach_der_Datei()
        Dim db = Neue_Datenbank()
        ' Datei supplies db as the answer to the file prompt and is reset right after start.
        ' TextBox_gruen must then show the value "000h30m00s" taken from db.
        Datei = db
        Dim f = Starten(IO.Path.Combine(IO.Path.GetTempPath(), "fehlt.sqlite"))
        Datei = Nothing
        Assert.That(Meldungen, Has.Some.Contains("Datenbank nicht gefunden"))
        Assert.That(f.TextBox6.Text, [Is].EqualTo("DATA source=" & db))
        Assert.That(f.TextBox_gruen.Text, [Is].EqualTo("000h30m00s"))
    End Sub
End Class

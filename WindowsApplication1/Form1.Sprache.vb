Imports System
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.IO
Imports comport3
Imports Prozesseditor
Imports System.Data
Imports System.Windows.Forms.DataVisualization.Charting.Chart
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml.Serialization
Imports System.Data.OleDb
Imports System.Data.SQLite

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches every visible caption and every stored message text between German (0) and English
    ''' (1). The parameter is untyped, so the comparisons below are late-bound. Any other value
    ''' changes no text here. The function has no return value, so callers always get Nothing. A
    ''' caption added to one branch must also be added to the other; otherwise switching language
    ''' leaves it in whichever language was set last.
    ''' </summary>
    Function sprache_einstellen(sprache_var)

        ' This is set before any branch is checked, so the process editor receives the value even
        ' when it is neither 0 nor 1 and nothing else on this form changes.
        Prozsseditor2.sprache_var = sprache_var

        ' The two language blocks are separate Ifs, not Else branches. Only one can match, because
        ' the same value is tested against 0 and 1.
        If (sprache_var = 0) Then
            'Form1
            TSI_Status.Text = "Status"
            ' The five top-level menu captions are set together, so after a switch the navigation
            ' strip shows one language throughout. The English block sets the same five items,
            ' with "Mainview" standing for the status page.
            TSI_Diagramme.Text = "Diagramme"
            TSI_Prozess.Text = "Programme / Aufträge"
            TSI_Com.Text = "Com-Verbindungen"
            TSI_Settings.Text = "Einstellungen"
            'Form1
            B_Fertigungsauftrag_Stromplan.Text = "Programm / Fertigungsauftrag"
            ' Label1 and Label2 form one caption pair: a remaining-time prefix and its unit.
            ' Change them together, because the unit "seconds" lives only in the second label.
            Label1.Text = "Restzeit >:"
            Label2.Text = "in Sekunden"
            GroupBox2.Text = "Einstellungen"
            ' L_Sprache captions the language setting itself, so after a switch the selector's own
            ' label already appears in the newly chosen language.
            L_Sprache.Text = "Sprache"
            B_Lizenz_Link.Text = "Lizenz-Link"
            ' Only the captions of Button4 and B_Lizenz_Link change here. Their click behaviour is
            ' not touched by this function.
            Button4.Text = "Datenbank-Link"
            'Diagramme
            Diagramme11.GroupBox6.Text = "KSQ-aktuell"
            ' The four channel captions use the same channel numbers as the series names in
            ' labels(6) to labels(13) further down: I-1 to I-4 for current and V-1 to V-4 for
            ' voltage.
            Diagramme11.Label_Kanal1.Text = "Kanal 1"
            Diagramme11.Label_Kanal2.Text = "Kanal 2"
            Diagramme11.Label_Kanal3.Text = "Kanal 3"
            Diagramme11.Label_Kanal4.Text = "Kanal 4"
            ' Label58, Label57 and Label2 get the same letters in both branches, so switching
            ' language leaves them unchanged. Any new text for them has to be entered in both
            ' places.
            Diagramme11.Label58.Text = "I"
            Diagramme11.Label57.Text = "V"
            Diagramme11.Label2.Text = "T"
            Diagramme11.GroupBox2.Text = "Ah-Zähler"
            ' The four counter captions are numbered 1 to 4 like the channel captions above, and
            ' Label_AH_summe heads their total. In English they become "Ah-Counter 1" to 4 and
            ' "AH-Sum".
            Diagramme11.Label_AH_Zaehler1.Text = "Ah-Zähler 1"
            Diagramme11.Label_AH_Zaehler2.Text = "Ah-Zähler 2"
            Diagramme11.Label_AH_Zaehler3.Text = "Ah-Zähler 3"
            Diagramme11.Label_AH_Zaehler4.Text = "Ah-Zähler 4"
            Diagramme11.Label_AH_summe.Text = "AH-Summe"
            Diagramme11.GroupBox5.Text = "KSQ-Überwachung"
            ' From Label_Stromausfall to Label_Schaltregler, each monitor caption names one status
            ' field. Their English counterparts follow in the same order, so comparing both blocks
            ' line by line shows which translation belongs to which label.
            Diagramme11.Label_Stromausfall.Text = "Stromausfall?"
            Diagramme11.Label_Beeper.Text = "Beeper"
            Diagramme11.Label_Schutzpotenzial.Text = "Schutzpotenzial"
            Diagramme11.Label_Steuerung.Text = "Betriebsart"
            Diagramme11.Label_Spannungslimit.Text = "Spannungslimit"
            Diagramme11.Label_Temperatur.Text = "Temperatur"
            Diagramme11.Label_Schaltregler.Text = "Schaltregler. Vol."
            Diagramme11.Label4.Text = "Auftrag"
            'Diagramme
            labels(0) = "Zeit in Minuten"
            ' Together with labels(0) above, indices 0 to 3 are axis titles for four time scales,
            ' from minutes at index 0 to months at index 3. A reader that picks a scale by index
            ' gets the matching text only while this order is the same in both branches.
            labels(1) = "Zeit in Stunden"
            labels(2) = "Zeit in Tagen"
            labels(3) = "Zeit in Monaten"
            ' labels(4) and labels(5) are the two value-axis titles, current in milliamperes and
            ' voltage in volts. The unit is part of the string, so the text has to change if the
            ' plotted unit changes.
            labels(4) = "Strom in mA"
            labels(5) = "Spannung in Volt"
            ' Indices 6 to 13 follow a fixed pattern: index 5 + n is the current of channel n, and
            ' index 9 + n is its voltage. For channel 3 that gives I-3 at index 8 and V-3 at index
            ' 12. These names read the same in both languages.
            labels(6) = "I-1"
            labels(7) = "I-2"
            labels(8) = "I-3"
            labels(9) = "I-4"
            labels(10) = "V-1"
            labels(11) = "V-2"
            labels(12) = "V-3"
            labels(13) = "V-4"
            ' labels(14) keeps the word "Legende" in both branches, so the legend title does not
            ' change on a switch.
            labels(14) = "Legende"
            ' Indices 15 to 23 are short state words: not connected, open line, voltage limit,
            ' channel off, timer off, loading, done, empty and waiting. English keeps this order;
            ' for example, index 17 becomes "Overvoltage" where German says "Spannungslimit".
            labels(15) = "NC"
            labels(16) = "Leitungsbruch"
            labels(17) = "Spannungslimit"
            labels(18) = "Kanal aus"
            labels(19) = "Timer aus"
            labels(20) = "Loading"
            labels(21) = "Fertig"
            labels(22) = "Leer"
            labels(23) = "Wartet"
            ' labels(24) and labels(25) are two alternative notices for how a unit is driven:
            ' manually or through analog inputs. Both send the operator to the port settings and
            ' contain a vbCrLf, so each spans two lines.
            labels(24) = "Unit wird manuell gesteuert" & vbCrLf & "ändern in Comport-Einstellungen"
            labels(25) = "Unit wird mit Analogeingängen gesteuer" & vbCrLf & "t ändern in Comport-Einstellungen"

            ' labels(26) and labels(27) are time-entry messages. Index 26 rejects a time larger
            ' than the one before it, and index 27 rejects input that does not match the
            ' hours-minutes-seconds pattern quoted in it.
            labels(26) = "Zeit darf nicht größer als Vorgängerzeit sein !"
            ' Worked example of the format quoted here: 123h44m55s is 123 hours, 44 minutes and 55
            ' seconds. The hour field has three digits, which matches the 999h upper limit quoted
            ' in Prozsseditor2.labels(15).
            labels(27) = "Feld enthält keine korrekte Zeitangabe!" & vbCr & "Gültige Fomate: 123h44m55s" & vbCr & "001h23m00s  oder   000h01m00s"
            labels(28) = "Keine gültige Lizenz " & vbCr & " Bitte kontaktieren Sie info@plating-support.example"
            ' Indices 29 and 30 pair a question with a short heading for deleting a running
            ' production program, and 32 and 33 do the same for changing one. Keep each pair
            ' adjacent when adding texts.
            labels(29) = "Produktionsprogramm in aktivem Betrieb. Soll das Produktionsprogramm am Gerät gelöscht werden?"
            labels(30) = "Löschen Produktionsprogramm"
            ' labels(31) reports a failed datalog export when no storage folder is set.
            ' Imort_export1.labels(3) further down carries a related message for the export panel,
            ' so a wording change may need to touch both.
            labels(31) = "Datenlog konnte nicht exportiert werden, bitte legen Sie zuerst in den Einstellungen einen Speicherort für die Datenlogfiles fest!"
            labels(32) = "Produktionsprogramm in aktivem Betrieb. Soll das Produktionsprogramm am Gerät geändert werden?"
            labels(33) = "Ändere Produktionsprogramm"
            ' Indices 34 to 37 hold the open-line message per channel: channel n uses index 33 +
            ' n, so channel 1 is 34 and channel 4 is 37.
            labels(34) = "Leitungsbruch Kanal1"
            labels(35) = "Leitungsbruch Kanal2"
            labels(36) = "Leitungsbruch Kanal3"
            labels(37) = "Leitungsbruch Kanal4"
            ' labels(38) is the highest index of the form's own labels array written in either
            ' branch, so that array must hold at least 39 entries.
            labels(38) = "Fehler Hauptspannungsquelle"

            ' From here on, captions go into the process editor control Prozsseditor2 through
            ' typed members. A name that does not exist on that control stops the build, unlike
            ' the late-bound Object arrays further down.
            Prozsseditor2.GroupBox1.Text = "Prozess Editor"
            Prozsseditor2.Button5.Text = "Programm / Fertigungsauftrag"
            Prozsseditor2.B_Prozess_anlegen_uebergeben.Text = "Übergabe / Designer"
            ' B_barcode_laden is captioned as a work-order search in German and simply "Search" in
            ' English.
            Prozsseditor2.B_barcode_laden.Text = "FA Suchen"
            ' Group and button captions of the process editor. Each one written here needs a
            ' matching line in the English block.
            Prozsseditor2.GroupBox2.Text = "Stromplan verwalten"
            ' GB_Stromplan frames the loaded plan. B_load, Button3, B_senden and B_Save are its
            ' load, delete, transmit and save buttons, and their English captions keep the same
            ' roles.
            Prozsseditor2.GB_Stromplan.Text = "Geladener Stromplan"
            Prozsseditor2.B_load.Text = "Programm Laden"
            Prozsseditor2.Button3.Text = "Löschen"
            Prozsseditor2.B_senden.Text = "Program Übertragen"
            Prozsseditor2.B_Save.Text = "Speichern"
            Prozsseditor2.L_ende_start_jetzt.Text = "Programmende Start jetzt"
            Prozsseditor2.L_Stromplan.Text = "Programm"
            Prozsseditor2.L_Anzahl_Schritte.Text = "Schritte"
            ' L_AH_dm2 keeps "AH*dm²" in both languages. The superscript two is a literal
            ' character in the source, so the file must stay in an encoding that can hold it.
            Prozsseditor2.L_AH_dm2.Text = "AH*dm²"
            Prozsseditor2.L_Fertigungsauftrag.Text = "Fertigungsauftrag"
            Prozsseditor2.L_Schichtdicke.Text = "Schichtdicke"
            Prozsseditor2.L_Dauer.Text = "Dauer"
            Prozsseditor2.L_Flaeche_in_dm2.Text = "Fläche in dm²"
            ' L_Startzeitvorwahl and messageboxtext(10) and (11) both refer to a preset start
            ' time. The English branch words this as "Time Pre-Set" and "Preset Time".
            Prozsseditor2.L_Startzeitvorwahl.Text = "Startzeitvorwahl"
            Prozsseditor2.L_Ruhepotenzial.Text = "Schutzpotenzial A*dm²"
            ' L_Wiederholungen captions the number of automatic restarts; in English it reads "Nr.
            ' Auto-Restart".
            Prozsseditor2.L_Wiederholungen.Text = "Anz. Auto-Restart"

            ' The master-data and work-order group boxes frame the record fields that follow, from
            ' customer down to used quantity.
            Prozsseditor2.GB_Stammdaten.Text = "Stammdaten"
            Prozsseditor2.GB_Fertigungsauftrag.Text = "Fertigungsaufträge"

            ' These ten captions describe one work-order record: customer, two material numbers,
            ' short text, target workplace, operation number, personnel number, and planned,
            ' actual and used quantity. English sets the same ten controls in the same order.
            Prozsseditor2.KSQ_P_L_Kunde.Text = "Kunde"
            Prozsseditor2.KSQ_P_L_Materialnummer_1.Text = "Materialnummer 1"
            Prozsseditor2.KSQ_P_L_Materialnummer_2.Text = "Materialnummer 2"
            Prozsseditor2.KSQ_P_L_Kurztext.Text = "Kurztext"
            Prozsseditor2.KSQ_P_L_Sollarbeitsplatz.Text = "Sollarbeitsplatz"
            Prozsseditor2.KSQ_P_L_Arbeitsgangnummer.Text = "Arbeitsgangnummer"
            Prozsseditor2.KSQ_P_L_Personalnummer.Text = "Personalnummer"
            Prozsseditor2.KSQ_P_L_Sollmenge.Text = "Planmenge"
            Prozsseditor2.KSQ_P_L_Istmenge.Text = "Istmenge"
            Prozsseditor2.KSQ_P_L_Einsatzmenge.Text = "Einsatzmenge"

            ' B_Save gets the same "Speichern" it was given a few lines earlier, so this
            ' assignment leaves the caption as it was. A new wording for it has to go into both
            ' assignments.
            Prozsseditor2.B_Save.Text = "Speichern"

            ' The protection-potential group and its value label use current density in amperes
            ' per square decimetre. The pre-nickel, cover and embedding fields below use the same
            ' unit.
            Prozsseditor2.KSQ_p_GB_Schutzpotenzial.Text = "Schutzpotenzial"
            Prozsseditor2.KSQ_P_L_Schutzpotenzial_Wert.Text = "Strom in A*dm²"

            ' These six short names are read by position. Index 5 is the text for "no program",
            ' and the English branch keeps the same order.
            p_positiV_Bezeichnungen_labels(0) = "Schutzpot."
            ' Indices 0 to 4 follow the phase order: protection, pre-nickel, end of pre-nickel,
            ' embedding and end of embedding. The English branch writes its names at the same
            ' indices.
            p_positiV_Bezeichnungen_labels(1) = "Vornickel"
            p_positiV_Bezeichnungen_labels(2) = "Vor.Ende."
            p_positiV_Bezeichnungen_labels(3) = "Einbetten"
            p_positiV_Bezeichnungen_labels(4) = "End. Einbett."
            p_positiV_Bezeichnungen_labels(5) = "kein Programm."

            ' Only the caption of B_Unterlagen is set here; in English it reads as a link to more
            ' information and documents.
            B_Unterlagen.Text = "Link zu Dokumentation / Unterlagen"

            ' Pre-nickel captions: target current density, target duration, density after
            ' completion, a checkbox that takes the density from the protection potential, and an
            ' autostart option with its delay in seconds.
            Prozsseditor2.KSQ_p_GB_Vornickel.Text = "Vornickel"
            Prozsseditor2.KSQ_P_L_Stromdichte_Soll.Text = "Stromdichte bei Vornickel In A*dm²"
            Prozsseditor2.KSQ_P_L_Vornickel_Dauer_Soll.Text = "Vorgabezeit Vornickel"
            Prozsseditor2.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.Text = "Stromdichte nach Abschluss In A*dm²"
            Prozsseditor2.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.Text = "Stromdichte aus Schutzpotenzial"
            Prozsseditor2.KSQ_P_L_Vornickel_Autostart.Text = "Vornickeln automatisch Starten"
            Prozsseditor2.KSQ_P_L_Vornickel_Autostartverzöreung.Text = "Autostartverzögerung In s"


            ' The arrays are typed As Object, so .text is resolved at run time. A misspelled or
            ' missing property compiles fine and only fails when this line runs.
            Dim belegen1_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial}
            ' Seven texts go to seven controls. Index 0, the group title, is the only entry that
            ' differs between the four cover groups. The embedding group also differs in its
            ' current and time captions at indices 1 and 2.
            Dim belegen1_texte() As String = {"Belegen Seite 1",
                                          "Stromdichte bei Belegen In A*dm²", "Vorgabezeit Belegen", "Anzahl Wiederholungen soll", "Anzahl Belegenseiten", "Stromdichte nach Abschluss In A*dm²", "Stromdichte aus Schutzpotenzial"}
            ' The loop is bounded by the controls array. The matching text array must have the
            ' same length and order, otherwise the wrong caption lands on a control or the index
            ' runs past the end of the texts.
            For j = 0 To belegen1_controls.Length - 1
                ' No error handling surrounds these loops. An exception from one late-bound
                ' assignment ends the function at that point and leaves every later caption in the
                ' previous language.
                belegen1_controls(j).text = belegen1_texte(j)
            Next

            ' KSQ_p_L_Anzahl_Belegenseiten is listed in every group, so it is written five times
            ' and the last loop wins. Its text must stay identical in all five text arrays, or the
            ' label shows whichever group ran last.
            Dim belegen2_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen1, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll1, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll1, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll1,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1}
            ' Cover groups two to four use the controls with suffix 1, 2 and 3, while their titles
            ' say side 2, 3 and 4. The control suffix is always one below the displayed side
            ' number.
            Dim belegen2_texte() As String = {"Belegen Seite 2",
                                          "Stromdichte bei Belegen In A*dm²", "Vorgabezeit Belegen", "Anzahl Wiederholungen soll", "Anzahl Belegenseiten", "Stromdichte nach Abschluss In A*dm²", "Stromdichte aus Schutzpotenzial"}
            For j = 0 To belegen2_controls.Length - 1
                belegen2_controls(j).text = belegen2_texte(j)
            Next


            ' Cover side 3 uses the controls ending in 2, following the one-below rule.
            Dim belegen3_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen2, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll2, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll2, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll2,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2}
            Dim belegen3_texte() As String = {"Belegen Seite 3",
                                          "Stromdichte bei Belegen In A*dm²", "Vorgabezeit Belegen", "Anzahl Wiederholungen soll", "Anzahl Belegenseiten", "Stromdichte nach Abschluss In A*dm²", "Stromdichte aus Schutzpotenzial"}
            For j = 0 To belegen3_controls.Length - 1
                belegen3_controls(j).text = belegen3_texte(j)
            Next

            ' Cover side 4 uses the controls ending in 3, the last numbered cover group.
            Dim belegen4_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen3, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll3, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll3, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll3,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3}
            Dim belegen4_texte() As String = {"Belegen Seite 4",
                                          "Stromdichte bei Belegen In A*dm²", "Vorgabezeit Belegen", "Anzahl Wiederholungen soll", "Anzahl Belegenseiten", "Stromdichte nach Abschluss In A*dm²", "Stromdichte aus Schutzpotenzial"}
            For j = 0 To belegen4_controls.Length - 1
                belegen4_controls(j).text = belegen4_texte(j)
            Next

            ' The embedding list puts KSQ_P_L_Belegen_Wiederholungen_soll3 at index 3, the same
            ' control the cover side 4 list holds there. Both lists give it "Anzahl Wiederholungen
            ' soll", so its caption is the same whichever loop runs last.
            Dim einbetten_controls() As Object = {Prozsseditor2.KSQ_p_GB_Einbetten, Prozsseditor2.KSQ_P_L_Einbetten_Strom_soll, Prozsseditor2.KSQ_P_L_Einbetten_Zeit_soll, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll3,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss, Prozsseditor2.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial}
            Dim einbetten_texte() As String = {"Einbetten",
                                          "Stromdichte bei Einbetten In A*dm²", "Vorgabezeit Einbetten", "Anzahl Wiederholungen soll", "Anzahl Belegenseiten", "Stromdichte nach Abschluss In A*dm²", "Stromdichte aus Schutzpotenzial"}
            For j = 0 To einbetten_controls.Length - 1
                einbetten_controls(j).text = einbetten_texte(j)
            Next

            Dim einzel_uebersichten() As Einzeluebersicht.Einzeluebersicht = {Einzeluebersicht1, Einzeluebersicht2, Einzeluebersicht3, Einzeluebersicht4, Einzeluebersicht5, Einzeluebersicht6, Einzeluebersicht7, Einzeluebersicht8, Einzeluebersicht9, Einzeluebersicht10, Einzeluebersicht11, Einzeluebersicht12, Einzeluebersicht13, Einzeluebersicht14, Einzeluebersicht15, Einzeluebersicht16, Einzeluebersicht17, Einzeluebersicht18, Einzeluebersicht19, Einzeluebersicht20, Einzeluebersicht21, Einzeluebersicht22, Einzeluebersicht23, Einzeluebersicht24}


            ' Each two-element array holds paired captions: einzelstatus_label7 gives step and
            ' remaining time, and einzelstatus_label11 gives program and work order. Both branches
            ' fill indices 0 and 1.
            einzelstatus_label7(0) = "Schritt"
            einzelstatus_label7(1) = "Restzeit"
            einzelstatus_label11(0) = "Programm"
            einzelstatus_label11(1) = "Fertigungsauftrag"

            ' There are 24 unit panels and 16 step controls. The loops below use the fixed bounds
            ' 23 and 15, so they must change together with these arrays.
            Dim Units() As Prozesseditor.Unit = {Prozsseditor2.Unit1, Prozsseditor2.Unit2, Prozsseditor2.Unit3, Prozsseditor2.Unit4, Prozsseditor2.Unit5, Prozsseditor2.Unit6, Prozsseditor2.Unit7, Prozsseditor2.Unit8, Prozsseditor2.Unit9, Prozsseditor2.Unit10, Prozsseditor2.Unit11, Prozsseditor2.Unit12, Prozsseditor2.Unit13, Prozsseditor2.Unit14, Prozsseditor2.Unit15, Prozsseditor2.Unit16, Prozsseditor2.Unit17, Prozsseditor2.Unit18, Prozsseditor2.Unit19, Prozsseditor2.Unit20, Prozsseditor2.Unit21, Prozsseditor2.Unit22, Prozsseditor2.Unit23, Prozsseditor2.Unit24}

            Dim steps() As Prozesseditor.UserControl1 = {Prozsseditor2.UserControl11, Prozsseditor2.UserControl12, Prozsseditor2.UserControl13, Prozsseditor2.UserControl14, Prozsseditor2.UserControl15, Prozsseditor2.UserControl16, Prozsseditor2.UserControl17, Prozsseditor2.UserControl18, Prozsseditor2.UserControl19, Prozsseditor2.UserControl110, Prozsseditor2.UserControl111, Prozsseditor2.UserControl112, Prozsseditor2.UserControl113, Prozsseditor2.UserControl114, Prozsseditor2.UserControl115, Prozsseditor2.UserControl116}

            ' The bound 23 covers exactly the 24 entries listed in Units.
            For k = 0 To 23
                ' Each of the 24 unit panels in the editor gets the same two captions, so the
                ' panels differ in their data, not in their labels.
                Units(k).Label1.Text = "Stromplan"
                Units(k).Label2.Text = "Fertigungsauftrag"
            Next

            ' The bound 15 covers exactly the 16 step controls listed in steps.
            For k = 0 To 15

                ' The step captions depend on the mode radio buttons at the moment this runs.
                ' Switching between current-density and voltage mode later does not relabel the
                ' steps unless this function runs again. If neither button is checked, the sixteen
                ' step controls keep whatever captions they already had.
                If (Prozsseditor2.RB_negativ.Checked = True) Then
                    ' If both mode checks were true, the voltage block below would run second and
                    ' overwrite these captions. Its text would win for all sixteen steps.
                    steps(k).GroupBox1.Text = "Schritt"
                    steps(k).Rampe.Text = "Rampe"
                    steps(k).Label1.Text = "Adm² Start"
                    steps(k).Label2.Text = "Bearbeitungszeit"
                    steps(k).Label3.Text = "Adm² Ende"
                    ' This function also changes layout, not only text. The maximum-current box is
                    ' hidden in current-density mode and shown in voltage mode. Its label gets a caption
                    ' only in voltage mode.
                    steps(k).TB_Strom_maximum.Visible = False

                End If
                If (Prozsseditor2.RB_Spannung.Checked = True) Then
                    steps(k).GroupBox1.Text = "Schritt"
                    steps(k).Rampe.Text = "Rampe"
                    steps(k).Label1.Text = "Volt Start"
                    steps(k).Label2.Text = "Bearbeitungszeit"
                    steps(k).Label3.Text = "Volt Ende"
                    steps(k).TB_Strom_maximum.Visible = True
                    steps(k).L_Strom_maximum.Text = "Stromlimit"
                End If
            Next

            ' 24 port controls and 4 HMI terminal ports. The loops below use the fixed bounds 23
            ' and 3.
            Dim Ports() As comport3.cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}

            ' Terminals holds the four HMI display ports. It is filled here and used in the
            ' terminal loop that follows the port loop.
            Dim Terminals() As Display_Com_Port = {Display_Com_Port1, Display_Com_Port2, Display_Com_Port3, Display_Com_Port4}

            ' Only indices 0 to 4 and 10 of the update texts are written. Any other index keeps
            ' whatever it held before this call.
            Bootloader1.Softwareversion_text(0) = "Update abgebrochen"
            ' Softwareversion_text(n) is the short status and Messagebox_text(n) the longer
            ' explanation for the same outcome n. The outcomes are: 0 user abort, 1 no connection,
            ' 2 abort in the start sequence, 3 abort during the update, 4 instructions before
            ' starting and 10 success.
            Bootloader1.Messagebox_text(0) = "Update wurde durch Nutzer abgebrochen. Gerät so nicht betriebsbereit. Update bitte erneut durchführen."
            Bootloader1.Softwareversion_text(1) = "Abbruch - keine Verbindung"
            ' Outcomes 1 and 2 share the same long text; only their short status differs, so the
            ' status word is what tells them apart.
            Bootloader1.Messagebox_text(1) = "Update konnte nicht gestartet werden. Bitte schließen Sie die Stromquelle an denComport an, die upgedatet werden soll. Starten Sie einen neuen Updateversuch."
            Bootloader1.Softwareversion_text(2) = "Abbruch in Startsequenz"
            Bootloader1.Messagebox_text(2) = "Update konnte nicht gestartet werden. Bitte schließen Sie die Stromquelle an denComport an, die upgedatet werden soll. Starten Sie einen neuen Updateversuch."
            Bootloader1.Softwareversion_text(3) = "Abbruch bei Update"
            Bootloader1.Messagebox_text(3) = "Update konnte nicht abgeschlossen werden. Bitte schließen Sie die Stromquelle an denComport an, die upgedatet werden soll. Starten Sie einen neuen Updateversuch."
            Bootloader1.Softwareversion_text(4) = "Update Starten"
            ' The four numbered steps are shown to the operator in this order. Keep the numbering
            ' and order the same wherever this instruction is repeated for the ports.
            Bootloader1.Messagebox_text(4) = "!! ABLAUF UPDATE Prozess !!" & vbCrLf & vbCrLf _
                                   & "1 - Stromquelle mit dem COM-Port Kabel verbinden." & vbCrLf & vbCrLf _
                                   & "2 - AUSSCHALTEN der Stromquelle " & vbCrLf & vbCrLf _
                                   & "3 - Start der Update Sequenz " & vbCrLf & vbCrLf _
                                   & "4 - EINSCHALTEN der Stromquelle "

            ' Success is kept at index 10, apart from the failure outcomes at 0 to 3 and the
            ' instruction at 4.
            Bootloader1.Softwareversion_text(10) = "Update erfolgreich ageschlossen"
            Bootloader1.Messagebox_text(10) = "Update erfolgreich ageschlossen dieses Fenster kann geschlossen werden"

            ' Every port gets its own copy of the same texts. A text changed here must be changed
            ' for all 24 ports, which this loop does.
            For i = 0 To 23
                ' For indices 0 to 3 and 10, the port texts repeat the Bootloader1 texts word for
                ' word. Index 4 is where the two sets differ.
                Ports(i).Softwareversion_text(0) = "Update abgebrochen"
                Ports(i).Messagebox_text(0) = "Update wurde durch Nutzer abgebrochen. Gerät so nicht betriebsbereit. Update bitte erneut durchführen."
                Ports(i).Softwareversion_text(1) = "Abbruch - keine Verbindung"
                Ports(i).Messagebox_text(1) = "Update konnte nicht gestartet werden. Bitte schließen Sie die Stromquelle an denComport an, die upgedatet werden soll. Starten Sie einen neuen Updateversuch."
                Ports(i).Softwareversion_text(2) = "Abbruch in Startsequenz"
                Ports(i).Messagebox_text(2) = "Update konnte nicht gestartet werden. Bitte schließen Sie die Stromquelle an denComport an, die upgedatet werden soll. Starten Sie einen neuen Updateversuch."
                Ports(i).Softwareversion_text(3) = "Abbruch bei Update"
                Ports(i).Messagebox_text(3) = "Update konnte nicht abgeschlossen werden. Bitte schließen Sie die Stromquelle an denComport an, die upgedatet werden soll. Starten Sie einen neuen Updateversuch."
                ' In the port copy, the short text at index 4 tells the operator to switch the
                ' device off and on again, matching steps 2 and 4 of the instruction that follows.
                Ports(i).Softwareversion_text(4) = "Gerät Ausschalten und Anschalten"
                ' The port version differs from the one above in step 3: the sequence is started
                ' with the OK button, and it says the update begins once the device is switched on
                ' again.
                Ports(i).Messagebox_text(4) = "!! ABLAUF UPDATE Prozess !!" & vbCrLf & vbCrLf _
                                              & "1 - Stromquelle mit dem COM-Port Kabel verbinden." & vbCrLf & vbCrLf _
                                              & "2 - AUSSCHALTEN der Stromquelle " & vbCrLf & vbCrLf _
                                              & "3 - Mit Button !! OK !! Update Sequenz starten" & vbCrLf & vbCrLf _
                                              & "4 - EINSCHALTEN der Stromquelle - UPDATE startet "
                ' The success texts at index 10 match Bootloader1's exactly, so a wording change
                ' belongs in both places.
                Ports(i).Softwareversion_text(10) = "Update erfolgreich ageschlossen"
                Ports(i).Messagebox_text(10) = "Update erfolgreich ageschlossen dieses Fenster kann geschlossen werden"
                ' Ports(i).labels indices 0 to 14 are written, so each port's array must have at
                ' least 15 slots.
                Ports(i).Label4.Text = "Bezeichnung"
                ' Indices 0 to 3 are connection outcomes: closed by the user, data received, no
                ' data, and port unavailable. Index 3 uses vbCr to break into three lines.
                Ports(i).labels(0) = "Verbindung wurde durch Benutzer geschlossen."
                Ports(i).labels(1) = "Daten empfangen i.O."
                Ports(i).labels(2) = "Keine Daten empfangen"
                Ports(i).labels(3) = "Com-Port nicht zur Verfügung." & vbCr & "Keine Daten gesendet." & vbCr & "Bitte Verbindung und Baudrate prüfen und neu verbinden. "
                ' labels(4) warns about special characters or blanks in a program name, and its
                ' second line says the program is still handed over. messageboxtext(37) lists the
                ' permitted characters.
                Ports(i).labels(4) = "Keine Sonderzeichen oder Leerstellen In Programmbezeichnung zulässig" & vbCrLf & "Programm wird übergeben."
                ' labels(5) ends with a space, so any text placed directly after it stays
                ' separated.
                Ports(i).labels(5) = "Löschen Kanal "
                Ports(i).labels(6) = "Keine gültige Lizenz - info@plating-support.example"
                ' labels(7) and labels(8) belong to the firmware update prompt: 7 is the question
                ' naming the OK and cancel choices, and 8 reads as its heading.
                Ports(i).labels(7) = "!! Um den Firmware Update zu starten drücken Sie <OK> - Um Abzubrechen drüchem Sie <Abbrechen> !!"
                Ports(i).labels(8) = "KSQ Update Manager"
                Ports(i).labels(9) = "Keine COM-Verbindung zur KSQ-Unit geöffnet - bitte Starten Sie zuerst eine COM-Verbindung ! "
                ' Indices 9 and 10 are written again on the next two lines with identical strings.
                ' A change to either text has to be made in both assignments, since the later one
                ' decides.
                Ports(i).labels(10) = "Datenformat nicht vollständig!"
                Ports(i).labels(9) = "Keine COM-Verbindung zur KSQ-Unit geöffnet - bitte Starten Sie zuerst eine COM-Verbindung ! "
                Ports(i).labels(10) = "Datenformat nicht vollständig!"
                ' labels(11) and labels(12) pair a question about switching the rectifier mode
                ' with its heading. The question warns that current orders on the rectifier are
                ' overwritten, and Prozsseditor2.labels(27) and (28) carry a related warning in
                ' the editor.
                Ports(i).labels(11) = "Soll der Betriebsmodus Gleichrichter umgestellt werden?" & vbCrLf & "Achtung - aktuelle Aufträge an Gleichrichter werden überschrieben"
                Ports(i).labels(12) = "Betriebsmodus Gleichrichter"
                Ports(i).labels(13) = ""
                Ports(i).labels(14) = ""
            Next

            ' The terminal ports share the same message indices 0 to 10 as the rectifier ports.
            ' Indices 11 to 13 carry terminal-specific messages.
            For i = 0 To 3
                ' L_Verbundene_Gerate captions the list of connected HMI units on each of the four
                ' terminal ports.
                Terminals(i).L_Verbundene_Gerate.Text = "Verbundene HMI-Units"
                ' Terminal texts 0 to 10 are the same strings as the port texts at the same index.
                ' A wording change therefore belongs in both loops and in both language branches,
                ' four places in all.
                Terminals(i).labels(0) = "Verbindung wurde durch Benutzer geschlossen."
                Terminals(i).labels(1) = "Daten empfangen i.O."
                Terminals(i).labels(2) = "Keine Daten empfangen"
                Terminals(i).labels(3) = "Com-Port nicht zur Verfügung." & vbCr & "Keine Daten gesendet." & vbCr & "Bitte Verbindung und Baudrate prüfen und neu verbinden. "
                Terminals(i).labels(4) = "Keine Sonderzeichen oder Leerstellen In Programmbezeichnung zulässig" & vbCrLf & "Programm wird übergeben."
                Terminals(i).labels(5) = "Löschen Kanal "
                Terminals(i).labels(6) = "Keine gültige Lizenz - info@plating-support.example"
                Terminals(i).labels(7) = "!! Um den Firmware Update zu starten drücken Sie <OK> - Um Abzubrechen drüchem Sie <Abbrechen> !!"
                Terminals(i).labels(8) = "KSQ Update Manager"
                Terminals(i).labels(9) = "Keine COM-Verbindung zur KSQ-Unit geöffnet - bitte Starten Sie zuerst eine COM-Verbindung ! "
                Terminals(i).labels(10) = "Datenformat nicht vollständig!"
                ' The 24-unit limit in this message matches the 24 Units and 24 Ports handled in
                ' this function. It is text only; nothing here counts HMI units.
                Terminals(i).labels(11) = "Es wurden mehr als 24 HMI-Units gefunden. Bitte reduzieren Sie die maximale Anzahl von HMI-Units auf 24 Geräte pro Galvanikgleichrichterlinie !"
                ' labels(12) and labels(13) pair a heading with a confirmation question for the
                ' HMI search. The question warns that existing assignments are deleted.
                Terminals(i).labels(12) = "Nach angeschlossenen HMI-Terminals suchen"
                Terminals(i).labels(13) = "Wollen Sie einen Suchlauf nach den am Port angeschlossenen HMI-Terminals starten?" & vbCrLf & "Achtung alle aktuell zugeordneten HMI-Einheiten werden gelöscht !"

            Next


            ' messageboxtext indices 0 to 39 are written. Each index keeps one meaning in both
            ' branches.
            messageboxtext(0) = "Bitte wählen Sie Ihre raltedor_DB_XXX.sqlite Datenbank!"
            ' messageboxtext(0), (1) and (4) cover a database that is missing or cannot be opened.
            ' Indices (2), (3) and (6) cover the licence file and its location.
            messageboxtext(1) = "Datenbank nicht gefunden!"
            messageboxtext(2) = "Bitte Speicherort Lizenzdatei angeben !!"
            messageboxtext(3) = "Speicherort Lizenzdatei"
            messageboxtext(4) = "Datenbank konnte nicht geöffnet werden! Wählen Sie die Datenbank aus ! "
            ' messageboxtext(5) asks for a value in seconds given as a number.
            messageboxtext(5) = "Bitte geben Sie den Wert In Sekunden als Zahl ein!"
            messageboxtext(6) = "Keine Lizenzen eingelesen - bitte Datei öffnen."
            ' Indices 7, 8 and 14 are naming and saving prompts that come before a plan or work
            ' order is passed on.
            messageboxtext(7) = "Bitte geben Sie dem Stromplan eine Bezeichnung und speichern Sie diesen vor der Übergabe an Ihre KSQ-Einheit"
            messageboxtext(8) = "Fertigungsauftrag hat keine Bezeichnung"
            ' Indices 9, 12 and 13 cover the coating area: 9 when no value is given, 12 when the
            ' value is outside the quoted range, and 13 when it is not a number.
            messageboxtext(9) = "Bitte geben Sie einen Wert für die Beschichtungsfläche vor!"
            ' messageboxtext(10) and (11) pair a notice with its heading for a process that starts
            ' with the preset time.
            messageboxtext(10) = "!! Der Prozess wird mit Vorwahlzeit begonnen!! "
            messageboxtext(11) = "Vorwahlzeit"
            ' The area bounds quoted here, 0.001 to 1000 dm², are message text only. Nothing in
            ' this function checks an area.
            messageboxtext(12) = "! Bitte Fläche zwischen min 0, 001 und max 1000 dm² eingeben !"
            messageboxtext(13) = "Bitte einen Zahlenwert für Beschichtungsfläche vorgeben!"
            messageboxtext(14) = "Bitte speichern Sie den Stromplan vor der Übergabe an Ihre KSQ-Einheit"
            ' Entries 15 to 17 and 20 to 22 begin or end with spaces and read as sentence pieces.
            ' When translating, keep those spaces so the joined message stays readable.
            messageboxtext(15) = "Zulässiger Maximalstrom für einen Kanal an Unit-Nr.:  "
            ' Index 16 repeats as 21 and 17 repeats as 22, while 15 and 20 differ: one is the
            ' current limit and the other the protection-potential current limit. The two messages
            ' therefore share the same middle and tail.
            messageboxtext(16) = "wurde bei Prozessschritt: "
            messageboxtext(17) = " überschritten"
            ' messageboxtext(18) asks whether a still active current program should be
            ' overwritten, and (19) serves as its heading.
            messageboxtext(18) = "Stromprogramm ist noch aktiv - soll es überschrieben werden?"
            messageboxtext(19) = "Stromprogramm aktiv !!"
            messageboxtext(20) = "Zulässiger Schutzpotenzialstrom für einen Kanal an Unit-Nr.:  "
            messageboxtext(21) = "wurde bei Prozessschritt: "
            messageboxtext(22) = " überschritten"
            ' Indices 23 to 35 name the phase whose current is too high: 23 is protection at
            ' start, then one pair per phase with the protection variant second. Cover side n uses
            ' 24 + 2n and 25 + 2n, so side 3 uses 30 and 31; pre-nickel is 24 and 25 and embedding
            ' is 34 and 35.
            messageboxtext(23) = "Strom bei Schutzpotenzial-Start zu groß"
            messageboxtext(24) = "Strom bei Vornickel zu groß"
            messageboxtext(25) = "Strom bei Vornickel-Schutzpotenzial zu groß"
            messageboxtext(26) = "Strom bei Belegen1 zu groß"
            messageboxtext(27) = "Strom bei Belegen1-Schutzpotenzial zu groß"
            messageboxtext(28) = "Strom bei Belegen2 zu groß"
            messageboxtext(29) = "Strom bei Belegen2-Schutzpotenzial zu groß"
            messageboxtext(30) = "Strom bei Belegen3 zu groß"
            messageboxtext(31) = "Strom bei Belegen3-Schutzpotenzial zu groß"
            messageboxtext(32) = "Strom bei Belegen4 zu groß"
            messageboxtext(33) = "Strom bei Belegen4-Schutzpotenzial zu groß"
            messageboxtext(34) = "Strom bei Einbetten zu groß"
            messageboxtext(35) = "Strom bei Einbetten-Schutzpotenzial zu groß"
            ' messageboxtext(36) reports that no rectifier was selected for the transfer.
            messageboxtext(36) = "Kein Gleichrichter zum Übertragen der Daten ausgewählt!"
            messageboxtext(37) = "Sonderzeichen in Bezeichnung Stromplan sind ungültig. Erlaubte Zeichen sind a-z ; A-Z ; 0-9; .;,_+-:<>=/()* "
            messageboxtext(38) = "Sonderzeichen in Bezeichnung Fertigungsauftrag sind ungültig. Erlaubte Zeichen sind a-z ; A-Z ; 0-9; .;,_+-:<>=/()* "
            ' messageboxtext(39) is the voltage counterpart of (15) and ends with the same two
            ' spaces after the unit-number prompt.
            messageboxtext(39) = "Zulässige Maximalspannung für einen Kanal an Unit-Nr.:  "

            'Prozesseditor
            Prozsseditor2.labels(0) = "Zeit In Minuten"
            ' Prozsseditor2.labels(0) to (2) are time-axis titles for the editor chart in minutes,
            ' hours and days. Unlike the form's own labels, there is no month entry here.
            Prozsseditor2.labels(1) = "Zeit In Stunden"
            Prozsseditor2.labels(2) = "Zeit In Tagen"
            ' labels(3) and labels(35) name the value axes for current and voltage, while
            ' labels(31) to (34) hold voltage-mode start, end and limit captions.
            Prozsseditor2.labels(3) = "Strom"
            Prozsseditor2.labels(4) = "Startzeit"
            ' labels(5) reports that the hourly chart could not be drawn.
            Prozsseditor2.labels(5) = "Chart Stunde konte nicht gezeichnet werden"
            Prozsseditor2.labels(6) = "Bitte Prozessbezeichnung eingeben!"
            ' labels(7) and labels(16) ask for numbers only for start and end current. The German
            ' examples use a decimal comma (1,05), while the English ones use a decimal point
            ' (1.00).
            Prozsseditor2.labels(7) = "Bitte nur Zahlenwerte für Startstrom vorgeben! Z. B. : 1,05 oder 0,25 "
            ' labels(8) and labels(9) are the two captions for the transfer direction between
            ' handover and designer.
            Prozsseditor2.labels(8) = "Übergabe >> Designer"
            Prozsseditor2.labels(9) = "Designer >> Übergabe"
            ' Labels 10 and 11 are the two halves of one question that wraps a plan name. The
            ' doubled single quotes open and close the name, and the spaces inside each part are
            ' part of the sentence.
            Prozsseditor2.labels(10) = "Soll der Stromplan  ''"
            Prozsseditor2.labels(11) = "'' gelöscht werden?"
            Prozsseditor2.labels(12) = "Datensatz löschen"
            ' Reading the examples in this message: 023 is 0h23min, 926 is 9h26min, 2649 is
            ' 26h49min and 000012 is 0h00min12s. The last two digits are minutes, the digits
            ' before them are hours, and six digits add seconds. Any change to the accepted input
            ' must be reflected in this text.
            Prozsseditor2.labels(13) = "Feld enthält keine Zeitangabe!" & vbCr & "Gültige Fomate:" & vbCr & "Stunden, Minuten und Sekundentrenner (: , ;) sind nicht erforderlich." & vbCr & "1...9  =   1h:00min bis 9h:00" & vbCr & "023    =   0h23min" & vbCr & "926    =   9h26min" & vbCr & "2649   =  26h49min" & vbCr & "000012 =  0h00min12s"
            ' labels(14) and labels(15) bound a step time. The upper limit of 999h equals 999 ×
            ' 3600 = 3,596,400 seconds.
            Prozsseditor2.labels(14) = "Kein Wert kleiner als 0 s !"
            Prozsseditor2.labels(15) = "Kein Wert größer als 999h "
            Prozsseditor2.labels(16) = "Bitte nur Zahlenwerte für Endstrom vorgeben! Z. B. : 1,05 oder 0,25 "
            ' Indices 17 to 23 name the phases in the same order as the group boxes below:
            ' protection potential, pre-nickel, cover sides 1 to 4, and embedding.
            Prozsseditor2.labels(17) = "Schutzpotenzial"
            Prozsseditor2.labels(18) = "Vornickel"
            Prozsseditor2.labels(19) = "Beleg. 1"
            Prozsseditor2.labels(20) = "Beleg. 2"
            Prozsseditor2.labels(21) = "Beleg. 3"
            Prozsseditor2.labels(22) = "Beleg. 4"
            Prozsseditor2.labels(23) = "Einbetten"
            ' labels(24) and labels(25) are prefixes for a work-order or plan name, each ending in
            ' a space. labels(26) is a suffix that starts with a space, so a name placed between a
            ' prefix and the suffix reads as one sentence.
            Prozsseditor2.labels(24) = "Fertigungsauftrag: "
            Prozsseditor2.labels(25) = "Stromplan mit Bezeichnung: "
            Prozsseditor2.labels(26) = " wurde nicht gefunden."
            ' labels(27) and labels(28) pair a warning that a mode change affects every channel of
            ' a rectifier with its heading.
            Prozsseditor2.labels(27) = "Jede einzelne Galvanikgleichrichter kann nur entweder im -POSITIV- oder -NEGATIV- Modus betrieben werden!" & vbCrLf & vbCrLf & " Bitte beachten Sie, dass beim ändern des Modus eines einzelnen Gleichrichters ALLE Einzelkanäle des Gleichrichters die Betriebsart wechseln!"
            Prozsseditor2.labels(28) = "Betriebsartmodus wechseln"
            ' This stores the string messageboxtext(37) holds right now. It therefore depends on
            ' messageboxtext(37) being assigned earlier in this same branch. If this line is moved
            ' above that assignment, the editor keeps the previous language's text, or Nothing on
            ' the first call.
            Prozsseditor2.labels(29) = messageboxtext(37)
            Prozsseditor2.labels(30) = messageboxtext(38)
            ' Indices 31 to 34 are the voltage-mode terms: start voltage, end voltage, voltage
            ' limit and current limit.
            Prozsseditor2.labels(31) = "V Start"
            Prozsseditor2.labels(32) = "V Ende"
            Prozsseditor2.labels(33) = "Spannungslimit"
            Prozsseditor2.labels(34) = "Stromlimit"
            Prozsseditor2.labels(35) = "Spannung"
            ' labels(36) is a sentence tail for a work order that occurs more than once in the
            ' database and has to be picked by hand.
            Prozsseditor2.labels(36) = "ist mehrmals in Datenbank. Bitte wählen Sie manuell den gewünschten Fertigungsauftrag aus."

            'Import export Datentransfer
            Prozsseditor2.CB_Stromplan_manuel.Text = "Manuell"
            ' The three plan-source checkboxes. The English block sets the same three controls.
            Prozsseditor2.CB_Stromplan_importiert.Text = "Importiert"
            Prozsseditor2.CB_Stromplan_angepasst.Text = "Angepasst"

            ' The import/export panel keeps its own label array, indexed 0 to 5, separate from the
            ' form's labels.
            Imort_export1.labels(0) = "Zeitpunkt letzte Aktualisierung "
            Imort_export1.labels(1) = "Datensatz aktualisiert "
            Imort_export1.labels(2) = "Datensatz importiert "
            ' labels(3) covers two cases in one message: no export folder given, or a folder that
            ' cannot be written.
            Imort_export1.labels(3) = "Es wurde kein Verzeichnis für den Log-Datei Export angegeben - oder das angegebene Verzeichnis ist nicht beschreibbar. Bitte wählen Sie einen Ordner für den Export der Gleichrichter Log-Datei aus."
            ' The field count 42 and the ';' terminator are only stated in this message. A change
            ' to the import record layout has to be written into this text in both languages.
            Imort_export1.labels(4) = "Datensatz nicht importierbar, Datenfelder nicht vollständig !" & vbCrLf & "Datensatz beträgt es werden 42 Datenfelder erwartet - letztes Feld muss mit - ;- Zeichen abgeschlossen werden !"
            ' labels(5) reports that no CSV table was found.
            Imort_export1.labels(5) = "!Keine Datentabele *.csv gefunden!"
            ' The remaining import captions are the group title, the hourly auto-import checkbox,
            ' the delete-after-reading checkbox, the import time and the number of records
            ' imported.
            Imort_export1.L_GB_Benennung.Text = "Stromplan importieren"
            Imort_export1.CB_autoimport.Text = "Auto Import stündlich"
            Imort_export1.CB_auto_loeschen.Text = "Gelesene Datei löschen"
            Imort_export1.L_aktualisiert_um.Text = "Datensatz importiert um:"
            Imort_export1.L_datensaetze_importiert.Text = "Anzahl Datensätze importiert"

            ' The export captions are the group title, the plan and work-order labels, the record
            ' count of the last export and the export button.
            Imort_export1.L_Log_Daten_export.Text = "Log Daten exportieren"
            Imort_export1.L_export_Stromplan.Text = "Stromplan"
            Imort_export1.L_export_fertigungsauftrag.Text = "Fertigungsauftrag"
            Imort_export1.L_export_Anzahl.Text = "Anzahl exp. Daten letzter Export:"
            Imort_export1.B_exportieren.Text = "Exportieren"

            ' Diagramme11.GroupBox1 is set last in the German branch but before the import/export
            ' block in English. Since each control is set once per branch, this position does not
            ' change the result.
            Diagramme11.GroupBox1.Text = "Ausgewählte Unit"
        End If

        ' The English block mirrors the German one index for index. Arrays and controls are
        ' rebuilt here because the locals from the German block are out of scope.
        If (sprache_var = 1) Then

            'Form1
            TSI_Status.Text = "Mainview"
            TSI_Diagramme.Text = "Charts"
            TSI_Prozess.Text = "Program / Work Order"
            TSI_Com.Text = "Com-Connection"
            TSI_Settings.Text = "Settings"
            'Form1
            B_Fertigungsauftrag_Stromplan.Text = "Program / Work order"
            ' English counterparts of the remaining-time prefix and its seconds unit.
            Label1.Text = "remaining time >:"
            Label2.Text = "in seconds"
            GroupBox2.Text = "Settings"
            L_Sprache.Text = "Language"
            B_Lizenz_Link.Text = "Lizenz-connection"
            Button4.Text = "Database-connection"

            'Diagramme
            Diagramme11.GroupBox6.Text = "KSQ-aktuell"
            ' In English the channel captions read "Terminal 1" to "Terminal 4". The same word is
            ' used for a channel in Ports(i).labels(5) and the form's labels(18), so keep these in
            ' step when renaming.
            Diagramme11.Label_Kanal1.Text = "Terminal 1"
            Diagramme11.Label_Kanal2.Text = "Terminal 2"
            Diagramme11.Label_Kanal3.Text = "Terminal 3"
            Diagramme11.Label_Kanal4.Text = "Terminal 4"
            Diagramme11.Label58.Text = "I"
            Diagramme11.Label57.Text = "V"
            Diagramme11.Label2.Text = "T"
            Diagramme11.GroupBox2.Text = "Ah-Counter"
            Diagramme11.Label_AH_Zaehler1.Text = "Ah-Counter 1"
            Diagramme11.Label_AH_Zaehler2.Text = "Ah-Counter 2"
            Diagramme11.Label_AH_Zaehler3.Text = "Ah-Counter 3"
            Diagramme11.Label_AH_Zaehler4.Text = "Ah-Counter 4"
            Diagramme11.Label_AH_summe.Text = "AH-Sum"
            Diagramme11.GroupBox5.Text = "KSQ-Monitor"
            ' English monitor captions, in the German order: power failure, beeper, protection
            ' potential, operating mode, voltage limit, temperature and switching regulator.
            Diagramme11.Label_Stromausfall.Text = "Black-Out ?"
            Diagramme11.Label_Beeper.Text = "Beeper"
            Diagramme11.Label_Schutzpotenzial.Text = "ProtectionPotential"
            Diagramme11.Label_Steuerung.Text = "Powermode"
            Diagramme11.Label_Spannungslimit.Text = "Volt. limit"
            Diagramme11.Label_Temperatur.Text = "Temp."
            Diagramme11.Label_Schaltregler.Text = "Switching Mode"
            Diagramme11.Label4.Text = "Work-Order"
            'Diagramme
            labels(0) = "Time in MINUTES"
            ' The English time-axis titles are in capitals. They match the German ones index for
            ' index, from minutes at 0 to months at 3.
            labels(1) = "Time in HOURS"
            labels(2) = "Time in DAYS"
            labels(3) = "Time in MONTHS"
            labels(4) = "Current in mA"
            labels(5) = "Voltage in Volt"
            labels(6) = "I-1"
            labels(7) = "I-2"
            labels(8) = "I-3"
            labels(9) = "I-4"
            labels(10) = "V-1"
            labels(11) = "V-2"
            labels(12) = "V-3"
            labels(13) = "V-4"
            labels(14) = "Legende"
            labels(15) = "NC"
            ' labels(16) ends with two spaces, which appear in any text that shows it.
            labels(16) = "Open-circuit  "
            labels(17) = "Overvoltage"
            labels(18) = "Terminal off"
            labels(19) = "Timer off"
            labels(20) = "Loading"
            labels(21) = "Done"
            labels(22) = "Empty"
            labels(23) = "Waiting"
            ' Both control-mode notices break into two lines with vbCrLf and keep the blanks
            ' around the break.
            labels(24) = "Unit is driven manual " & vbCrLf & " Change in Comport-Settings"
            labels(25) = "Unit is driven with analog terminals " & vbCrLf & " Change in Comport-Settings"
            labels(26) = "Remaining time must be less than previous time!"
            ' Worked values for the quoted format: 123h44m55s is 123 × 3600 + 44 × 60 + 55 =
            ' 445,495 seconds, 001h23m00s is 4,980 seconds and 000h01m00s is 60 seconds.
            labels(27) = "Please enter time formate like:" & vbCr & "123h44m55s" & vbCr & "001h23m00s" & vbCr & "or   000h01m00s"
            labels(28) = "No Licence to transmit Data to KSQ-Unit " & vbCr & " Please contact info@plating-support.example"
            ' Indices 29 to 33 keep the German pairing: question and heading for deleting (29, 30)
            ' and for changing (32, 33), with the export failure at 31 between them.
            labels(29) = "Production program in active operation. Should the production program be deleted on the rectifier?"
            labels(30) = "Delete production program"
            labels(31) = "Datalog could not be exported, please define a location for the datalog files in the settings first!"
            labels(32) = "Production program in active operation. Should the production program be changed on the rectifier?"
            labels(33) = "Change production program"
            ' Channel n still uses index 33 + n, so channel 2 is labels(35).
            labels(34) = "Line break Channel1"
            labels(35) = "Line break Channel2"
            labels(36) = "Line break Channel3"
            labels(37) = "Line break Channel4"
            labels(38) = "Main Power Breakdown"

            ' The English editor captions come in a different line order from the German block.
            ' Compare the two branches by control name, not by position.
            Prozsseditor2.GroupBox1.Text = "Process planner"
            Prozsseditor2.Button5.Text = "Program / Work order"
            Prozsseditor2.B_Prozess_anlegen_uebergeben.Text = "Transmit / Planner"
            Prozsseditor2.B_barcode_laden.Text = "Search"
            Prozsseditor2.B_load.Text = "Program Load"
            Prozsseditor2.Button3.Text = "Delete"
            Prozsseditor2.B_senden.Text = "Program Transmit"
            Prozsseditor2.B_Save.Text = "Program Save"
            Prozsseditor2.GroupBox2.Text = "Current Plan Editor"
            Prozsseditor2.GB_Stromplan.Text = "Current plan load"
            Prozsseditor2.L_ende_start_jetzt.Text = "Time by end of program"
            Prozsseditor2.L_Stromplan.Text = "Program"
            Prozsseditor2.L_Anzahl_Schritte.Text = "Steps"
            Prozsseditor2.L_AH_dm2.Text = "AH*dm²"
            Prozsseditor2.L_Fertigungsauftrag.Text = "Work order"
            Prozsseditor2.L_Schichtdicke.Text = "Coating thick."
            Prozsseditor2.L_Dauer.Text = "Duration"
            Prozsseditor2.L_Flaeche_in_dm2.Text = "Area in dm²"
            Prozsseditor2.L_Startzeitvorwahl.Text = "Time Pre-Set"
            Prozsseditor2.L_Ruhepotenzial.Text = "Protection Pot. A*dm²"
            Prozsseditor2.L_Wiederholungen.Text = "Nr. Auto-Restart"
            Prozsseditor2.GB_Stammdaten.Text = "Master data"
            Prozsseditor2.GB_Fertigungsauftrag.Text = "Work order"
            ' The ten work-order field captions in English, in the same control order as in
            ' German.
            Prozsseditor2.KSQ_P_L_Kunde.Text = "Customer"
            Prozsseditor2.KSQ_P_L_Materialnummer_1.Text = "Material number 1"
            Prozsseditor2.KSQ_P_L_Materialnummer_2.Text = "Material number 2"
            Prozsseditor2.KSQ_P_L_Kurztext.Text = "Shorttext"
            Prozsseditor2.KSQ_P_L_Sollarbeitsplatz.Text = "Workplace"
            Prozsseditor2.KSQ_P_L_Arbeitsgangnummer.Text = "Work cycle number"
            Prozsseditor2.KSQ_P_L_Personalnummer.Text = "Personal No."
            Prozsseditor2.KSQ_P_L_Sollmenge.Text = "Planned quantity"
            Prozsseditor2.KSQ_P_L_Istmenge.Text = "Actual quantity"
            Prozsseditor2.KSQ_P_L_Einsatzmenge.Text = "Used quantity"
            ' English protection-potential and pre-nickel captions. The density unit "A*dm²" is
            ' kept exactly as in German.
            Prozsseditor2.KSQ_p_GB_Schutzpotenzial.Text = "Protection potenzial"
            Prozsseditor2.KSQ_P_L_Schutzpotenzial_Wert.Text = "Current in A*dm²"
            Prozsseditor2.KSQ_p_GB_Vornickel.Text = "Basis nickel"
            Prozsseditor2.KSQ_P_L_Stromdichte_Soll.Text = "Current density basis nickel in A*dm²"
            Prozsseditor2.KSQ_P_L_Vornickel_Dauer_Soll.Text = "Target time"
            Prozsseditor2.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.Text = "Current density after finish in A*dm²"
            Prozsseditor2.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.Text = "Current density from protection potential"
            Prozsseditor2.KSQ_P_L_Vornickel_Autostart.Text = "Auto-Start basis nickel "
            Prozsseditor2.KSQ_P_L_Vornickel_Autostartverzöreung.Text = "Auto start delay in s"

            'Prozesseditor
            Prozsseditor2.CB_Stromplan_manuel.Text = "Manual"
            ' The three plan-source checkboxes in English: manual, imported and adjusted.
            Prozsseditor2.CB_Stromplan_importiert.Text = "Import"
            Prozsseditor2.CB_Stromplan_angepasst.Text = "Adjusted"

            'positiV Bezeichnungen
            p_positiV_Bezeichnungen_labels(0) = "Protection pot."
            p_positiV_Bezeichnungen_labels(1) = "Basis nickel"
            p_positiV_Bezeichnungen_labels(2) = "End Base"
            p_positiV_Bezeichnungen_labels(3) = "Cover nickel"
            p_positiV_Bezeichnungen_labels(4) = "Finish nickel"
            p_positiV_Bezeichnungen_labels(5) = "No Program"

            B_Unterlagen.Text = "More Information and Dokuments"

            ' Same control order as in the German block. The shared KSQ_p_L_Anzahl_Belegenseiten
            ' label again ends up with the text from the last loop.
            Dim belegen1_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial}
            ' In English, index 0 "Cover side n" is the group title, and the other six texts
            ' repeat in every cover group.
            Dim belegen1_texte() As String = {"Cover side 1",
                                          "Current density cover A*dm²", "Target time cover", "Planned replicates", "Number of cover sides", "Current density after finish in A*dm²", "Current density from protection potential"}
            ' As in the German block, the text array must match the control array in length and
            ' order.
            For j = 0 To belegen1_controls.Length - 1
                belegen1_controls(j).text = belegen1_texte(j)
            Next

            ' Cover side 2 uses the controls ending in 1, as in the German block.
            Dim belegen2_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen1, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll1, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll1, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll1,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1}
            Dim belegen2_texte() As String = {"Cover side 2",
                                          "Current density cover A*dm²", "Target time cover", "Planned replicates", "Number of cover sides", "Current density after finish in A*dm²", "Current density from protection potential"}
            For j = 0 To belegen2_controls.Length - 1
                belegen2_controls(j).text = belegen2_texte(j)
            Next


            Dim belegen3_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen2, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll2, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll2, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll2,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2}
            Dim belegen3_texte() As String = {"Cover side 3",
                                          "Current density cover A*dm²", "Target time cover", "Planned replicates", "Number of cover sides", "Current density after finish in A*dm²", "Current density from protection potential"}
            For j = 0 To belegen3_controls.Length - 1
                belegen3_controls(j).text = belegen3_texte(j)
            Next

            Dim belegen4_controls() As Object = {Prozsseditor2.KSQ_p_GB_Belegen3, Prozsseditor2.KSQ_P_L_Belegen_Strom_soll3, Prozsseditor2.KSQ_P_L_Belegen_Zeit_soll3, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll3,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3, Prozsseditor2.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3}
            Dim belegen4_texte() As String = {"Cover side 4",
                                          "Current density cover A*dm²", "Target time cover", "Planned replicates", "Number of cover sides", "Current density after finish in A*dm²", "Current density from protection potential"}
            For j = 0 To belegen4_controls.Length - 1
                belegen4_controls(j).text = belegen4_texte(j)
            Next

            ' The embedding list again holds KSQ_P_L_Belegen_Wiederholungen_soll3 at index 3, so
            ' "Planned replicates" is written to it by both this loop and the cover side 4 loop.
            Dim einbetten_controls() As Object = {Prozsseditor2.KSQ_p_GB_Einbetten, Prozsseditor2.KSQ_P_L_Einbetten_Strom_soll, Prozsseditor2.KSQ_P_L_Einbetten_Zeit_soll, Prozsseditor2.KSQ_P_L_Belegen_Wiederholungen_soll3,
                         Prozsseditor2.KSQ_p_L_Anzahl_Belegenseiten, Prozsseditor2.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss, Prozsseditor2.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial}
            ' In English, only the title "Nickel finish plating" sets the embedding group apart.
            ' Its six field texts are the same as the cover texts.
            Dim einbetten_texte() As String = {"Nickel finish plating",
                                          "Current density cover A*dm²", "Target time cover", "Planned replicates", "Number of cover sides", "Current density after finish in A*dm²", "Current density from protection potential"}
            For j = 0 To einbetten_controls.Length - 1
                einbetten_controls(j).text = einbetten_texte(j)
            Next

            Dim einzel_uebersichten() As Einzeluebersicht.Einzeluebersicht = {Einzeluebersicht1, Einzeluebersicht2, Einzeluebersicht3, Einzeluebersicht4, Einzeluebersicht5, Einzeluebersicht6, Einzeluebersicht7, Einzeluebersicht8, Einzeluebersicht9, Einzeluebersicht10, Einzeluebersicht11, Einzeluebersicht12, Einzeluebersicht13, Einzeluebersicht14, Einzeluebersicht15, Einzeluebersicht16, Einzeluebersicht17, Einzeluebersicht18, Einzeluebersicht19, Einzeluebersicht20, Einzeluebersicht21, Einzeluebersicht22, Einzeluebersicht23, Einzeluebersicht24}


            ' English captions for the two status pairs: step and remaining time, program and work
            ' order.
            einzelstatus_label7(0) = "Step"
            einzelstatus_label7(1) = "Remaining time"
            einzelstatus_label11(0) = "Program"
            einzelstatus_label11(1) = "Work order"

            Dim Units() As Prozesseditor.Unit = {Prozsseditor2.Unit1, Prozsseditor2.Unit2, Prozsseditor2.Unit3, Prozsseditor2.Unit4, Prozsseditor2.Unit5, Prozsseditor2.Unit6, Prozsseditor2.Unit7, Prozsseditor2.Unit8, Prozsseditor2.Unit9, Prozsseditor2.Unit10, Prozsseditor2.Unit11, Prozsseditor2.Unit12, Prozsseditor2.Unit13, Prozsseditor2.Unit14, Prozsseditor2.Unit15, Prozsseditor2.Unit16, Prozsseditor2.Unit17, Prozsseditor2.Unit18, Prozsseditor2.Unit19, Prozsseditor2.Unit20, Prozsseditor2.Unit21, Prozsseditor2.Unit22, Prozsseditor2.Unit23, Prozsseditor2.Unit24}

            Dim steps() As Prozesseditor.UserControl1 = {Prozsseditor2.UserControl11, Prozsseditor2.UserControl12, Prozsseditor2.UserControl13, Prozsseditor2.UserControl14, Prozsseditor2.UserControl15, Prozsseditor2.UserControl16, Prozsseditor2.UserControl17, Prozsseditor2.UserControl18, Prozsseditor2.UserControl19, Prozsseditor2.UserControl110, Prozsseditor2.UserControl111, Prozsseditor2.UserControl112, Prozsseditor2.UserControl113, Prozsseditor2.UserControl114, Prozsseditor2.UserControl115, Prozsseditor2.UserControl116}

            ' Each of the 24 unit panels gets "Program" and "Work order", while the German branch
            ' uses "Stromplan" for Label1.
            For k = 0 To 23
                Units(k).Label1.Text = "Program"
                Units(k).Label2.Text = "Work order"
            Next

            ' Same mode-dependent step captions as in the German block. They are decided by the
            ' radio buttons at the time of this call.
            For k = 0 To 15

                ' Current-density mode hides the maximum-current box. Voltage mode below shows it
                ' and sets its caption.
                If (Prozsseditor2.RB_negativ.Checked = True) Then
                    ' English step captions for current-density mode. The start and end captions
                    ' keep the unit "Adm²".
                    steps(k).GroupBox1.Text = "Step"
                    steps(k).Rampe.Text = "Ramp"
                    steps(k).Label1.Text = "Adm² Start"
                    steps(k).Label2.Text = "Duration"
                    steps(k).Label3.Text = "Adm² End"
                    steps(k).TB_Strom_maximum.Visible = False
                End If

                If (Prozsseditor2.RB_Spannung.Checked = True) Then
                    steps(k).GroupBox1.Text = "Step"
                    steps(k).Rampe.Text = "Ramp"
                    steps(k).Label1.Text = "Volt Start"
                    steps(k).Label2.Text = "Duration"
                    steps(k).Label3.Text = "Volt End"
                    steps(k).TB_Strom_maximum.Visible = True
                    steps(k).L_Strom_maximum.Text = "Current Limit"

                End If
            Next

            ' Ports and Terminals are rebuilt with the same 24 and 4 entries as in the German
            ' block, in the same order.
            Dim Ports() As comport3.cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}

            Dim Terminals() As Display_Com_Port = {Display_Com_Port1, Display_Com_Port2, Display_Com_Port3, Display_Com_Port4}

            ' English Bootloader1 texts, index for index with German: 0 user abort, 1 no
            ' connection, 2 start sequence, 3 during the update, 4 instructions and 10 success.
            Bootloader1.Softwareversion_text(0) = "Update stopped"
            Bootloader1.Messagebox_text(0) = "Update was cancelled by the user. The device is not ready for operation. Please carry out the update again."
            Bootloader1.Softwareversion_text(1) = "Abort - no connection"
            Bootloader1.Messagebox_text(1) = "Update could not be started. Please connect the power source to theComport that is to be updated. Start a new update attempt."
            Bootloader1.Softwareversion_text(2) = "Abort in start sequence"
            Bootloader1.Messagebox_text(2) = "Update could not be started. Please connect the power source to theComport that is to be updated. Start a new update attempt."
            Bootloader1.Softwareversion_text(3) = "Abort during update"
            Bootloader1.Messagebox_text(3) = "Update could not be completed. Please connect the power source to theComport that is to be updated. Start a new update attempt."
            Bootloader1.Softwareversion_text(4) = "Start update"
            Bootloader1.Messagebox_text(4) = "!! UPDATE process sequence !!" & vbCrLf & vbCrLf _
                                   & "1 - Connect power source to COM port cable." & vbCrLf & vbCrLf _
                                   & "2 - POWER OFF the power source " & vbCrLf & vbCrLf _
                                   & "3 - Start the update sequence " & vbCrLf & vbCrLf _
                                   & "4 - SWITCH ON the power source "

            Bootloader1.Softwareversion_text(10) = "Update successfully completed"
            Bootloader1.Messagebox_text(10) = "Update successfully completed this window can be closed."

            ' The 24 rectifier ports get the English update and status texts, using the same
            ' indices as in the German block.
            For i = 0 To 23
                Ports(i).Softwareversion_text(0) = "Update stopped"
                Ports(i).Messagebox_text(0) = "Update was cancelled by the user. The device is not ready for operation. Please carry out the update again."
                Ports(i).Softwareversion_text(1) = "Abort - no connection"
                Ports(i).Messagebox_text(1) = "Update could not be started. Please connect the power source to theComport that is to be updated. Start a new update attempt."
                Ports(i).Softwareversion_text(2) = "Abort - no connection"
                Ports(i).Messagebox_text(2) = "Update could not be started. Please connect the power source to theComport that is to be updated. Start a new update attempt."
                Ports(i).Softwareversion_text(3) = "Update stopped"
                Ports(i).Messagebox_text(3) = "Update could not be completed. Please connect the power source to theComport that is to be updated. Start a new update attempt."
                Ports(i).Softwareversion_text(4) = "Switch device off and on"
                ' In the English port instruction, step 3 again names the OK button, and step 4
                ' says the update starts when the device is switched on.
                Ports(i).Messagebox_text(4) = "!! CURRENT UPDATE process !!!" & vbCrLf & vbCrLf _
                                              & "1 - Connect power source to COM port cable." & vbCrLf & vbCrLf _
                                              & "2 - POWER OFF the power source " & vbCrLf & vbCrLf _
                                              & "3 - Press button !!! OK !!! Start update sequence" & vbCrLf & vbCrLf _
                                              & "4 - SWITCH ON the power source - UPDATE starts."
                Ports(i).Softwareversion_text(10) = "Update successfully completed"
                Ports(i).Messagebox_text(10) = "Update successfully completed this window can be closed."
                ' Label4 reads "Bezeichnung" in German and "Program name" in English.
                Ports(i).Label4.Text = "Program name"
                ' Ports(i).labels keeps the same meanings per index as the German texts, indices 0
                ' to 14.
                Ports(i).labels(0) = "Connection was closed via user/no licence"
                ' English connection outcomes at 0 to 3. Index 0 names a missing licence as well
                ' as a close by the user.
                Ports(i).labels(1) = "Datatransfer OK"
                Ports(i).labels(2) = "NO-DATA !!"
                Ports(i).labels(3) = "No such COM-PORT" & vbCr & "NO Data." & vbCr & "Try to reconnect / make sure COM-Port works "
                ' labels(4) and labels(5) in English, with index 5 again ending in a space.
                Ports(i).labels(4) = "Do not use special char or Blank char" & vbCrLf & "Work order was send to the KSQ-unit"
                Ports(i).labels(5) = "Delete Terminal "
                Ports(i).labels(6) = "No Lizenze for KSQ-Unit - info@plating-support.example"
                ' labels(7) keeps the German word "Abbrechen" in the English sentence as the name
                ' of the cancel choice.
                Ports(i).labels(7) = "!! To Start KSQ12XX - Firmware update press <OK> to abort press <Abbrechen> !!"
                Ports(i).labels(8) = "KSQ Update Manager"
                Ports(i).labels(9) = "No COM-Connection to a KSQ-Unit. Please Open first a COM-Connection to the KSQ-Unit !"
                Ports(i).labels(10) = "Data not valid!"
                ' The mode-switch question and heading at 11 and 12, as in the German block.
                Ports(i).labels(11) = "Should the rectifier operating mode be changed?" & vbCrLf & "Attention - current orders to rectifier will be overwritten"
                Ports(i).labels(12) = "Operating mode galvanic rectifier"
                Ports(i).labels(13) = ""
                Ports(i).labels(14) = ""
            Next

            ' The four terminal ports take the same message indices as the rectifier ports, plus
            ' 11 to 13 for HMI search and limit texts.
            For i = 0 To 3
                ' In English, terminal texts 0 to 10 are again the same strings as the port texts
                ' at those indices.
                Terminals(i).L_Verbundene_Gerate.Text = "HMI-Units connected"
                Terminals(i).labels(0) = "Connection was closed via user/no licence"
                Terminals(i).labels(1) = "Datatransfer OK"
                Terminals(i).labels(2) = "NO-DATA !!"
                Terminals(i).labels(3) = "No such COM-PORT" & vbCr & "NO Data." & vbCr & "Try to reconnect / make sure COM-Port works "
                Terminals(i).labels(4) = "Do not use special char or Blank char" & vbCrLf & "Work order was send to the KSQ-unit"
                Terminals(i).labels(5) = "Delete Terminal "
                Terminals(i).labels(6) = "No Lizenze for KSQ-Unit - info@plating-support.example"
                Terminals(i).labels(7) = "!! To Start KSQ12XX - Firmware update press <OK> to abort press <Abbrechen> !!"
                Terminals(i).labels(8) = "KSQ Update Manager"
                Terminals(i).labels(9) = "No COM-Connection to a KSQ-Unit. Please Open first a COM-Connection to the KSQ-Unit !"
                Terminals(i).labels(10) = "Data not valid!"
                ' labels(11) still states the limit of 24 HMI units per line.
                Terminals(i).labels(11) = "There is a maximum of 24 HMI-Display Units for each plating row. Please reduce number of 24 HMI-Display Units to maximum 24 !!"
                Terminals(i).labels(12) = "Search for connected HMI terminals"
                Terminals(i).labels(13) = "Do you want to start a search for the HMI terminals connected to the port?" & vbCrLf & "Attention all currently assigned HMI units are deleted !"

            Next


            ' Same indices 0 to 39 as the German messageboxtext. Several English entries carry
            ' identical text, but each index is still its own slot.
            messageboxtext(0) = "No Database found, please select *raltedor_db_002.sqlite* database !"
            ' Indices 0, 1 and 4 share one English text, and 2 and 6 share another. The English
            ' message alone therefore does not show which of those indices produced it.
            messageboxtext(1) = "No Database found, please select *raltedor_db_002.sqlite* database !"
            messageboxtext(2) = "License file not found , please select license file! "
            ' messageboxtext(3) heads the licence-location prompt.
            messageboxtext(3) = "Location license_filename"
            messageboxtext(4) = "No Database found, please select *raltedor_db_002.sqlite* database !"
            messageboxtext(5) = "Please enter the value in seconds as a number!"
            messageboxtext(6) = "License file not found , please select license file!"
            messageboxtext(7) = "Please safe a name to the current plan before passing it to your KSQ unit"
            messageboxtext(8) = "Work order has no name !"
            messageboxtext(9) = "Please enter a value for the plating surface !"
            ' The preset-time notice and its heading at 10 and 11.
            messageboxtext(10) = "!! The process is started with preset time !! "
            messageboxtext(11) = "Preset Time"
            ' The area range message quotes 0.001 to 1000 dm², written with a decimal comma as in
            ' German.
            messageboxtext(12) = "! Enter area between min 0,001 dm² and max 1000 dm² !"
            messageboxtext(13) = "! Please specify a value for coating surface !"
            messageboxtext(14) = "Please safe a name to the current plan before passing it to your KSQ unit"
            ' Entries 15 to 17 and 20 to 22 are sentence pieces, as in German. Keep their leading
            ' and trailing spaces.
            messageboxtext(15) = "Allowable maximum current for single channel at Unit No .:  "
            messageboxtext(16) = "at step: "
            messageboxtext(17) = " exceeded!"
            ' Indices 18 and 19 hold the overwrite question and heading for a work order that is
            ' still running.
            messageboxtext(18) = "Work order is still running - should it be overwritten ?"
            messageboxtext(19) = "Work order is still running !!"
            messageboxtext(20) = "Allowable maximum autoprotection current for single channel at Unit No .:  "
            messageboxtext(21) = "at step: "
            messageboxtext(22) = " exceeded!"
            ' Indices 23 to 35 keep the German phase order: cover side n uses 24 + 2n and 25 + 2n,
            ' and the embedding phase is called finish-nickel here.
            messageboxtext(23) = "Current Protection to high"
            messageboxtext(24) = "Current pre-nickel to high"
            messageboxtext(25) = "Current pre-nickel protection to high"
            messageboxtext(26) = "Current bonding-nickel1  to high"
            messageboxtext(27) = "Current bonding-nickel1 protection to high"
            messageboxtext(28) = "Current bonding-nickel2  to high"
            messageboxtext(29) = "Current bonding-nickel2 protection to high"
            messageboxtext(30) = "Current bonding-nickel3  to high"
            messageboxtext(31) = "Current bonding-nickel3 protection to high"
            messageboxtext(32) = "Current bonding-nickel4  to high"
            messageboxtext(33) = "Current bonding-nickel4 protection to high"
            messageboxtext(34) = "Current finish-nickel  to high"
            messageboxtext(35) = "Current finish-nickel protection to high"
            ' messageboxtext(36) covers a transfer with no rectifier selected.
            messageboxtext(36) = "No Rectifier Unit selected for data transmision!"
            ' The English allowed-character lists name the same characters as the German ones.
            messageboxtext(37) = "Special characters in program name are invalid. Allowed characters are a-z ; A-Z ; 0-9; .;,_+-:<>=/()* "
            messageboxtext(38) = "Special characters in work order name are invalid. Allowed characters are a-z ; A-Z ; 0-9; .;,_+-:<>=/()* "
            ' Voltage counterpart of index 15, with the same trailing spaces.
            messageboxtext(39) = "Allowable maximum voltage for single channel at Unit No .:  "

            'Prozesseditor
            Prozsseditor2.labels(0) = "Time In Minutes"
            ' English editor time-axis titles for minutes, hours and days.
            Prozsseditor2.labels(1) = "Time In Hours"
            Prozsseditor2.labels(2) = "Zeit In Days"
            Prozsseditor2.labels(3) = "Current"
            Prozsseditor2.labels(4) = "PRE-Set Time"
            ' labels(5) is the chart failure, 6 asks for a process name, and 7 and 16 ask for
            ' numbers only, with decimal-point examples.
            Prozsseditor2.labels(5) = "Chart hours can Not drawn !"
            Prozsseditor2.labels(6) = "Please enter Process name!"
            Prozsseditor2.labels(7) = "Please enter only numbers For start-current Like 1.00 Or 0.02"
            ' The transfer-direction pair at 8 and 9.
            Prozsseditor2.labels(8) = "Transmit >> Designer"
            Prozsseditor2.labels(9) = "Designer >> Transmit"
            ' For a plan named P1, labels(10), the name and labels(11) read "Delete  ''P1''
            ' Current-Program?", with two spaces before the quotes as in German.
            Prozsseditor2.labels(10) = "Delete  ''"
            Prozsseditor2.labels(11) = "'' Current-Program?"
            Prozsseditor2.labels(12) = "Delete Data set"
            ' The English labels(13) gives one example in hours:minutes:seconds form, where
            ' 11:23:54 is 11 h 23 min 54 s. It does not list the separator-free forms the German
            ' text shows.
            Prozsseditor2.labels(13) = "No Time format!" & vbCr & "Please enter:" & vbCr & "hour, minute und second" & vbCr & "like 11:23:54 = 11hours 23minutes and 54 seconds"
            ' The English bounds text names a minimum of 1 second and a maximum of 999 hours,
            ' which is 3,596,400 seconds.
            Prozsseditor2.labels(14) = "Minimum Time is 1 second"
            Prozsseditor2.labels(15) = "Maximum Time is 999h"
            Prozsseditor2.labels(16) = "Please enter only numbers for end-current like 1.00 or 0.02"
            ' Phase names in the same order as the German indices 17 to 23.
            Prozsseditor2.labels(17) = "Prot. Potent."
            Prozsseditor2.labels(18) = "Pre Nickl"
            Prozsseditor2.labels(19) = "Side. 1"
            Prozsseditor2.labels(20) = "Side. 2"
            Prozsseditor2.labels(21) = "Side. 3"
            Prozsseditor2.labels(22) = "Side. 4"
            Prozsseditor2.labels(23) = "Final. Nickel"
            ' labels(24) to (26) are prefix, prefix and suffix, spaced as in German so a name fits
            ' between them.
            Prozsseditor2.labels(24) = "Production order: "
            Prozsseditor2.labels(25) = "Current plan number: "
            Prozsseditor2.labels(26) = " is not aviable."
            ' The mode-change warning and its heading at 27 and 28.
            Prozsseditor2.labels(27) = "Each individual galvanic rectifier can only be operated in either -POSITIVE- or -NEGATIVE- mode!" & vbCrLf & vbCrLf & " Please note that when changing the mode of a single rectifier ALL single channels of these rectifier change the operating mode!"
            Prozsseditor2.labels(28) = "Change operation mode"
            ' Same rule as in the German branch: messageboxtext(37) and (38) must already hold the
            ' English text, which they do since they are assigned a few lines above. Keep this
            ' copy below those assignments.
            Prozsseditor2.labels(29) = messageboxtext(37)
            Prozsseditor2.labels(30) = messageboxtext(38)
            ' English voltage-mode captions at 31 to 35, ending with the voltage axis name.
            Prozsseditor2.labels(31) = "V Start"
            Prozsseditor2.labels(32) = "V End"
            Prozsseditor2.labels(33) = "Voltage limit"
            Prozsseditor2.labels(34) = "Current limit"
            Prozsseditor2.labels(35) = "Voltage"
            ' The English text for a work order found more than once is a full sentence, while the
            ' German one begins as a sentence tail.
            Prozsseditor2.labels(36) = "There are multiple production orders in the database. Please select the desired production order manually."

            ' Diagramme11.GroupBox1 names the unit currently selected in the charts.
            Diagramme11.GroupBox1.Text = "Selectet Unit"

            ' Import/export labels 0 to 5, index for index with the German block.
            Imort_export1.labels(0) = "Import was done at: "
            ' The English import labels 0 to 2 each end with a space, as in German.
            Imort_export1.labels(1) = "Dataset actualisation "
            Imort_export1.labels(2) = "Dataset import "
            Imort_export1.labels(3) = "No directory was specified for the log file export - or the specified directory is not writable. Please select a folder for the export of the rectifier log file."
            ' The English form of the 42-field message is a single line, without the vbCrLf the
            ' German text uses.
            Imort_export1.labels(4) = "Data record Not importable, data fields Not complete ! Data record Is 42 data fields expected - last field must be terminated with - ;- character !"
            Imort_export1.labels(5) = "No .csv-file found !"
            ' English import captions for the same controls as in the German block.
            Imort_export1.L_GB_Benennung.Text = "Work-Order/Current-plan import"
            Imort_export1.CB_autoimport.Text = "Auto import 1xhour"
            Imort_export1.CB_auto_loeschen.Text = "Delete read file"
            Imort_export1.L_aktualisiert_um.Text = "Data import at:"
            Imort_export1.L_datensaetze_importiert.Text = "No. of data sets"

            ' English export captions, matching the German export controls one for one.
            Imort_export1.L_Log_Daten_export.Text = "Log data export"
            Imort_export1.L_export_Stromplan.Text = "Current plan"
            Imort_export1.L_export_fertigungsauftrag.Text = "Work order"
            Imort_export1.L_export_Anzahl.Text = "No. export datas"
            Imort_export1.B_exportieren.Text = "Export"

        End If

    End Function

End Class

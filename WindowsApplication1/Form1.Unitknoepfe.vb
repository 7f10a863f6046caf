' Routes button events from the process editor, the 24 overview panels and the COM-port display
' controls to 24 serial-device objects, which start, delete, adjust or step through per-channel
' processes. Each handler rebuilds local arrays in which index n (0..23) stands for device n+1.
' The editor unit, overview panel and comport at the same index therefore describe one device with
' four channels (0..3). Editor events carry no usable address, so the handler scans every unit's
' per-channel trigger flags, acts where a flag is 1 and resets it. Overview and display events
' carry the sender name and the device and channel indexes directly.
Imports comport3.cc_comport
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports comport3
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' One handler serves start requests from every source, and the sender string decides which
    ''' branch runs. The editor branch ignores both index parameters. The overview branch uses only
    ''' kanaladresse and finds the device from the sender name. The display branch uses both
    ''' indexes.
    ''' </summary>
    Sub startbutton(sender As String, geräteadresse As Integer, kanaladresse As Integer) Handles Prozsseditor2.startbutton_gedrueckt, Einzeluebersicht1.startbutton_gedrueckt, Einzeluebersicht2.startbutton_gedrueckt, Einzeluebersicht3.startbutton_gedrueckt, Einzeluebersicht4.startbutton_gedrueckt, Einzeluebersicht5.startbutton_gedrueckt, Einzeluebersicht6.startbutton_gedrueckt, Einzeluebersicht7.startbutton_gedrueckt, Einzeluebersicht8.startbutton_gedrueckt, Einzeluebersicht9.startbutton_gedrueckt, Einzeluebersicht10.startbutton_gedrueckt, Einzeluebersicht11.startbutton_gedrueckt, Einzeluebersicht12.startbutton_gedrueckt, Einzeluebersicht13.startbutton_gedrueckt, Einzeluebersicht14.startbutton_gedrueckt, Einzeluebersicht15.startbutton_gedrueckt, Einzeluebersicht16.startbutton_gedrueckt, Einzeluebersicht17.startbutton_gedrueckt, Einzeluebersicht18.startbutton_gedrueckt, Einzeluebersicht19.startbutton_gedrueckt, Einzeluebersicht20.startbutton_gedrueckt, Einzeluebersicht21.startbutton_gedrueckt, Einzeluebersicht22.startbutton_gedrueckt, Einzeluebersicht23.startbutton_gedrueckt, Einzeluebersicht24.startbutton_gedrueckt, Display_Com_Port1.startbutton_gedrueckt, Display_Com_Port2.startbutton_gedrueckt, Display_Com_Port3.startbutton_gedrueckt, Display_Com_Port4.startbutton_gedrueckt

        ' Index n holds editor Unit n+1, so PE(0) is Unit1 and PE(23) is Unit24. The start flags
        ' and per-channel widgets are read from these units.
        Dim PE(23) As Prozesseditor.Unit
        PE(0) = Prozsseditor2.Unit1
        PE(1) = Prozsseditor2.Unit2
        PE(2) = Prozsseditor2.Unit3
        PE(3) = Prozsseditor2.Unit4
        PE(4) = Prozsseditor2.Unit5
        PE(5) = Prozsseditor2.Unit6
        PE(6) = Prozsseditor2.Unit7
        PE(7) = Prozsseditor2.Unit8
        PE(8) = Prozsseditor2.Unit9
        PE(9) = Prozsseditor2.Unit10
        PE(10) = Prozsseditor2.Unit11
        PE(11) = Prozsseditor2.Unit12
        PE(12) = Prozsseditor2.Unit13
        PE(13) = Prozsseditor2.Unit14
        PE(14) = Prozsseditor2.Unit15
        PE(15) = Prozsseditor2.Unit16
        PE(16) = Prozsseditor2.Unit17
        PE(17) = Prozsseditor2.Unit18
        PE(18) = Prozsseditor2.Unit19
        PE(19) = Prozsseditor2.Unit20
        PE(20) = Prozsseditor2.Unit21
        PE(21) = Prozsseditor2.Unit22
        PE(22) = Prozsseditor2.Unit23
        PE(23) = Prozsseditor2.Unit24

        ' Uses the same 0-based device indexing as PE, so st(n) is the comport object for the
        ' device shown by PE(n).
        Dim st(23) As comport3.cc_comport
        st(0) = Cc_comport1
        st(1) = Cc_comport2
        st(2) = Cc_comport3
        st(3) = Cc_comport4
        st(4) = Cc_comport5
        st(5) = Cc_comport6
        st(6) = Cc_comport7
        st(7) = Cc_comport8
        st(8) = Cc_comport9
        st(9) = Cc_comport10
        st(10) = Cc_comport11
        st(11) = Cc_comport12
        st(12) = Cc_comport13
        st(13) = Cc_comport14
        st(14) = Cc_comport15
        st(15) = Cc_comport16
        st(16) = Cc_comport17
        st(17) = Cc_comport18
        st(18) = Cc_comport19
        st(19) = Cc_comport20
        st(20) = Cc_comport21
        st(21) = Cc_comport22
        st(22) = Cc_comport23
        st(23) = Cc_comport24

        ' Lookup table for the overview branch: the position of the panel whose Name equals sender
        ' becomes the device index into st.
        Dim Einzeluebersicht(23) As Einzeluebersicht.Einzeluebersicht
        Einzeluebersicht(0) = Einzeluebersicht1
        Einzeluebersicht(1) = Einzeluebersicht2
        Einzeluebersicht(2) = Einzeluebersicht3
        Einzeluebersicht(3) = Einzeluebersicht4
        Einzeluebersicht(4) = Einzeluebersicht5
        Einzeluebersicht(5) = Einzeluebersicht6
        Einzeluebersicht(6) = Einzeluebersicht7
        Einzeluebersicht(7) = Einzeluebersicht8
        Einzeluebersicht(8) = Einzeluebersicht9
        Einzeluebersicht(9) = Einzeluebersicht10
        Einzeluebersicht(10) = Einzeluebersicht11
        Einzeluebersicht(11) = Einzeluebersicht12
        Einzeluebersicht(12) = Einzeluebersicht13
        Einzeluebersicht(13) = Einzeluebersicht14
        Einzeluebersicht(14) = Einzeluebersicht15
        Einzeluebersicht(15) = Einzeluebersicht16
        Einzeluebersicht(16) = Einzeluebersicht17
        Einzeluebersicht(17) = Einzeluebersicht18
        Einzeluebersicht(18) = Einzeluebersicht19
        Einzeluebersicht(19) = Einzeluebersicht20
        Einzeluebersicht(20) = Einzeluebersicht21
        Einzeluebersicht(21) = Einzeluebersicht22
        Einzeluebersicht(22) = Einzeluebersicht23
        Einzeluebersicht(23) = Einzeluebersicht24

        If sender = "Prozesseditor" Then
            ' Every device and channel is scanned, so one event serves all pending starts flagged
            ' in the editor. Channels whose flag is not 1 are left untouched.
            For ger_nummer_10 As Integer = 0 To 23
                For kanal_nummer_10 As Integer = 0 To 3

                    ' A flag value of 1 marks a pending start request for this channel.
                    If PE(ger_nummer_10).startbutton_ausgeloest(kanal_nummer_10) = 1 Then
                        st(ger_nummer_10).prozess_starten(kanal_nummer_10)
                        ' The flag is cleared right after starting, so a later editor event does
                        ' not start the same channel a second time.
                        PE(ger_nummer_10).startbutton_ausgeloest(kanal_nummer_10) = 0

                        ' Channel 0..3 maps to B_Label_1..4 and K1..4; for example, channel 2
                        ' hides B_Label_3 and unchecks K3.
                        Select Case kanal_nummer_10
                            Case 0
                                PE(ger_nummer_10).B_Label_1.Visible = False
                                PE(ger_nummer_10).K1.Checked = False
                            Case 1
                                PE(ger_nummer_10).B_Label_2.Visible = False
                                PE(ger_nummer_10).K2.Checked = False
                            Case 2
                                PE(ger_nummer_10).B_Label_3.Visible = False
                                PE(ger_nummer_10).K3.Checked = False
                            Case 3
                                PE(ger_nummer_10).B_Label_4.Visible = False
                                PE(ger_nummer_10).K4.Checked = False
                        End Select

                    End If
                Next
            Next
        End If

        ' The overview panel whose Name equals sender picks the device, and the start goes to
        ' channel kanaladresse on the comport at that panel's index. If no panel name matches,
        ' this branch starts nothing.
        If sender IsNot "Prozesseditor" Then
            For Einzeluebersichtadresse_10 As Integer = 0 To 23
                If Einzeluebersicht(Einzeluebersichtadresse_10).Name = sender Then
                    st(Einzeluebersichtadresse_10).prozess_starten(kanaladresse)
                End If
            Next

        End If

        ' Display controls pass the device index themselves, so geräteadresse is used directly. It
        ' must lie in 0..23, or the array access throws.
        If sender = "Display_Com_Port1" Or sender = "Display_Com_Port2" Or sender = "Display_Com_Port3" Or sender = "Display_Com_Port4" Or sender = "Display_Com_Port5" Or sender = "Display_Com_Port6" Then
            st(geräteadresse).prozess_starten(kanaladresse)
        End If

    End Sub

    ''' <summary>
    ''' The step-control handler does not pick its action from the button. It uses the channel's
    ''' current step code: "310" skips the step, "320" adds an extra step, and any other code does
    ''' nothing.
    ''' </summary>
    Sub hopp_button(sender As String, geräteadresse As Integer, kanaladresse As Integer) Handles Prozsseditor2.HOPP_gedrueckt, Einzeluebersicht1.HOPP_gedrueckt, Einzeluebersicht2.HOPP_gedrueckt, Einzeluebersicht3.HOPP_gedrueckt, Einzeluebersicht4.HOPP_gedrueckt, Einzeluebersicht5.HOPP_gedrueckt, Einzeluebersicht6.HOPP_gedrueckt, Einzeluebersicht7.HOPP_gedrueckt, Einzeluebersicht8.HOPP_gedrueckt, Einzeluebersicht9.HOPP_gedrueckt, Einzeluebersicht10.HOPP_gedrueckt, Einzeluebersicht11.HOPP_gedrueckt, Einzeluebersicht12.HOPP_gedrueckt, Einzeluebersicht13.HOPP_gedrueckt, Einzeluebersicht14.HOPP_gedrueckt, Einzeluebersicht15.HOPP_gedrueckt, Einzeluebersicht16.HOPP_gedrueckt, Einzeluebersicht17.HOPP_gedrueckt, Einzeluebersicht18.HOPP_gedrueckt, Einzeluebersicht19.HOPP_gedrueckt, Einzeluebersicht20.HOPP_gedrueckt, Einzeluebersicht21.HOPP_gedrueckt, Einzeluebersicht22.HOPP_gedrueckt, Einzeluebersicht23.HOPP_gedrueckt, Einzeluebersicht24.HOPP_gedrueckt

        ' Uses the same device indexing as in startbutton: PE(n) is Unit n+1, st(n) is Cc_comport
        ' n+1 and Einzeluebersicht(n) is panel n+1.
        Dim PE(23) As Prozesseditor.Unit
        PE(0) = Prozsseditor2.Unit1
        PE(1) = Prozsseditor2.Unit2
        PE(2) = Prozsseditor2.Unit3
        PE(3) = Prozsseditor2.Unit4
        PE(4) = Prozsseditor2.Unit5
        PE(5) = Prozsseditor2.Unit6
        PE(6) = Prozsseditor2.Unit7
        PE(7) = Prozsseditor2.Unit8
        PE(8) = Prozsseditor2.Unit9
        PE(9) = Prozsseditor2.Unit10
        PE(10) = Prozsseditor2.Unit11
        PE(11) = Prozsseditor2.Unit12
        PE(12) = Prozsseditor2.Unit13
        PE(13) = Prozsseditor2.Unit14
        PE(14) = Prozsseditor2.Unit15
        PE(15) = Prozsseditor2.Unit16
        PE(16) = Prozsseditor2.Unit17
        PE(17) = Prozsseditor2.Unit18
        PE(18) = Prozsseditor2.Unit19
        PE(19) = Prozsseditor2.Unit20
        PE(20) = Prozsseditor2.Unit21
        PE(21) = Prozsseditor2.Unit22
        PE(22) = Prozsseditor2.Unit23
        PE(23) = Prozsseditor2.Unit24

        Dim st(23) As comport3.cc_comport
        st(0) = Cc_comport1
        st(1) = Cc_comport2
        st(2) = Cc_comport3
        st(3) = Cc_comport4
        st(4) = Cc_comport5
        st(5) = Cc_comport6
        st(6) = Cc_comport7
        st(7) = Cc_comport8
        st(8) = Cc_comport9
        st(9) = Cc_comport10
        st(10) = Cc_comport11
        st(11) = Cc_comport12
        st(12) = Cc_comport13
        st(13) = Cc_comport14
        st(14) = Cc_comport15
        st(15) = Cc_comport16
        st(16) = Cc_comport17
        st(17) = Cc_comport18
        st(18) = Cc_comport19
        st(19) = Cc_comport20
        st(20) = Cc_comport21
        st(21) = Cc_comport22
        st(22) = Cc_comport23
        st(23) = Cc_comport24

        Dim Einzeluebersicht(23) As Einzeluebersicht.Einzeluebersicht
        Einzeluebersicht(0) = Einzeluebersicht1
        Einzeluebersicht(1) = Einzeluebersicht2
        Einzeluebersicht(2) = Einzeluebersicht3
        Einzeluebersicht(3) = Einzeluebersicht4
        Einzeluebersicht(4) = Einzeluebersicht5
        Einzeluebersicht(5) = Einzeluebersicht6
        Einzeluebersicht(6) = Einzeluebersicht7
        Einzeluebersicht(7) = Einzeluebersicht8
        Einzeluebersicht(8) = Einzeluebersicht9
        Einzeluebersicht(9) = Einzeluebersicht10
        Einzeluebersicht(10) = Einzeluebersicht11
        Einzeluebersicht(11) = Einzeluebersicht12
        Einzeluebersicht(12) = Einzeluebersicht13
        Einzeluebersicht(13) = Einzeluebersicht14
        Einzeluebersicht(14) = Einzeluebersicht15
        Einzeluebersicht(15) = Einzeluebersicht16
        Einzeluebersicht(16) = Einzeluebersicht17
        Einzeluebersicht(17) = Einzeluebersicht18
        Einzeluebersicht(18) = Einzeluebersicht19
        Einzeluebersicht(19) = Einzeluebersicht20
        Einzeluebersicht(20) = Einzeluebersicht21
        Einzeluebersicht(21) = Einzeluebersicht22
        Einzeluebersicht(22) = Einzeluebersicht23
        Einzeluebersicht(23) = Einzeluebersicht24

        ' As with starts, the editor path scans all 24 devices and 4 channels for flags set to 1,
        ' so several pending requests are served by one event.
        If sender = "Prozesseditor" Then
            For ger_nummer_10 As Integer = 0 To 23
                For kanal_nummer_10 As Integer = 0 To 3

                    If PE(ger_nummer_10).hopp_ausgeloest(kanal_nummer_10) = 1 Then
                        ' The flag is cleared before the step code is checked. A request on a
                        ' channel whose code is neither "310" nor "320" is therefore consumed
                        ' without effect.
                        PE(ger_nummer_10).hopp_ausgeloest(kanal_nummer_10) = 0

                        ' Step_aktuell is indexed (channel + 5, device). For example, channel 2 of
                        ' device 7 reads Step_aktuell(7, 7), and channel 0 of device 0 reads
                        ' Step_aktuell(5, 0).
                        Select Case Step_aktuell(kanal_nummer_10 + 5, ger_nummer_10)
                            Case "310"
                                st(ger_nummer_10).schritt_ueberspringen(kanal_nummer_10)
                            Case "320"
                                st(ger_nummer_10).schritt_zusaetzlich(kanal_nummer_10)
                        End Select

                    End If
                Next
            Next
        End If

        ' On the overview path, the index of the panel found by name is the device, and
        ' kanaladresse picks the channel, with the same +5 row offset into Step_aktuell.
        If sender IsNot "Prozesseditor" Then
            For Einzeluebersichtadresse_10 As Integer = 0 To 23
                If Einzeluebersicht(Einzeluebersichtadresse_10).Name = sender Then

                    Select Case Step_aktuell(kanaladresse + 5, Einzeluebersichtadresse_10)
                        Case "310"
                            st(Einzeluebersichtadresse_10).schritt_ueberspringen(kanaladresse)
                        Case "320"
                            st(Einzeluebersichtadresse_10).schritt_zusaetzlich(kanaladresse)
                    End Select

                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Unlike the step-control handler, a skip request from a display control skips without
    ''' checking the current step code. It then records step "300" for the channel in every view.
    ''' </summary>
    Sub Button_ueberspringen(sender As String, geräteadresse As Integer, kanaladresse As Integer) Handles Display_Com_Port1.Button_ueberspringen, Display_Com_Port2.Button_ueberspringen, Display_Com_Port3.Button_ueberspringen, Display_Com_Port4.Button_ueberspringen
        ' Only the comports are needed here; index n is Cc_comport n+1.
        Dim st(23) As comport3.cc_comport
        st(0) = Cc_comport1
        st(1) = Cc_comport2
        st(2) = Cc_comport3
        st(3) = Cc_comport4
        st(4) = Cc_comport5
        st(5) = Cc_comport6
        st(6) = Cc_comport7
        st(7) = Cc_comport8
        st(8) = Cc_comport9
        st(9) = Cc_comport10
        st(10) = Cc_comport11
        st(11) = Cc_comport12
        st(12) = Cc_comport13
        st(13) = Cc_comport14
        st(14) = Cc_comport15
        st(15) = Cc_comport16
        st(16) = Cc_comport17
        st(17) = Cc_comport18
        st(18) = Cc_comport19
        st(19) = Cc_comport20
        st(20) = Cc_comport21
        st(21) = Cc_comport22
        st(22) = Cc_comport23
        st(23) = Cc_comport24

        ' Only the sender names listed here act. geräteadresse and kanaladresse come straight from
        ' the event and index both the comports and the step tables.
        If sender = "Display_Com_Port1" Or sender = "Display_Com_Port2" Or sender = "Display_Com_Port3" Or sender = "Display_Com_Port4" Or sender = "Display_Com_Port5" Or sender = "Display_Com_Port6" Then
            st(geräteadresse).schritt_ueberspringen(kanaladresse)

            ' The shared step table and all four display controls receive "300", so every view
            ' shows the same step. The index layouts differ: device 3, channel 1 writes
            ' Step_aktuell(6, 3) but HMI_step_aktuell_nummer(1, 3).
            Step_aktuell(kanaladresse + 5, geräteadresse) = "300"
            Display_Com_Port1.HMI_step_aktuell_nummer(kanaladresse, geräteadresse) = "300"
            Display_Com_Port2.HMI_step_aktuell_nummer(kanaladresse, geräteadresse) = "300"
            Display_Com_Port3.HMI_step_aktuell_nummer(kanaladresse, geräteadresse) = "300"
            Display_Com_Port4.HMI_step_aktuell_nummer(kanaladresse, geräteadresse) = "300"

        End If

    End Sub

    ''' <summary>
    ''' Handles the displays' repeat-step event by adding an extra step on the comport. Unlike
    ''' Button_ueberspringen, it leaves Step_aktuell and the display step numbers unchanged.
    ''' </summary>
    Sub Button_schritt_zusaetzlich(sender As String, geräteadresse As Integer, kanaladresse As Integer) Handles Display_Com_Port1.Button_schritt_wiederholen, Display_Com_Port2.Button_schritt_wiederholen, Display_Com_Port3.Button_schritt_wiederholen, Display_Com_Port4.Button_schritt_wiederholen
        Dim st(23) As comport3.cc_comport
        st(0) = Cc_comport1
        st(1) = Cc_comport2
        st(2) = Cc_comport3
        st(3) = Cc_comport4
        st(4) = Cc_comport5
        st(5) = Cc_comport6
        st(6) = Cc_comport7
        st(7) = Cc_comport8
        st(8) = Cc_comport9
        st(9) = Cc_comport10
        st(10) = Cc_comport11
        st(11) = Cc_comport12
        st(12) = Cc_comport13
        st(13) = Cc_comport14
        st(14) = Cc_comport15
        st(15) = Cc_comport16
        st(16) = Cc_comport17
        st(17) = Cc_comport18
        st(18) = Cc_comport19
        st(19) = Cc_comport20
        st(20) = Cc_comport21
        st(21) = Cc_comport22
        st(22) = Cc_comport23
        st(23) = Cc_comport24

        ' Device and channel are taken from the event as given; geräteadresse must be in 0..23.
        If sender = "Display_Com_Port1" Or sender = "Display_Com_Port2" Or sender = "Display_Com_Port3" Or sender = "Display_Com_Port4" Or sender = "Display_Com_Port5" Or sender = "Display_Com_Port6" Then
            st(geräteadresse).schritt_zusaetzlich(kanaladresse)

        End If
    End Sub

    ''' <summary>
    ''' Deletes a channel's process after auto-exporting its order data to CSV. The editor path can
    ''' ask for confirmation first; the display path never asks.
    ''' </summary>
    Sub deletebutton(sender As String, geräteadresse As Integer, kanaladresse As Integer) Handles Prozsseditor2.deletebutton_gedrueckt, Display_Com_Port1.deletebutton_gedrueckt, Display_Com_Port2.deletebutton_gedrueckt, Display_Com_Port3.deletebutton_gedrueckt, Display_Com_Port4.deletebutton_gedrueckt
        Dim PE(23) As Prozesseditor.Unit
        PE(0) = Prozsseditor2.Unit1
        PE(1) = Prozsseditor2.Unit2
        PE(2) = Prozsseditor2.Unit3
        PE(3) = Prozsseditor2.Unit4
        PE(4) = Prozsseditor2.Unit5
        PE(5) = Prozsseditor2.Unit6
        PE(6) = Prozsseditor2.Unit7
        PE(7) = Prozsseditor2.Unit8
        PE(8) = Prozsseditor2.Unit9
        PE(9) = Prozsseditor2.Unit10
        PE(10) = Prozsseditor2.Unit11
        PE(11) = Prozsseditor2.Unit12
        PE(12) = Prozsseditor2.Unit13
        PE(13) = Prozsseditor2.Unit14
        PE(14) = Prozsseditor2.Unit15
        PE(15) = Prozsseditor2.Unit16
        PE(16) = Prozsseditor2.Unit17
        PE(17) = Prozsseditor2.Unit18
        PE(18) = Prozsseditor2.Unit19
        PE(19) = Prozsseditor2.Unit20
        PE(20) = Prozsseditor2.Unit21
        PE(21) = Prozsseditor2.Unit22
        PE(22) = Prozsseditor2.Unit23
        PE(23) = Prozsseditor2.Unit24

        Dim st(23) As comport3.cc_comport
        st(0) = Cc_comport1
        st(1) = Cc_comport2
        st(2) = Cc_comport3
        st(3) = Cc_comport4
        st(4) = Cc_comport5
        st(5) = Cc_comport6
        st(6) = Cc_comport7
        st(7) = Cc_comport8
        st(8) = Cc_comport9
        st(9) = Cc_comport10
        st(10) = Cc_comport11
        st(11) = Cc_comport12
        st(12) = Cc_comport13
        st(13) = Cc_comport14
        st(14) = Cc_comport15
        st(15) = Cc_comport16
        st(16) = Cc_comport17
        st(17) = Cc_comport18
        st(18) = Cc_comport19
        st(19) = Cc_comport20
        st(20) = Cc_comport21
        st(21) = Cc_comport22
        st(22) = Cc_comport23
        st(23) = Cc_comport24


        ' The editor path scans every device and channel for delete flags set to 1 and handles
        ' each one in turn.
        If sender = "Prozesseditor" Then
            For ger_nummer_10 As Integer = 0 To 23
                For kanal_nummer_10 As Integer = 0 To 3

                    If PE(ger_nummer_10).deletebutton_ausgeloest(kanal_nummer_10) = 1 Then
                        ' The loop indexes overwrite the event parameters, so the confirmation
                        ' text shows the device and channel actually being deleted.
                        geräteadresse = ger_nummer_10
                        kanaladresse = kanal_nummer_10

                        ' The prompt appears only when status_step_pogramm(channel, device) is 0
                        ' or 4. Any other status goes straight to export and delete without
                        ' asking.
                        If status_step_pogramm(kanal_nummer_10, ger_nummer_10) = 0 Or status_step_pogramm(kanal_nummer_10, ger_nummer_10) = 4 Then
                            ' The message is labels(29) followed by "/device/channel", for example
                            ' ".../5/2" for device 5, channel 2, with labels(30) as the caption.
                            Dim MRL As MsgBoxResult = System.Windows.Forms.MessageBox.Show(labels(29) & "/" & geräteadresse.ToString & "/" & kanaladresse.ToString, labels(30),
                                                                                                MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                            ' A Yes answer does nothing inside this Select and falls through to
                            ' the export and delete below.
                            Select Case MRL
                                Case MsgBoxResult.Yes

                                Case MsgBoxResult.No

                                    ' Declining clears the flag, so the request is dropped rather
                                    ' than asked again on the next editor event.
                                    PE(ger_nummer_10).deletebutton_ausgeloest(kanal_nummer_10) = 0
                                    ' Continue For applies to the inner channel loop and moves on
                                    ' to the next channel of the same device, skipping export and
                                    ' delete.
                                    Continue For


                            End Select
                        End If

                        'automatischer export bevor löschen


                        Imort_export1.DataTable_to_CSV_autoexport(Auftragsnummer(kanal_nummer_10 + 1, ger_nummer_10))

                        'löschen
                        st(ger_nummer_10).prozess_loeschen(kanal_nummer_10)
                        ' The flag is cleared only after the export and delete. If either call
                        ' throws, the flag stays 1 and the delete is attempted again on the next
                        ' editor event.
                        PE(ger_nummer_10).deletebutton_ausgeloest(kanal_nummer_10) = 0

                        ' The label and checkbox for the deleted channel are reset with the same
                        ' 0..3 mapping used after a start.
                        Select Case kanal_nummer_10
                            Case 0
                                PE(ger_nummer_10).B_Label_1.Visible = False
                                PE(ger_nummer_10).K1.Checked = False
                            Case 1
                                PE(ger_nummer_10).B_Label_2.Visible = False
                                PE(ger_nummer_10).K2.Checked = False
                            Case 2
                                PE(ger_nummer_10).B_Label_3.Visible = False
                                PE(ger_nummer_10).K3.Checked = False
                            Case 3
                                PE(ger_nummer_10).B_Label_4.Visible = False
                                PE(ger_nummer_10).K4.Checked = False
                        End Select

                    End If
                Next
            Next

        End If

        ' The display path uses the event's indexes as given; for example, channel 0 of device 4
        ' exports Auftragsnummer(1, 4) and then deletes channel 0 on Cc_comport5. The editor unit
        ' at the same index then has that channel's label hidden and checkbox cleared.
        If sender = "Display_Com_Port1" Or sender = "Display_Com_Port2" Or sender = "Display_Com_Port3" Or sender = "Display_Com_Port4" Or sender = "Display_Com_Port5" Or sender = "Display_Com_Port6" Then
            'automatischer export bevor löschen

            Imort_export1.DataTable_to_CSV_autoexport(Auftragsnummer(kanaladresse + 1, geräteadresse))

            'löschen
            st(geräteadresse).prozess_loeschen(kanaladresse)

            Select Case kanaladresse
                Case 0
                    PE(geräteadresse).B_Label_1.Visible = False
                    PE(geräteadresse).K1.Checked = False
                Case 1
                    PE(geräteadresse).B_Label_2.Visible = False
                    PE(geräteadresse).K2.Checked = False
                Case 2
                    PE(geräteadresse).B_Label_3.Visible = False
                    PE(geräteadresse).K3.Checked = False
                Case 3
                    PE(geräteadresse).B_Label_4.Visible = False
                    PE(geräteadresse).K4.Checked = False
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Opens parameter adjustment for one channel and is raised only by the editor. The flag is 1
    ''' when requested and is set to 2 as soon as it is seen. It goes back to 0 only on No or on an
    ''' error.
    ''' </summary>
    Sub anpassenbutton(sender As String, geräteadresse As Integer, kanaladresse As Integer) Handles Prozsseditor2.anpassenbutton_gedrueckt
        Dim PE(23) As Prozesseditor.Unit
        PE(0) = Prozsseditor2.Unit1
        PE(1) = Prozsseditor2.Unit2
        PE(2) = Prozsseditor2.Unit3
        PE(3) = Prozsseditor2.Unit4
        PE(4) = Prozsseditor2.Unit5
        PE(5) = Prozsseditor2.Unit6
        PE(6) = Prozsseditor2.Unit7
        PE(7) = Prozsseditor2.Unit8
        PE(8) = Prozsseditor2.Unit9
        PE(9) = Prozsseditor2.Unit10
        PE(10) = Prozsseditor2.Unit11
        PE(11) = Prozsseditor2.Unit12
        PE(12) = Prozsseditor2.Unit13
        PE(13) = Prozsseditor2.Unit14
        PE(14) = Prozsseditor2.Unit15
        PE(15) = Prozsseditor2.Unit16
        PE(16) = Prozsseditor2.Unit17
        PE(17) = Prozsseditor2.Unit18
        PE(18) = Prozsseditor2.Unit19
        PE(19) = Prozsseditor2.Unit20
        PE(20) = Prozsseditor2.Unit21
        PE(21) = Prozsseditor2.Unit22
        PE(22) = Prozsseditor2.Unit23
        PE(23) = Prozsseditor2.Unit24

        Dim st(23) As comport3.cc_comport
        st(0) = Cc_comport1
        st(1) = Cc_comport2
        st(2) = Cc_comport3
        st(3) = Cc_comport4
        st(4) = Cc_comport5
        st(5) = Cc_comport6
        st(6) = Cc_comport7
        st(7) = Cc_comport8
        st(8) = Cc_comport9
        st(9) = Cc_comport10
        st(10) = Cc_comport11
        st(11) = Cc_comport12
        st(12) = Cc_comport13
        st(13) = Cc_comport14
        st(14) = Cc_comport15
        st(15) = Cc_comport16
        st(16) = Cc_comport17
        st(17) = Cc_comport18
        st(18) = Cc_comport19
        st(19) = Cc_comport20
        st(20) = Cc_comport21
        st(21) = Cc_comport22
        st(22) = Cc_comport23
        st(23) = Cc_comport24


        ' As in the other editor paths, all devices and channels are scanned for flags equal to 1.
        If sender = "Prozesseditor" Then
            For ger_nummer_10 As Integer = 0 To 23
                For kanal_nummer_10 As Integer = 0 To 3

                    If PE(ger_nummer_10).anpassenbutton_ausgeloest(kanal_nummer_10) = 1 Then
                        ' Once the flag is set to 2, the channel is no longer picked up as a new
                        ' request. It stays at 2 after a successful adjustment, and also when the
                        ' status check below fails.
                        PE(ger_nummer_10).anpassenbutton_ausgeloest(kanal_nummer_10) = 2
                        geräteadresse = ger_nummer_10
                        kanaladresse = kanal_nummer_10

                        ' Adjustment is offered only for status 0 or 4. For any other status the
                        ' request is consumed silently, with the flag left at 2.
                        If status_step_pogramm(kanal_nummer_10, ger_nummer_10) = 0 Or status_step_pogramm(kanal_nummer_10, ger_nummer_10) = 4 Then

                            ' The text is labels(32) plus "/device/channel"; labels(33) is the
                            ' caption here and for the error box.
                            Dim MRL As MsgBoxResult = System.Windows.Forms.MessageBox.Show(labels(32) & "/" & geräteadresse.ToString & "/" & kanaladresse.ToString, labels(33),
                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

                            Select Case MRL
                                Case MsgBoxResult.Yes

                                    Try
                                        ' Passes the channel's current step, name, repeat and side
                                        ' counters, order number and area to the editor. The
                                        ' counter arrays are indexed (device, channel + 1), while
                                        ' the name, order and area arrays use (channel + 1,
                                        ' device).
                                        Prozsseditor2.Programmparameter_anpassen(geräteadresse, kanaladresse, Step_aktuell(kanaladresse + 5, geräteadresse), Prozessname(kanaladresse + 1, geräteadresse), positiv_belegen_wiederholungen_ist_anzeige(geräteadresse, kanaladresse + 1), positiv_belegen_wiederholungen_soll_anzeige(geräteadresse, kanaladresse + 1), positiv_belegen_seiten_ist_anzeige(geräteadresse, kanaladresse + 1), positiv_belegen_seiten_soll_anzeige(geräteadresse, kanaladresse + 1), Auftragsnummer(kanaladresse + 1, geräteadresse), flaeche_comport(kanaladresse + 1, geräteadresse))

                                        ' The step code string is converted to Integer implicitly,
                                        ' so "310" becomes 310. A non-numeric code throws and
                                        ' lands in the Catch below, which reports it and resets
                                        ' the flag to 0.
                                        prozess_anpassen_aktueller_Prozessstep = Step_aktuell(kanaladresse + 5, geräteadresse)
                                        ' Exit For leaves only the inner channel loop. Other
                                        ' flagged channels of this device wait for a later event,
                                        ' while the outer loop still goes on to the remaining
                                        ' devices.
                                        Exit For
                                    Catch ex As Exception
                                        ' On failure the flag returns to 0 so the channel can be
                                        ' requested again, and the exception message is shown to
                                        ' the user.
                                        PE(ger_nummer_10).anpassenbutton_ausgeloest(kanal_nummer_10) = 0
                                        System.Windows.Forms.MessageBox.Show(ex.Message, labels(33), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End Try
                                Case MsgBoxResult.No
                                    ' Declining resets the flag to 0, so the channel can be
                                    ' requested again.
                                    PE(ger_nummer_10).anpassenbutton_ausgeloest(kanal_nummer_10) = 0

                            End Select
                        End If

                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' The chosen index is stored in user settings and saved before sprache_einstellen applies it,
    ''' so the language choice persists across runs.
    ''' </summary>
    Sub sprachauswahl() Handles ComboBox1.SelectedIndexChanged
        My.Settings.sprache = ComboBox1.SelectedIndex
        My.Settings.Save()
        sprache_einstellen(ComboBox1.SelectedIndex)
    End Sub

End Class

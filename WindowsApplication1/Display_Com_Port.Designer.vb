<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Display_Com_Port
    Inherits System.Windows.Forms.UserControl
    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.B_Start = New System.Windows.Forms.Button()
        Me.B_Stopp = New System.Windows.Forms.Button()
        Me.B_Refresh = New System.Windows.Forms.Button()
        Me.B_Scann = New System.Windows.Forms.Button()
        Me.CB_Comports = New System.Windows.Forms.ComboBox()
        Me.CB_Baudrate = New System.Windows.Forms.ComboBox()
        Me.L_Comports = New System.Windows.Forms.Label()
        Me.L_Baudrate = New System.Windows.Forms.Label()
        Me.B_Senden = New System.Windows.Forms.Button()
        Me.TB_Strings_to_send = New System.Windows.Forms.TextBox()
        Me.L_Verbundene_Gerate = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TB_Messages = New System.Windows.Forms.TextBox()
        Me.GroupBox_Display_Com_Port = New System.Windows.Forms.GroupBox()
        Me.PB_Scann1 = New System.Windows.Forms.ProgressBar()
        Me.Timer_daten_senden = New System.Windows.Forms.Timer(Me.components)
        Me.GB_Auswahl_Unit1 = New System.Windows.Forms.GroupBox()
        Me.CB_Zuordnung_1_4 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_1_3 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_1_2 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_1_1 = New System.Windows.Forms.CheckBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GB_Auswahl_Unit2 = New System.Windows.Forms.GroupBox()
        Me.CB_Zuordnung_2_4 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_2_3 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_2_2 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_2_1 = New System.Windows.Forms.CheckBox()
        Me.GB_Auswahl_Unit3 = New System.Windows.Forms.GroupBox()
        Me.CB_Zuordnung_3_4 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_3_3 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_3_2 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_3_1 = New System.Windows.Forms.CheckBox()
        Me.GB_Auswahl_Unit4 = New System.Windows.Forms.GroupBox()
        Me.CB_Zuordnung_4_4 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_4_3 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_4_2 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_4_1 = New System.Windows.Forms.CheckBox()
        Me.GB_Auswahl_Unit5 = New System.Windows.Forms.GroupBox()
        Me.CB_Zuordnung_5_4 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_5_3 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_5_2 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_5_1 = New System.Windows.Forms.CheckBox()
        Me.GB_Auswahl_Unit6 = New System.Windows.Forms.GroupBox()
        Me.CB_Zuordnung_6_4 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_6_3 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_6_2 = New System.Windows.Forms.CheckBox()
        Me.CB_Zuordnung_6_1 = New System.Windows.Forms.CheckBox()
        Me.TB_HMI_Interarktion_response = New System.Windows.Forms.TextBox()
        Me.B_Barcode = New System.Windows.Forms.Button()
        Me.GroupBox_Display_Com_Port.SuspendLayout()
        Me.GB_Auswahl_Unit1.SuspendLayout()
        Me.GB_Auswahl_Unit2.SuspendLayout()
        Me.GB_Auswahl_Unit3.SuspendLayout()
        Me.GB_Auswahl_Unit4.SuspendLayout()
        Me.GB_Auswahl_Unit5.SuspendLayout()
        Me.GB_Auswahl_Unit6.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_Start
        '
        Me.B_Start.Location = New System.Drawing.Point(6, 59)
        Me.B_Start.Name = "B_Start"
        Me.B_Start.Size = New System.Drawing.Size(60, 23)
        Me.B_Start.TabIndex = 0
        Me.B_Start.Text = "Start"
        Me.B_Start.UseVisualStyleBackColor = True
        '
        'B_Stopp
        '
        Me.B_Stopp.Location = New System.Drawing.Point(77, 59)
        Me.B_Stopp.Name = "B_Stopp"
        Me.B_Stopp.Size = New System.Drawing.Size(65, 23)
        Me.B_Stopp.TabIndex = 1
        Me.B_Stopp.Text = "Stopp"
        Me.B_Stopp.UseVisualStyleBackColor = True
        '
        'B_Refresh
        '
        Me.B_Refresh.Location = New System.Drawing.Point(229, 59)
        Me.B_Refresh.Name = "B_Refresh"
        Me.B_Refresh.Size = New System.Drawing.Size(65, 23)
        Me.B_Refresh.TabIndex = 2
        Me.B_Refresh.Text = "Refresh"
        Me.B_Refresh.UseVisualStyleBackColor = True
        '
        'B_Scann
        '
        Me.B_Scann.Location = New System.Drawing.Point(155, 59)
        Me.B_Scann.Name = "B_Scann"
        Me.B_Scann.Size = New System.Drawing.Size(65, 23)
        Me.B_Scann.TabIndex = 3
        Me.B_Scann.Text = "Scann"
        Me.B_Scann.UseVisualStyleBackColor = True
        '
        'CB_Comports
        '
        Me.CB_Comports.BackColor = System.Drawing.Color.Snow
        Me.CB_Comports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CB_Comports.FormattingEnabled = True
        Me.CB_Comports.Location = New System.Drawing.Point(229, 32)
        Me.CB_Comports.Name = "CB_Comports"
        Me.CB_Comports.Size = New System.Drawing.Size(65, 21)
        Me.CB_Comports.TabIndex = 13
        '
        'CB_Baudrate
        '
        Me.CB_Baudrate.BackColor = System.Drawing.Color.Snow
        Me.CB_Baudrate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CB_Baudrate.FormattingEnabled = True
        Me.CB_Baudrate.Items.AddRange(New Object() {"115200", "57600", "38400", "19200"})
        Me.CB_Baudrate.Location = New System.Drawing.Point(155, 32)
        Me.CB_Baudrate.Name = "CB_Baudrate"
        Me.CB_Baudrate.Size = New System.Drawing.Size(65, 21)
        Me.CB_Baudrate.TabIndex = 14
        '
        'L_Comports
        '
        Me.L_Comports.AutoSize = True
        Me.L_Comports.Location = New System.Drawing.Point(233, 16)
        Me.L_Comports.Name = "L_Comports"
        Me.L_Comports.Size = New System.Drawing.Size(46, 13)
        Me.L_Comports.TabIndex = 16
        Me.L_Comports.Text = "Comport"
        '
        'L_Baudrate
        '
        Me.L_Baudrate.AutoSize = True
        Me.L_Baudrate.Location = New System.Drawing.Point(159, 16)
        Me.L_Baudrate.Name = "L_Baudrate"
        Me.L_Baudrate.Size = New System.Drawing.Size(32, 13)
        Me.L_Baudrate.TabIndex = 17
        Me.L_Baudrate.Text = "Baud"
        '
        'B_Senden
        '
        Me.B_Senden.Location = New System.Drawing.Point(229, 93)
        Me.B_Senden.Name = "B_Senden"
        Me.B_Senden.Size = New System.Drawing.Size(65, 23)
        Me.B_Senden.TabIndex = 21
        Me.B_Senden.Text = "Send"
        Me.B_Senden.UseVisualStyleBackColor = True
        '
        'TB_Strings_to_send
        '
        Me.TB_Strings_to_send.Location = New System.Drawing.Point(6, 93)
        Me.TB_Strings_to_send.Multiline = True
        Me.TB_Strings_to_send.Name = "TB_Strings_to_send"
        Me.TB_Strings_to_send.Size = New System.Drawing.Size(212, 20)
        Me.TB_Strings_to_send.TabIndex = 22
        '
        'L_Verbundene_Gerate
        '
        Me.L_Verbundene_Gerate.AutoSize = True
        Me.L_Verbundene_Gerate.Location = New System.Drawing.Point(6, 16)
        Me.L_Verbundene_Gerate.Name = "L_Verbundene_Gerate"
        Me.L_Verbundene_Gerate.Size = New System.Drawing.Size(61, 13)
        Me.L_Verbundene_Gerate.TabIndex = 24
        Me.L_Verbundene_Gerate.Text = "Ver. Geräte"
        '
        'SerialPort1
        '
        '
        'TB_Messages
        '
        Me.TB_Messages.Location = New System.Drawing.Point(6, 119)
        Me.TB_Messages.Multiline = True
        Me.TB_Messages.Name = "TB_Messages"
        Me.TB_Messages.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Messages.Size = New System.Drawing.Size(288, 45)
        Me.TB_Messages.TabIndex = 25
        '
        'GroupBox_Display_Com_Port
        '
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.PB_Scann1)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.TB_Messages)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.TB_Strings_to_send)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.B_Senden)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.B_Scann)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.L_Verbundene_Gerate)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.L_Comports)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.B_Refresh)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.B_Stopp)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.L_Baudrate)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.B_Start)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.CB_Comports)
        Me.GroupBox_Display_Com_Port.Controls.Add(Me.CB_Baudrate)
        Me.GroupBox_Display_Com_Port.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_Display_Com_Port.Name = "GroupBox_Display_Com_Port"
        Me.GroupBox_Display_Com_Port.Size = New System.Drawing.Size(302, 170)
        Me.GroupBox_Display_Com_Port.TabIndex = 26
        Me.GroupBox_Display_Com_Port.TabStop = False
        Me.GroupBox_Display_Com_Port.Text = "GroupBox1"
        '
        'PB_Scann1
        '
        Me.PB_Scann1.Location = New System.Drawing.Point(6, 93)
        Me.PB_Scann1.Maximum = 255
        Me.PB_Scann1.Name = "PB_Scann1"
        Me.PB_Scann1.Size = New System.Drawing.Size(214, 23)
        Me.PB_Scann1.TabIndex = 26
        Me.PB_Scann1.Visible = False
        '
        'Timer_daten_senden
        '
        Me.Timer_daten_senden.Enabled = True
        Me.Timer_daten_senden.Interval = 10
        '
        'GB_Auswahl_Unit1
        '
        Me.GB_Auswahl_Unit1.Controls.Add(Me.CB_Zuordnung_1_4)
        Me.GB_Auswahl_Unit1.Controls.Add(Me.CB_Zuordnung_1_3)
        Me.GB_Auswahl_Unit1.Controls.Add(Me.CB_Zuordnung_1_2)
        Me.GB_Auswahl_Unit1.Controls.Add(Me.CB_Zuordnung_1_1)
        Me.GB_Auswahl_Unit1.Location = New System.Drawing.Point(311, 3)
        Me.GB_Auswahl_Unit1.Name = "GB_Auswahl_Unit1"
        Me.GB_Auswahl_Unit1.Size = New System.Drawing.Size(113, 170)
        Me.GB_Auswahl_Unit1.TabIndex = 27
        Me.GB_Auswahl_Unit1.TabStop = False
        Me.GB_Auswahl_Unit1.Text = "HMI Ausgabe aktiv"
        '
        'CB_Zuordnung_1_4
        '
        Me.CB_Zuordnung_1_4.AutoSize = True
        Me.CB_Zuordnung_1_4.Location = New System.Drawing.Point(6, 123)
        Me.CB_Zuordnung_1_4.Name = "CB_Zuordnung_1_4"
        Me.CB_Zuordnung_1_4.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_1_4.TabIndex = 3
        Me.CB_Zuordnung_1_4.Text = "Kanal 4"
        Me.CB_Zuordnung_1_4.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_1_3
        '
        Me.CB_Zuordnung_1_3.AutoSize = True
        Me.CB_Zuordnung_1_3.Location = New System.Drawing.Point(6, 94)
        Me.CB_Zuordnung_1_3.Name = "CB_Zuordnung_1_3"
        Me.CB_Zuordnung_1_3.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_1_3.TabIndex = 2
        Me.CB_Zuordnung_1_3.Text = "Kanal 3"
        Me.CB_Zuordnung_1_3.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_1_2
        '
        Me.CB_Zuordnung_1_2.AutoSize = True
        Me.CB_Zuordnung_1_2.Location = New System.Drawing.Point(6, 65)
        Me.CB_Zuordnung_1_2.Name = "CB_Zuordnung_1_2"
        Me.CB_Zuordnung_1_2.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_1_2.TabIndex = 1
        Me.CB_Zuordnung_1_2.Text = "Kanal 2"
        Me.CB_Zuordnung_1_2.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_1_1
        '
        Me.CB_Zuordnung_1_1.AutoSize = True
        Me.CB_Zuordnung_1_1.Location = New System.Drawing.Point(6, 36)
        Me.CB_Zuordnung_1_1.Name = "CB_Zuordnung_1_1"
        Me.CB_Zuordnung_1_1.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_1_1.TabIndex = 0
        Me.CB_Zuordnung_1_1.Text = "Kanal 1"
        Me.CB_Zuordnung_1_1.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        '
        'GB_Auswahl_Unit2
        '
        Me.GB_Auswahl_Unit2.Controls.Add(Me.CB_Zuordnung_2_4)
        Me.GB_Auswahl_Unit2.Controls.Add(Me.CB_Zuordnung_2_3)
        Me.GB_Auswahl_Unit2.Controls.Add(Me.CB_Zuordnung_2_2)
        Me.GB_Auswahl_Unit2.Controls.Add(Me.CB_Zuordnung_2_1)
        Me.GB_Auswahl_Unit2.Location = New System.Drawing.Point(430, 3)
        Me.GB_Auswahl_Unit2.Name = "GB_Auswahl_Unit2"
        Me.GB_Auswahl_Unit2.Size = New System.Drawing.Size(113, 170)
        Me.GB_Auswahl_Unit2.TabIndex = 28
        Me.GB_Auswahl_Unit2.TabStop = False
        Me.GB_Auswahl_Unit2.Text = "HMI Ausgabe aktiv"
        '
        'CB_Zuordnung_2_4
        '
        Me.CB_Zuordnung_2_4.AutoSize = True
        Me.CB_Zuordnung_2_4.Location = New System.Drawing.Point(6, 123)
        Me.CB_Zuordnung_2_4.Name = "CB_Zuordnung_2_4"
        Me.CB_Zuordnung_2_4.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_2_4.TabIndex = 3
        Me.CB_Zuordnung_2_4.Text = "Kanal 4"
        Me.CB_Zuordnung_2_4.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_2_3
        '
        Me.CB_Zuordnung_2_3.AutoSize = True
        Me.CB_Zuordnung_2_3.Location = New System.Drawing.Point(6, 94)
        Me.CB_Zuordnung_2_3.Name = "CB_Zuordnung_2_3"
        Me.CB_Zuordnung_2_3.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_2_3.TabIndex = 2
        Me.CB_Zuordnung_2_3.Text = "Kanal 3"
        Me.CB_Zuordnung_2_3.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_2_2
        '
        Me.CB_Zuordnung_2_2.AutoSize = True
        Me.CB_Zuordnung_2_2.Location = New System.Drawing.Point(6, 65)
        Me.CB_Zuordnung_2_2.Name = "CB_Zuordnung_2_2"
        Me.CB_Zuordnung_2_2.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_2_2.TabIndex = 1
        Me.CB_Zuordnung_2_2.Text = "Kanal 2"
        Me.CB_Zuordnung_2_2.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_2_1
        '
        Me.CB_Zuordnung_2_1.AutoSize = True
        Me.CB_Zuordnung_2_1.Location = New System.Drawing.Point(6, 36)
        Me.CB_Zuordnung_2_1.Name = "CB_Zuordnung_2_1"
        Me.CB_Zuordnung_2_1.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_2_1.TabIndex = 0
        Me.CB_Zuordnung_2_1.Text = "Kanal 1"
        Me.CB_Zuordnung_2_1.UseVisualStyleBackColor = True
        '
        'GB_Auswahl_Unit3
        '
        Me.GB_Auswahl_Unit3.Controls.Add(Me.CB_Zuordnung_3_4)
        Me.GB_Auswahl_Unit3.Controls.Add(Me.CB_Zuordnung_3_3)
        Me.GB_Auswahl_Unit3.Controls.Add(Me.CB_Zuordnung_3_2)
        Me.GB_Auswahl_Unit3.Controls.Add(Me.CB_Zuordnung_3_1)
        Me.GB_Auswahl_Unit3.Location = New System.Drawing.Point(549, 3)
        Me.GB_Auswahl_Unit3.Name = "GB_Auswahl_Unit3"
        Me.GB_Auswahl_Unit3.Size = New System.Drawing.Size(113, 170)
        Me.GB_Auswahl_Unit3.TabIndex = 29
        Me.GB_Auswahl_Unit3.TabStop = False
        Me.GB_Auswahl_Unit3.Text = "HMI Ausgabe aktiv"
        '
        'CB_Zuordnung_3_4
        '
        Me.CB_Zuordnung_3_4.AutoSize = True
        Me.CB_Zuordnung_3_4.Location = New System.Drawing.Point(6, 123)
        Me.CB_Zuordnung_3_4.Name = "CB_Zuordnung_3_4"
        Me.CB_Zuordnung_3_4.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_3_4.TabIndex = 3
        Me.CB_Zuordnung_3_4.Text = "Kanal 4"
        Me.CB_Zuordnung_3_4.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_3_3
        '
        Me.CB_Zuordnung_3_3.AutoSize = True
        Me.CB_Zuordnung_3_3.Location = New System.Drawing.Point(6, 94)
        Me.CB_Zuordnung_3_3.Name = "CB_Zuordnung_3_3"
        Me.CB_Zuordnung_3_3.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_3_3.TabIndex = 2
        Me.CB_Zuordnung_3_3.Text = "Kanal 3"
        Me.CB_Zuordnung_3_3.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_3_2
        '
        Me.CB_Zuordnung_3_2.AutoSize = True
        Me.CB_Zuordnung_3_2.Location = New System.Drawing.Point(6, 65)
        Me.CB_Zuordnung_3_2.Name = "CB_Zuordnung_3_2"
        Me.CB_Zuordnung_3_2.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_3_2.TabIndex = 1
        Me.CB_Zuordnung_3_2.Text = "Kanal 2"
        Me.CB_Zuordnung_3_2.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_3_1
        '
        Me.CB_Zuordnung_3_1.AutoSize = True
        Me.CB_Zuordnung_3_1.Location = New System.Drawing.Point(6, 36)
        Me.CB_Zuordnung_3_1.Name = "CB_Zuordnung_3_1"
        Me.CB_Zuordnung_3_1.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_3_1.TabIndex = 0
        Me.CB_Zuordnung_3_1.Text = "Kanal 1"
        Me.CB_Zuordnung_3_1.UseVisualStyleBackColor = True
        '
        'GB_Auswahl_Unit4
        '
        Me.GB_Auswahl_Unit4.Controls.Add(Me.CB_Zuordnung_4_4)
        Me.GB_Auswahl_Unit4.Controls.Add(Me.CB_Zuordnung_4_3)
        Me.GB_Auswahl_Unit4.Controls.Add(Me.CB_Zuordnung_4_2)
        Me.GB_Auswahl_Unit4.Controls.Add(Me.CB_Zuordnung_4_1)
        Me.GB_Auswahl_Unit4.Location = New System.Drawing.Point(668, 3)
        Me.GB_Auswahl_Unit4.Name = "GB_Auswahl_Unit4"
        Me.GB_Auswahl_Unit4.Size = New System.Drawing.Size(113, 170)
        Me.GB_Auswahl_Unit4.TabIndex = 30
        Me.GB_Auswahl_Unit4.TabStop = False
        Me.GB_Auswahl_Unit4.Text = "HMI Ausgabe aktiv"
        '
        'CB_Zuordnung_4_4
        '
        Me.CB_Zuordnung_4_4.AutoSize = True
        Me.CB_Zuordnung_4_4.Location = New System.Drawing.Point(6, 123)
        Me.CB_Zuordnung_4_4.Name = "CB_Zuordnung_4_4"
        Me.CB_Zuordnung_4_4.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_4_4.TabIndex = 3
        Me.CB_Zuordnung_4_4.Text = "Kanal 4"
        Me.CB_Zuordnung_4_4.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_4_3
        '
        Me.CB_Zuordnung_4_3.AutoSize = True
        Me.CB_Zuordnung_4_3.Location = New System.Drawing.Point(6, 94)
        Me.CB_Zuordnung_4_3.Name = "CB_Zuordnung_4_3"
        Me.CB_Zuordnung_4_3.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_4_3.TabIndex = 2
        Me.CB_Zuordnung_4_3.Text = "Kanal 3"
        Me.CB_Zuordnung_4_3.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_4_2
        '
        Me.CB_Zuordnung_4_2.AutoSize = True
        Me.CB_Zuordnung_4_2.Location = New System.Drawing.Point(6, 65)
        Me.CB_Zuordnung_4_2.Name = "CB_Zuordnung_4_2"
        Me.CB_Zuordnung_4_2.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_4_2.TabIndex = 1
        Me.CB_Zuordnung_4_2.Text = "Kanal 2"
        Me.CB_Zuordnung_4_2.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_4_1
        '
        Me.CB_Zuordnung_4_1.AutoSize = True
        Me.CB_Zuordnung_4_1.Location = New System.Drawing.Point(6, 36)
        Me.CB_Zuordnung_4_1.Name = "CB_Zuordnung_4_1"
        Me.CB_Zuordnung_4_1.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_4_1.TabIndex = 0
        Me.CB_Zuordnung_4_1.Text = "Kanal 1"
        Me.CB_Zuordnung_4_1.UseVisualStyleBackColor = True
        '
        'GB_Auswahl_Unit5
        '
        Me.GB_Auswahl_Unit5.Controls.Add(Me.CB_Zuordnung_5_4)
        Me.GB_Auswahl_Unit5.Controls.Add(Me.CB_Zuordnung_5_3)
        Me.GB_Auswahl_Unit5.Controls.Add(Me.CB_Zuordnung_5_2)
        Me.GB_Auswahl_Unit5.Controls.Add(Me.CB_Zuordnung_5_1)
        Me.GB_Auswahl_Unit5.Location = New System.Drawing.Point(787, 3)
        Me.GB_Auswahl_Unit5.Name = "GB_Auswahl_Unit5"
        Me.GB_Auswahl_Unit5.Size = New System.Drawing.Size(113, 170)
        Me.GB_Auswahl_Unit5.TabIndex = 31
        Me.GB_Auswahl_Unit5.TabStop = False
        Me.GB_Auswahl_Unit5.Text = "HMI Ausgabe aktiv"
        '
        'CB_Zuordnung_5_4
        '
        Me.CB_Zuordnung_5_4.AutoSize = True
        Me.CB_Zuordnung_5_4.Location = New System.Drawing.Point(6, 123)
        Me.CB_Zuordnung_5_4.Name = "CB_Zuordnung_5_4"
        Me.CB_Zuordnung_5_4.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_5_4.TabIndex = 3
        Me.CB_Zuordnung_5_4.Text = "Kanal 4"
        Me.CB_Zuordnung_5_4.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_5_3
        '
        Me.CB_Zuordnung_5_3.AutoSize = True
        Me.CB_Zuordnung_5_3.Location = New System.Drawing.Point(6, 94)
        Me.CB_Zuordnung_5_3.Name = "CB_Zuordnung_5_3"
        Me.CB_Zuordnung_5_3.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_5_3.TabIndex = 2
        Me.CB_Zuordnung_5_3.Text = "Kanal 3"
        Me.CB_Zuordnung_5_3.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_5_2
        '
        Me.CB_Zuordnung_5_2.AutoSize = True
        Me.CB_Zuordnung_5_2.Location = New System.Drawing.Point(6, 65)
        Me.CB_Zuordnung_5_2.Name = "CB_Zuordnung_5_2"
        Me.CB_Zuordnung_5_2.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_5_2.TabIndex = 1
        Me.CB_Zuordnung_5_2.Text = "Kanal 2"
        Me.CB_Zuordnung_5_2.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_5_1
        '
        Me.CB_Zuordnung_5_1.AutoSize = True
        Me.CB_Zuordnung_5_1.Location = New System.Drawing.Point(6, 36)
        Me.CB_Zuordnung_5_1.Name = "CB_Zuordnung_5_1"
        Me.CB_Zuordnung_5_1.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_5_1.TabIndex = 0
        Me.CB_Zuordnung_5_1.Text = "Kanal 1"
        Me.CB_Zuordnung_5_1.UseVisualStyleBackColor = True
        '
        'GB_Auswahl_Unit6
        '
        Me.GB_Auswahl_Unit6.Controls.Add(Me.CB_Zuordnung_6_4)
        Me.GB_Auswahl_Unit6.Controls.Add(Me.CB_Zuordnung_6_3)
        Me.GB_Auswahl_Unit6.Controls.Add(Me.CB_Zuordnung_6_2)
        Me.GB_Auswahl_Unit6.Controls.Add(Me.CB_Zuordnung_6_1)
        Me.GB_Auswahl_Unit6.Location = New System.Drawing.Point(906, 3)
        Me.GB_Auswahl_Unit6.Name = "GB_Auswahl_Unit6"
        Me.GB_Auswahl_Unit6.Size = New System.Drawing.Size(113, 170)
        Me.GB_Auswahl_Unit6.TabIndex = 32
        Me.GB_Auswahl_Unit6.TabStop = False
        Me.GB_Auswahl_Unit6.Text = "HMI Ausgabe aktiv"
        '
        'CB_Zuordnung_6_4
        '
        Me.CB_Zuordnung_6_4.AutoSize = True
        Me.CB_Zuordnung_6_4.Location = New System.Drawing.Point(6, 123)
        Me.CB_Zuordnung_6_4.Name = "CB_Zuordnung_6_4"
        Me.CB_Zuordnung_6_4.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_6_4.TabIndex = 3
        Me.CB_Zuordnung_6_4.Text = "Kanal 4"
        Me.CB_Zuordnung_6_4.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_6_3
        '
        Me.CB_Zuordnung_6_3.AutoSize = True
        Me.CB_Zuordnung_6_3.Location = New System.Drawing.Point(6, 94)
        Me.CB_Zuordnung_6_3.Name = "CB_Zuordnung_6_3"
        Me.CB_Zuordnung_6_3.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_6_3.TabIndex = 2
        Me.CB_Zuordnung_6_3.Text = "Kanal 3"
        Me.CB_Zuordnung_6_3.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_6_2
        '
        Me.CB_Zuordnung_6_2.AutoSize = True
        Me.CB_Zuordnung_6_2.Location = New System.Drawing.Point(6, 65)
        Me.CB_Zuordnung_6_2.Name = "CB_Zuordnung_6_2"
        Me.CB_Zuordnung_6_2.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_6_2.TabIndex = 1
        Me.CB_Zuordnung_6_2.Text = "Kanal 2"
        Me.CB_Zuordnung_6_2.UseVisualStyleBackColor = True
        '
        'CB_Zuordnung_6_1
        '
        Me.CB_Zuordnung_6_1.AutoSize = True
        Me.CB_Zuordnung_6_1.Location = New System.Drawing.Point(6, 36)
        Me.CB_Zuordnung_6_1.Name = "CB_Zuordnung_6_1"
        Me.CB_Zuordnung_6_1.Size = New System.Drawing.Size(62, 17)
        Me.CB_Zuordnung_6_1.TabIndex = 0
        Me.CB_Zuordnung_6_1.Text = "Kanal 1"
        Me.CB_Zuordnung_6_1.UseVisualStyleBackColor = True
        '
        'TB_HMI_Interarktion_response
        '
        Me.TB_HMI_Interarktion_response.Location = New System.Drawing.Point(1037, 145)
        Me.TB_HMI_Interarktion_response.Name = "TB_HMI_Interarktion_response"
        Me.TB_HMI_Interarktion_response.Size = New System.Drawing.Size(100, 20)
        Me.TB_HMI_Interarktion_response.TabIndex = 34
        Me.TB_HMI_Interarktion_response.Visible = False
        '
        'B_Barcode
        '
        Me.B_Barcode.Location = New System.Drawing.Point(1037, 35)
        Me.B_Barcode.Name = "B_Barcode"
        Me.B_Barcode.Size = New System.Drawing.Size(75, 23)
        Me.B_Barcode.TabIndex = 35
        Me.B_Barcode.Text = "B_send"
        Me.B_Barcode.UseVisualStyleBackColor = True
        Me.B_Barcode.Visible = False
        '
        'Display_Com_Port
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.B_Barcode)
        Me.Controls.Add(Me.TB_HMI_Interarktion_response)
        Me.Controls.Add(Me.GB_Auswahl_Unit6)
        Me.Controls.Add(Me.GB_Auswahl_Unit5)
        Me.Controls.Add(Me.GB_Auswahl_Unit4)
        Me.Controls.Add(Me.GB_Auswahl_Unit3)
        Me.Controls.Add(Me.GB_Auswahl_Unit2)
        Me.Controls.Add(Me.GB_Auswahl_Unit1)
        Me.Controls.Add(Me.GroupBox_Display_Com_Port)
        Me.Name = "Display_Com_Port"
        Me.Size = New System.Drawing.Size(1350, 180)
        Me.GroupBox_Display_Com_Port.ResumeLayout(False)
        Me.GroupBox_Display_Com_Port.PerformLayout()
        Me.GB_Auswahl_Unit1.ResumeLayout(False)
        Me.GB_Auswahl_Unit1.PerformLayout()
        Me.GB_Auswahl_Unit2.ResumeLayout(False)
        Me.GB_Auswahl_Unit2.PerformLayout()
        Me.GB_Auswahl_Unit3.ResumeLayout(False)
        Me.GB_Auswahl_Unit3.PerformLayout()
        Me.GB_Auswahl_Unit4.ResumeLayout(False)
        Me.GB_Auswahl_Unit4.PerformLayout()
        Me.GB_Auswahl_Unit5.ResumeLayout(False)
        Me.GB_Auswahl_Unit5.PerformLayout()
        Me.GB_Auswahl_Unit6.ResumeLayout(False)
        Me.GB_Auswahl_Unit6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_Start As System.Windows.Forms.Button
    Friend WithEvents B_Stopp As System.Windows.Forms.Button
    Friend WithEvents B_Refresh As System.Windows.Forms.Button
    Friend WithEvents B_Scann As System.Windows.Forms.Button
    Public WithEvents CB_Comports As System.Windows.Forms.ComboBox
    Public WithEvents CB_Baudrate As System.Windows.Forms.ComboBox
    Public WithEvents L_Comports As System.Windows.Forms.Label
    Public WithEvents L_Baudrate As System.Windows.Forms.Label
    Friend WithEvents B_Senden As System.Windows.Forms.Button
    Friend WithEvents TB_Strings_to_send As System.Windows.Forms.TextBox
    Public WithEvents L_Verbundene_Gerate As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TB_Messages As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_Display_Com_Port As System.Windows.Forms.GroupBox
    Friend WithEvents PB_Scann1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GB_Auswahl_Unit1 As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Zuordnung_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GB_Auswahl_Unit2 As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Zuordnung_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Auswahl_Unit3 As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Zuordnung_3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Auswahl_Unit4 As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Zuordnung_4_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_4_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_4_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_4_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Auswahl_Unit5 As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Zuordnung_5_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_5_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_5_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_5_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Auswahl_Unit6 As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Zuordnung_6_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_6_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_6_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zuordnung_6_1 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_HMI_Interarktion_response As System.Windows.Forms.TextBox
    Friend WithEvents B_Barcode As System.Windows.Forms.Button
    Public WithEvents Timer_daten_senden As System.Windows.Forms.Timer

End Class

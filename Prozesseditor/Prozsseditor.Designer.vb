Partial Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()


        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()


        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()


        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()


        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()


        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()


        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()

        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_Spannung = New System.Windows.Forms.RadioButton()
        Me.B_barcode_laden = New System.Windows.Forms.Button()
        Me.TB_barcode = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.B_senden = New System.Windows.Forms.Button()
        Me.B_Prozess_anlegen_uebergeben = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_load = New System.Windows.Forms.Button()
        Me.RB_positiv = New System.Windows.Forms.RadioButton()
        Me.RB_negativ = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GB_Stromplan = New System.Windows.Forms.GroupBox()
        Me.TB_Aufwachsrate = New System.Windows.Forms.TextBox()
        Me.L_Aufwachsrate = New System.Windows.Forms.Label()
        Me.TB_Stromplan = New System.Windows.Forms.TextBox()
        Me.L_Stromplan = New System.Windows.Forms.Label()
        Me.TB_Schutzpotenzial = New System.Windows.Forms.TextBox()
        Me.L_Ruhepotenzial = New System.Windows.Forms.Label()
        Me.GB_Fertigungsauftrag = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_L_Einsatzmenge = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Einsatzmenge = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Istmenge = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Istmenge = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Sollmenge = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Sollmenge = New System.Windows.Forms.TextBox()
        Me.NuD_Anzahl_Schritte = New System.Windows.Forms.NumericUpDown()
        Me.KSQ_P_L_Personalnummer = New System.Windows.Forms.Label()
        Me.L_Anzahl_Schritte = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Personalnummer = New System.Windows.Forms.TextBox()
        Me.L_Schichtdicke = New System.Windows.Forms.Label()
        Me.TB_Fertigungsauftrag = New System.Windows.Forms.TextBox()
        Me.TB_SChichtdicke = New System.Windows.Forms.TextBox()
        Me.L_Fertigungsauftrag = New System.Windows.Forms.Label()
        Me.TB_flaeche_in_dm2_vorgabe = New System.Windows.Forms.TextBox()
        Me.L_Flaeche_in_dm2 = New System.Windows.Forms.Label()
        Me.L_AH_dm2 = New System.Windows.Forms.Label()
        Me.T_Wiederholungen = New System.Windows.Forms.TextBox()
        Me.L_Startzeitvorwahl = New System.Windows.Forms.Label()
        Me.TB_dauer = New System.Windows.Forms.TextBox()
        Me.TB_Startzeitvorwahl = New System.Windows.Forms.TextBox()
        Me.L_Wiederholungen = New System.Windows.Forms.Label()
        Me.TB_AH_DM2 = New System.Windows.Forms.TextBox()
        Me.L_Dauer = New System.Windows.Forms.Label()
        Me.TB_vorraussichtliches_ende = New System.Windows.Forms.TextBox()
        Me.L_ende_start_jetzt = New System.Windows.Forms.Label()
        Me.GB_Stammdaten = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_L_Materialnummer_1 = New System.Windows.Forms.Label()
        Me.KSQ_P_L_Materialnummer_2 = New System.Windows.Forms.Label()
        Me.KSQ_P_L_Kurztext = New System.Windows.Forms.Label()
        Me.KSQ_P_L_Sollarbeitsplatz = New System.Windows.Forms.Label()
        Me.KSQ_P_L_Kunde = New System.Windows.Forms.Label()
        Me.KSQ_P_L_Arbeitsgangnummer = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Materialnummer_1 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_TB_Materialnummer_2 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_TB_Kurztext = New System.Windows.Forms.TextBox()
        Me.KSQ_P_TB_Sollarbeitsplatz = New System.Windows.Forms.TextBox()
        Me.KSQ_P_TB_Kunde = New System.Windows.Forms.TextBox()
        Me.KSQ_P_TB_Arbeitsgangnummer = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.CB_Stromplan_angepasst = New System.Windows.Forms.CheckBox()
        Me.CB_Stromplan_importiert = New System.Windows.Forms.CheckBox()
        Me.CB_Stromplan_manuel = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.KSQpositiv_panel = New System.Windows.Forms.FlowLayoutPanel()
        Me.KSQ_p_GB_Schutzpotenzial = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_L_Schutzpotenzial_Wert = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT = New System.Windows.Forms.TextBox()
        Me.KSQ_p_GB_Vornickel = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_RB_Vornickel_Autostart = New System.Windows.Forms.CheckBox()
        Me.KSQ_P_TB_Vornickel_Zeit_soll = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Vornickel_Dauer_Soll = New System.Windows.Forms.Label()
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial = New System.Windows.Forms.CheckBox()
        Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Vornickel_Strom_soll = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Stromdichte_Soll = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Vornickel_Autostartverzöreung = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Vornickel_Autostartverzöreung = New System.Windows.Forms.Label()
        Me.KSQ_P_L_Vornickel_Autostart = New System.Windows.Forms.Label()
        Me.KSQ_p_GB_Belegen = New System.Windows.Forms.GroupBox()
        Me.KSQ_p_L_Anzahl_Belegenseiten = New System.Windows.Forms.Label()
        Me.KSQ_p_NUD_Anzahl_Belegenseiten = New System.Windows.Forms.NumericUpDown()
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Wiederholungen_soll = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Zeit_soll = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Zeit_soll = New System.Windows.Forms.Label()
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial = New System.Windows.Forms.CheckBox()
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Strom_soll = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Strom_soll = New System.Windows.Forms.Label()
        Me.KSQ_p_GB_Belegen1 = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll1 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Wiederholungen_soll1 = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Zeit_soll1 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Zeit_soll1 = New System.Windows.Forms.Label()
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1 = New System.Windows.Forms.CheckBox()
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1 = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Strom_soll1 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Strom_soll1 = New System.Windows.Forms.Label()
        Me.KSQ_p_GB_Belegen2 = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll2 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Wiederholungen_soll2 = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Zeit_soll2 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Zeit_soll2 = New System.Windows.Forms.Label()
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2 = New System.Windows.Forms.CheckBox()
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2 = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Strom_soll2 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Strom_soll2 = New System.Windows.Forms.Label()
        Me.KSQ_p_GB_Belegen3 = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll3 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Wiederholungen_soll3 = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Zeit_soll3 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Zeit_soll3 = New System.Windows.Forms.Label()
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3 = New System.Windows.Forms.CheckBox()
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3 = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Belegen_Strom_soll3 = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Belegen_Strom_soll3 = New System.Windows.Forms.Label()
        Me.KSQ_p_GB_Einbetten = New System.Windows.Forms.GroupBox()
        Me.KSQ_P_L_Einbetten_Strom_soll = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Einbetten_Strom_soll = New System.Windows.Forms.TextBox()
        Me.KSQ_P_TB_Einbetten_Zeit_soll = New System.Windows.Forms.TextBox()
        Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss = New System.Windows.Forms.Label()
        Me.KSQ_P_L_Einbetten_Zeit_soll = New System.Windows.Forms.Label()
        Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss = New System.Windows.Forms.TextBox()
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial = New System.Windows.Forms.CheckBox()
        Me.Panel_negativ_Prozess = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_Uebergeben = New System.Windows.Forms.TableLayoutPanel()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.UserControl116 = New Prozesseditor.UserControl1()
        Me.UserControl115 = New Prozesseditor.UserControl1()
        Me.UserControl114 = New Prozesseditor.UserControl1()
        Me.UserControl113 = New Prozesseditor.UserControl1()
        Me.UserControl112 = New Prozesseditor.UserControl1()
        Me.UserControl111 = New Prozesseditor.UserControl1()
        Me.UserControl110 = New Prozesseditor.UserControl1()
        Me.UserControl19 = New Prozesseditor.UserControl1()
        Me.UserControl18 = New Prozesseditor.UserControl1()
        Me.UserControl17 = New Prozesseditor.UserControl1()
        Me.UserControl16 = New Prozesseditor.UserControl1()
        Me.UserControl15 = New Prozesseditor.UserControl1()
        Me.UserControl14 = New Prozesseditor.UserControl1()
        Me.UserControl13 = New Prozesseditor.UserControl1()
        Me.UserControl12 = New Prozesseditor.UserControl1()
        Me.UserControl11 = New Prozesseditor.UserControl1()
        Me.Unit3 = New Prozesseditor.Unit()
        Me.Unit2 = New Prozesseditor.Unit()
        Me.Unit1 = New Prozesseditor.Unit()
        Me.Unit4 = New Prozesseditor.Unit()
        Me.Unit5 = New Prozesseditor.Unit()
        Me.Unit6 = New Prozesseditor.Unit()
        Me.Unit7 = New Prozesseditor.Unit()
        Me.Unit8 = New Prozesseditor.Unit()
        Me.Unit9 = New Prozesseditor.Unit()
        Me.Unit10 = New Prozesseditor.Unit()
        Me.Unit11 = New Prozesseditor.Unit()
        Me.Unit12 = New Prozesseditor.Unit()
        Me.Unit13 = New Prozesseditor.Unit()
        Me.Unit14 = New Prozesseditor.Unit()
        Me.Unit15 = New Prozesseditor.Unit()
        Me.Unit16 = New Prozesseditor.Unit()
        Me.Unit17 = New Prozesseditor.Unit()
        Me.Unit18 = New Prozesseditor.Unit()
        Me.Unit19 = New Prozesseditor.Unit()
        Me.Unit20 = New Prozesseditor.Unit()
        Me.Unit21 = New Prozesseditor.Unit()
        Me.Unit22 = New Prozesseditor.Unit()
        Me.Unit23 = New Prozesseditor.Unit()
        Me.Unit24 = New Prozesseditor.Unit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GB_Stromplan.SuspendLayout()
        Me.GB_Fertigungsauftrag.SuspendLayout()
        CType(Me.NuD_Anzahl_Schritte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Stammdaten.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.KSQpositiv_panel.SuspendLayout()
        Me.KSQ_p_GB_Schutzpotenzial.SuspendLayout()
        Me.KSQ_p_GB_Vornickel.SuspendLayout()
        Me.KSQ_p_GB_Belegen.SuspendLayout()
        CType(Me.KSQ_p_NUD_Anzahl_Belegenseiten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KSQ_p_GB_Belegen1.SuspendLayout()
        Me.KSQ_p_GB_Belegen2.SuspendLayout()
        Me.KSQ_p_GB_Belegen3.SuspendLayout()
        Me.KSQ_p_GB_Einbetten.SuspendLayout()
        Me.Panel_negativ_Prozess.SuspendLayout()
        Me.Panel_Uebergeben.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(1900, 900)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Prozess Editor"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Chart1, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 13)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 256.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 453.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1900, 887)
        Me.TableLayoutPanel2.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GB_Stromplan)
        Me.Panel1.Controls.Add(Me.GB_Fertigungsauftrag)
        Me.Panel1.Controls.Add(Me.GB_Stammdaten)
        Me.Panel1.Controls.Add(Me.DataGridView2)
        Me.Panel1.Controls.Add(Me.CB_Stromplan_angepasst)
        Me.Panel1.Controls.Add(Me.CB_Stromplan_importiert)
        Me.Panel1.Controls.Add(Me.CB_Stromplan_manuel)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1900, 256)
        Me.Panel1.TabIndex = 18
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_Spannung)
        Me.GroupBox2.Controls.Add(Me.B_barcode_laden)
        Me.GroupBox2.Controls.Add(Me.TB_barcode)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.B_senden)
        Me.GroupBox2.Controls.Add(Me.B_Prozess_anlegen_uebergeben)
        Me.GroupBox2.Controls.Add(Me.B_Save)
        Me.GroupBox2.Controls.Add(Me.B_load)
        Me.GroupBox2.Controls.Add(Me.RB_positiv)
        Me.GroupBox2.Controls.Add(Me.RB_negativ)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Location = New System.Drawing.Point(801, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 230)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Stromplan Daten"
        '
        'RB_Spannung
        '
        Me.RB_Spannung.AutoSize = True
        Me.RB_Spannung.Location = New System.Drawing.Point(136, 96)
        Me.RB_Spannung.Name = "RB_Spannung"
        Me.RB_Spannung.Size = New System.Drawing.Size(74, 17)
        Me.RB_Spannung.TabIndex = 42
        Me.RB_Spannung.Text = "Spannung"
        Me.RB_Spannung.UseVisualStyleBackColor = True
        '
        'B_barcode_laden
        '
        Me.B_barcode_laden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_barcode_laden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_barcode_laden.Location = New System.Drawing.Point(117, 70)
        Me.B_barcode_laden.Name = "B_barcode_laden"
        Me.B_barcode_laden.Size = New System.Drawing.Size(106, 21)
        Me.B_barcode_laden.TabIndex = 41
        Me.B_barcode_laden.Text = "FA Suchen"
        Me.B_barcode_laden.UseVisualStyleBackColor = True
        '
        'TB_barcode
        '
        Me.TB_barcode.Location = New System.Drawing.Point(6, 71)
        Me.TB_barcode.Name = "TB_barcode"
        Me.TB_barcode.Size = New System.Drawing.Size(104, 20)
        Me.TB_barcode.TabIndex = 40
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(6, 181)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(217, 39)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "Programm / Fertigungsauftrag"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'B_senden
        '
        Me.B_senden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_senden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_senden.Location = New System.Drawing.Point(6, 143)
        Me.B_senden.Name = "B_senden"
        Me.B_senden.Size = New System.Drawing.Size(217, 33)
        Me.B_senden.TabIndex = 30
        Me.B_senden.Text = "Daten senden"
        Me.B_senden.UseVisualStyleBackColor = True
        '
        'B_Prozess_anlegen_uebergeben
        '
        Me.B_Prozess_anlegen_uebergeben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Prozess_anlegen_uebergeben.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_Prozess_anlegen_uebergeben.Location = New System.Drawing.Point(6, 16)
        Me.B_Prozess_anlegen_uebergeben.Name = "B_Prozess_anlegen_uebergeben"
        Me.B_Prozess_anlegen_uebergeben.Size = New System.Drawing.Size(105, 50)
        Me.B_Prozess_anlegen_uebergeben.TabIndex = 25
        Me.B_Prozess_anlegen_uebergeben.Text = "Prozess " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "anlegen"
        Me.B_Prozess_anlegen_uebergeben.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_Save.Location = New System.Drawing.Point(6, 116)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(105, 23)
        Me.B_Save.TabIndex = 7
        Me.B_Save.Text = "Speichern"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'B_load
        '
        Me.B_load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_load.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_load.Location = New System.Drawing.Point(117, 16)
        Me.B_load.Name = "B_load"
        Me.B_load.Size = New System.Drawing.Size(106, 50)
        Me.B_load.TabIndex = 16
        Me.B_load.Text = "Prozess laden"
        Me.B_load.UseVisualStyleBackColor = True
        '
        'RB_positiv
        '
        Me.RB_positiv.AutoSize = True
        Me.RB_positiv.Checked = True
        Me.RB_positiv.Location = New System.Drawing.Point(6, 96)
        Me.RB_positiv.Name = "RB_positiv"
        Me.RB_positiv.Size = New System.Drawing.Size(56, 17)
        Me.RB_positiv.TabIndex = 38
        Me.RB_positiv.TabStop = True
        Me.RB_positiv.Text = "Positiv"
        Me.RB_positiv.UseVisualStyleBackColor = True
        '
        'RB_negativ
        '
        Me.RB_negativ.AutoSize = True
        Me.RB_negativ.Location = New System.Drawing.Point(68, 96)
        Me.RB_negativ.Name = "RB_negativ"
        Me.RB_negativ.Size = New System.Drawing.Size(62, 17)
        Me.RB_negativ.TabIndex = 39
        Me.RB_negativ.Text = "Negativ"
        Me.RB_negativ.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(117, 116)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(106, 23)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Löschen"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GB_Stromplan
        '
        Me.GB_Stromplan.Controls.Add(Me.TB_Aufwachsrate)
        Me.GB_Stromplan.Controls.Add(Me.L_Aufwachsrate)
        Me.GB_Stromplan.Controls.Add(Me.TB_Stromplan)
        Me.GB_Stromplan.Controls.Add(Me.L_Stromplan)
        Me.GB_Stromplan.Controls.Add(Me.TB_Schutzpotenzial)
        Me.GB_Stromplan.Controls.Add(Me.L_Ruhepotenzial)
        Me.GB_Stromplan.Location = New System.Drawing.Point(269, 3)
        Me.GB_Stromplan.Name = "GB_Stromplan"
        Me.GB_Stromplan.Size = New System.Drawing.Size(240, 230)
        Me.GB_Stromplan.TabIndex = 42
        Me.GB_Stromplan.TabStop = False
        Me.GB_Stromplan.Text = "Stromplan Daten"
        '
        'TB_Aufwachsrate
        '
        Me.TB_Aufwachsrate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Aufwachsrate.Location = New System.Drawing.Point(6, 120)
        Me.TB_Aufwachsrate.Name = "TB_Aufwachsrate"
        Me.TB_Aufwachsrate.Size = New System.Drawing.Size(100, 20)
        Me.TB_Aufwachsrate.TabIndex = 40
        Me.TB_Aufwachsrate.Text = "12,3"
        '
        'L_Aufwachsrate
        '
        Me.L_Aufwachsrate.AutoSize = True
        Me.L_Aufwachsrate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Aufwachsrate.Location = New System.Drawing.Point(3, 100)
        Me.L_Aufwachsrate.Name = "L_Aufwachsrate"
        Me.L_Aufwachsrate.Size = New System.Drawing.Size(99, 13)
        Me.L_Aufwachsrate.TabIndex = 38
        Me.L_Aufwachsrate.Text = "Aufwachsrate µm*h"
        '
        'TB_Stromplan
        '
        Me.TB_Stromplan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan.Location = New System.Drawing.Point(6, 32)
        Me.TB_Stromplan.Name = "TB_Stromplan"
        Me.TB_Stromplan.Size = New System.Drawing.Size(100, 20)
        Me.TB_Stromplan.TabIndex = 13
        '
        'L_Stromplan
        '
        Me.L_Stromplan.AutoSize = True
        Me.L_Stromplan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Stromplan.Location = New System.Drawing.Point(6, 15)
        Me.L_Stromplan.Name = "L_Stromplan"
        Me.L_Stromplan.Size = New System.Drawing.Size(54, 13)
        Me.L_Stromplan.TabIndex = 19
        Me.L_Stromplan.Text = "Stromplan"
        '
        'TB_Schutzpotenzial
        '
        Me.TB_Schutzpotenzial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Schutzpotenzial.Location = New System.Drawing.Point(6, 73)
        Me.TB_Schutzpotenzial.Name = "TB_Schutzpotenzial"
        Me.TB_Schutzpotenzial.Size = New System.Drawing.Size(100, 20)
        Me.TB_Schutzpotenzial.TabIndex = 36
        Me.TB_Schutzpotenzial.Text = "0"
        '
        'L_Ruhepotenzial
        '
        Me.L_Ruhepotenzial.AutoSize = True
        Me.L_Ruhepotenzial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Ruhepotenzial.Location = New System.Drawing.Point(6, 56)
        Me.L_Ruhepotenzial.Name = "L_Ruhepotenzial"
        Me.L_Ruhepotenzial.Size = New System.Drawing.Size(82, 13)
        Me.L_Ruhepotenzial.TabIndex = 34
        Me.L_Ruhepotenzial.Text = "Schutzpotenzial"
        '
        'GB_Fertigungsauftrag
        '
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_L_Einsatzmenge)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_TB_Einsatzmenge)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_L_Istmenge)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_TB_Istmenge)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_L_Sollmenge)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_TB_Sollmenge)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.NuD_Anzahl_Schritte)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_L_Personalnummer)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_Anzahl_Schritte)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.KSQ_P_TB_Personalnummer)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_Schichtdicke)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.TB_Fertigungsauftrag)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.TB_SChichtdicke)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_Fertigungsauftrag)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.TB_flaeche_in_dm2_vorgabe)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_Flaeche_in_dm2)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_AH_dm2)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.T_Wiederholungen)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_Startzeitvorwahl)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.TB_dauer)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.TB_Startzeitvorwahl)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_Wiederholungen)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.TB_AH_DM2)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_Dauer)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.TB_vorraussichtliches_ende)
        Me.GB_Fertigungsauftrag.Controls.Add(Me.L_ende_start_jetzt)
        Me.GB_Fertigungsauftrag.Location = New System.Drawing.Point(515, 3)
        Me.GB_Fertigungsauftrag.Name = "GB_Fertigungsauftrag"
        Me.GB_Fertigungsauftrag.Size = New System.Drawing.Size(272, 230)
        Me.GB_Fertigungsauftrag.TabIndex = 43
        Me.GB_Fertigungsauftrag.TabStop = False
        Me.GB_Fertigungsauftrag.Text = "Fertigungsauftrag"
        '
        'KSQ_P_L_Einsatzmenge
        '
        Me.KSQ_P_L_Einsatzmenge.AutoSize = True
        Me.KSQ_P_L_Einsatzmenge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Einsatzmenge.Location = New System.Drawing.Point(7, 183)
        Me.KSQ_P_L_Einsatzmenge.Name = "KSQ_P_L_Einsatzmenge"
        Me.KSQ_P_L_Einsatzmenge.Size = New System.Drawing.Size(73, 13)
        Me.KSQ_P_L_Einsatzmenge.TabIndex = 45
        Me.KSQ_P_L_Einsatzmenge.Text = "Einsatzmenge"
        '
        'KSQ_P_TB_Einsatzmenge
        '
        Me.KSQ_P_TB_Einsatzmenge.BackColor = System.Drawing.SystemColors.Window
        Me.KSQ_P_TB_Einsatzmenge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Einsatzmenge.Location = New System.Drawing.Point(7, 201)
        Me.KSQ_P_TB_Einsatzmenge.Name = "KSQ_P_TB_Einsatzmenge"
        Me.KSQ_P_TB_Einsatzmenge.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Einsatzmenge.TabIndex = 44
        '
        'KSQ_P_L_Istmenge
        '
        Me.KSQ_P_L_Istmenge.AutoSize = True
        Me.KSQ_P_L_Istmenge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Istmenge.Location = New System.Drawing.Point(121, 138)
        Me.KSQ_P_L_Istmenge.Name = "KSQ_P_L_Istmenge"
        Me.KSQ_P_L_Istmenge.Size = New System.Drawing.Size(50, 13)
        Me.KSQ_P_L_Istmenge.TabIndex = 43
        Me.KSQ_P_L_Istmenge.Text = "Istmenge"
        '
        'KSQ_P_TB_Istmenge
        '
        Me.KSQ_P_TB_Istmenge.BackColor = System.Drawing.SystemColors.Window
        Me.KSQ_P_TB_Istmenge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Istmenge.Location = New System.Drawing.Point(121, 158)
        Me.KSQ_P_TB_Istmenge.Name = "KSQ_P_TB_Istmenge"
        Me.KSQ_P_TB_Istmenge.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Istmenge.TabIndex = 42
        '
        'KSQ_P_L_Sollmenge
        '
        Me.KSQ_P_L_Sollmenge.AutoSize = True
        Me.KSQ_P_L_Sollmenge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Sollmenge.Location = New System.Drawing.Point(7, 138)
        Me.KSQ_P_L_Sollmenge.Name = "KSQ_P_L_Sollmenge"
        Me.KSQ_P_L_Sollmenge.Size = New System.Drawing.Size(60, 13)
        Me.KSQ_P_L_Sollmenge.TabIndex = 41
        Me.KSQ_P_L_Sollmenge.Text = "Planmenge"
        '
        'KSQ_P_TB_Sollmenge
        '
        Me.KSQ_P_TB_Sollmenge.BackColor = System.Drawing.SystemColors.Window
        Me.KSQ_P_TB_Sollmenge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Sollmenge.Location = New System.Drawing.Point(7, 158)
        Me.KSQ_P_TB_Sollmenge.Name = "KSQ_P_TB_Sollmenge"
        Me.KSQ_P_TB_Sollmenge.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Sollmenge.TabIndex = 40
        '
        'NuD_Anzahl_Schritte
        '
        Me.NuD_Anzahl_Schritte.Location = New System.Drawing.Point(7, 201)
        Me.NuD_Anzahl_Schritte.Name = "NuD_Anzahl_Schritte"
        Me.NuD_Anzahl_Schritte.Size = New System.Drawing.Size(58, 20)
        Me.NuD_Anzahl_Schritte.TabIndex = 1
        Me.NuD_Anzahl_Schritte.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KSQ_P_L_Personalnummer
        '
        Me.KSQ_P_L_Personalnummer.AutoSize = True
        Me.KSQ_P_L_Personalnummer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Personalnummer.Location = New System.Drawing.Point(7, 97)
        Me.KSQ_P_L_Personalnummer.Name = "KSQ_P_L_Personalnummer"
        Me.KSQ_P_L_Personalnummer.Size = New System.Drawing.Size(85, 13)
        Me.KSQ_P_L_Personalnummer.TabIndex = 39
        Me.KSQ_P_L_Personalnummer.Text = "Personalnummer"
        '
        'L_Anzahl_Schritte
        '
        Me.L_Anzahl_Schritte.AutoSize = True
        Me.L_Anzahl_Schritte.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Anzahl_Schritte.Location = New System.Drawing.Point(7, 183)
        Me.L_Anzahl_Schritte.Name = "L_Anzahl_Schritte"
        Me.L_Anzahl_Schritte.Size = New System.Drawing.Size(43, 13)
        Me.L_Anzahl_Schritte.TabIndex = 2
        Me.L_Anzahl_Schritte.Text = "Schritte"
        '
        'KSQ_P_TB_Personalnummer
        '
        Me.KSQ_P_TB_Personalnummer.BackColor = System.Drawing.SystemColors.Window
        Me.KSQ_P_TB_Personalnummer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Personalnummer.Location = New System.Drawing.Point(7, 114)
        Me.KSQ_P_TB_Personalnummer.Name = "KSQ_P_TB_Personalnummer"
        Me.KSQ_P_TB_Personalnummer.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Personalnummer.TabIndex = 38
        '
        'L_Schichtdicke
        '
        Me.L_Schichtdicke.AutoSize = True
        Me.L_Schichtdicke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Schichtdicke.Location = New System.Drawing.Point(121, 183)
        Me.L_Schichtdicke.Name = "L_Schichtdicke"
        Me.L_Schichtdicke.Size = New System.Drawing.Size(69, 13)
        Me.L_Schichtdicke.TabIndex = 22
        Me.L_Schichtdicke.Text = "Schichtdicke"
        '
        'TB_Fertigungsauftrag
        '
        Me.TB_Fertigungsauftrag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Fertigungsauftrag.Location = New System.Drawing.Point(7, 32)
        Me.TB_Fertigungsauftrag.Name = "TB_Fertigungsauftrag"
        Me.TB_Fertigungsauftrag.Size = New System.Drawing.Size(100, 20)
        Me.TB_Fertigungsauftrag.TabIndex = 28
        '
        'TB_SChichtdicke
        '
        Me.TB_SChichtdicke.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TB_SChichtdicke.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_SChichtdicke.Location = New System.Drawing.Point(121, 201)
        Me.TB_SChichtdicke.Name = "TB_SChichtdicke"
        Me.TB_SChichtdicke.Size = New System.Drawing.Size(100, 20)
        Me.TB_SChichtdicke.TabIndex = 21
        '
        'L_Fertigungsauftrag
        '
        Me.L_Fertigungsauftrag.AutoSize = True
        Me.L_Fertigungsauftrag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Fertigungsauftrag.Location = New System.Drawing.Point(7, 15)
        Me.L_Fertigungsauftrag.Name = "L_Fertigungsauftrag"
        Me.L_Fertigungsauftrag.Size = New System.Drawing.Size(89, 13)
        Me.L_Fertigungsauftrag.TabIndex = 29
        Me.L_Fertigungsauftrag.Text = "Fertigungsauftrag"
        '
        'TB_flaeche_in_dm2_vorgabe
        '
        Me.TB_flaeche_in_dm2_vorgabe.BackColor = System.Drawing.SystemColors.Window
        Me.TB_flaeche_in_dm2_vorgabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_flaeche_in_dm2_vorgabe.Location = New System.Drawing.Point(7, 73)
        Me.TB_flaeche_in_dm2_vorgabe.Name = "TB_flaeche_in_dm2_vorgabe"
        Me.TB_flaeche_in_dm2_vorgabe.Size = New System.Drawing.Size(100, 20)
        Me.TB_flaeche_in_dm2_vorgabe.TabIndex = 26
        '
        'L_Flaeche_in_dm2
        '
        Me.L_Flaeche_in_dm2.AutoSize = True
        Me.L_Flaeche_in_dm2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Flaeche_in_dm2.Location = New System.Drawing.Point(7, 56)
        Me.L_Flaeche_in_dm2.Name = "L_Flaeche_in_dm2"
        Me.L_Flaeche_in_dm2.Size = New System.Drawing.Size(70, 13)
        Me.L_Flaeche_in_dm2.TabIndex = 27
        Me.L_Flaeche_in_dm2.Text = "Fläche in dm²"
        '
        'L_AH_dm2
        '
        Me.L_AH_dm2.AutoSize = True
        Me.L_AH_dm2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_AH_dm2.Location = New System.Drawing.Point(121, 55)
        Me.L_AH_dm2.Name = "L_AH_dm2"
        Me.L_AH_dm2.Size = New System.Drawing.Size(49, 13)
        Me.L_AH_dm2.TabIndex = 18
        Me.L_AH_dm2.Text = "AH * dm²"
        '
        'T_Wiederholungen
        '
        Me.T_Wiederholungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Wiederholungen.Location = New System.Drawing.Point(121, 158)
        Me.T_Wiederholungen.Name = "T_Wiederholungen"
        Me.T_Wiederholungen.Size = New System.Drawing.Size(100, 20)
        Me.T_Wiederholungen.TabIndex = 37
        Me.T_Wiederholungen.Text = "0"
        '
        'L_Startzeitvorwahl
        '
        Me.L_Startzeitvorwahl.AutoSize = True
        Me.L_Startzeitvorwahl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Startzeitvorwahl.Location = New System.Drawing.Point(8, 138)
        Me.L_Startzeitvorwahl.Name = "L_Startzeitvorwahl"
        Me.L_Startzeitvorwahl.Size = New System.Drawing.Size(84, 13)
        Me.L_Startzeitvorwahl.TabIndex = 33
        Me.L_Startzeitvorwahl.Text = "Startzeitvorgabe"
        '
        'TB_dauer
        '
        Me.TB_dauer.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TB_dauer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_dauer.Location = New System.Drawing.Point(121, 111)
        Me.TB_dauer.Name = "TB_dauer"
        Me.TB_dauer.Size = New System.Drawing.Size(100, 20)
        Me.TB_dauer.TabIndex = 14
        '
        'TB_Startzeitvorwahl
        '
        Me.TB_Startzeitvorwahl.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Startzeitvorwahl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Startzeitvorwahl.Location = New System.Drawing.Point(7, 158)
        Me.TB_Startzeitvorwahl.Name = "TB_Startzeitvorwahl"
        Me.TB_Startzeitvorwahl.Size = New System.Drawing.Size(100, 20)
        Me.TB_Startzeitvorwahl.TabIndex = 32
        '
        'L_Wiederholungen
        '
        Me.L_Wiederholungen.AutoSize = True
        Me.L_Wiederholungen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Wiederholungen.Location = New System.Drawing.Point(121, 138)
        Me.L_Wiederholungen.Name = "L_Wiederholungen"
        Me.L_Wiederholungen.Size = New System.Drawing.Size(85, 13)
        Me.L_Wiederholungen.TabIndex = 35
        Me.L_Wiederholungen.Text = "Wiederholungen"
        '
        'TB_AH_DM2
        '
        Me.TB_AH_DM2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TB_AH_DM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_AH_DM2.Location = New System.Drawing.Point(121, 71)
        Me.TB_AH_DM2.Name = "TB_AH_DM2"
        Me.TB_AH_DM2.Size = New System.Drawing.Size(100, 20)
        Me.TB_AH_DM2.TabIndex = 5
        '
        'L_Dauer
        '
        Me.L_Dauer.AutoSize = True
        Me.L_Dauer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Dauer.Location = New System.Drawing.Point(121, 97)
        Me.L_Dauer.Name = "L_Dauer"
        Me.L_Dauer.Size = New System.Drawing.Size(36, 13)
        Me.L_Dauer.TabIndex = 16
        Me.L_Dauer.Text = "Dauer"
        '
        'TB_vorraussichtliches_ende
        '
        Me.TB_vorraussichtliches_ende.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TB_vorraussichtliches_ende.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_vorraussichtliches_ende.Location = New System.Drawing.Point(121, 31)
        Me.TB_vorraussichtliches_ende.Name = "TB_vorraussichtliches_ende"
        Me.TB_vorraussichtliches_ende.Size = New System.Drawing.Size(100, 20)
        Me.TB_vorraussichtliches_ende.TabIndex = 20
        '
        'L_ende_start_jetzt
        '
        Me.L_ende_start_jetzt.AutoSize = True
        Me.L_ende_start_jetzt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_ende_start_jetzt.Location = New System.Drawing.Point(121, 15)
        Me.L_ende_start_jetzt.Name = "L_ende_start_jetzt"
        Me.L_ende_start_jetzt.Size = New System.Drawing.Size(133, 13)
        Me.L_ende_start_jetzt.TabIndex = 23
        Me.L_ende_start_jetzt.Text = "Fertigstellung bei Start jetzt"
        '
        'GB_Stammdaten
        '
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_L_Materialnummer_1)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_L_Materialnummer_2)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_L_Kurztext)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_L_Sollarbeitsplatz)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_L_Kunde)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_L_Arbeitsgangnummer)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_TB_Materialnummer_1)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_TB_Materialnummer_2)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_TB_Kurztext)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_TB_Sollarbeitsplatz)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_TB_Kunde)
        Me.GB_Stammdaten.Controls.Add(Me.KSQ_P_TB_Arbeitsgangnummer)
        Me.GB_Stammdaten.Location = New System.Drawing.Point(3, 3)
        Me.GB_Stammdaten.Name = "GB_Stammdaten"
        Me.GB_Stammdaten.Size = New System.Drawing.Size(260, 230)
        Me.GB_Stammdaten.TabIndex = 41
        Me.GB_Stammdaten.TabStop = False
        Me.GB_Stammdaten.Text = "Stammdaten"
        '
        'KSQ_P_L_Materialnummer_1
        '
        Me.KSQ_P_L_Materialnummer_1.AutoSize = True
        Me.KSQ_P_L_Materialnummer_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Materialnummer_1.Location = New System.Drawing.Point(6, 56)
        Me.KSQ_P_L_Materialnummer_1.Name = "KSQ_P_L_Materialnummer_1"
        Me.KSQ_P_L_Materialnummer_1.Size = New System.Drawing.Size(93, 13)
        Me.KSQ_P_L_Materialnummer_1.TabIndex = 25
        Me.KSQ_P_L_Materialnummer_1.Text = "Materialnummer_1"
        '
        'KSQ_P_L_Materialnummer_2
        '
        Me.KSQ_P_L_Materialnummer_2.AutoSize = True
        Me.KSQ_P_L_Materialnummer_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Materialnummer_2.Location = New System.Drawing.Point(6, 97)
        Me.KSQ_P_L_Materialnummer_2.Name = "KSQ_P_L_Materialnummer_2"
        Me.KSQ_P_L_Materialnummer_2.Size = New System.Drawing.Size(93, 13)
        Me.KSQ_P_L_Materialnummer_2.TabIndex = 24
        Me.KSQ_P_L_Materialnummer_2.Text = "Materialnummer_2"
        '
        'KSQ_P_L_Kurztext
        '
        Me.KSQ_P_L_Kurztext.AutoSize = True
        Me.KSQ_P_L_Kurztext.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Kurztext.Location = New System.Drawing.Point(6, 138)
        Me.KSQ_P_L_Kurztext.Name = "KSQ_P_L_Kurztext"
        Me.KSQ_P_L_Kurztext.Size = New System.Drawing.Size(45, 13)
        Me.KSQ_P_L_Kurztext.TabIndex = 23
        Me.KSQ_P_L_Kurztext.Text = "Kurztext"
        '
        'KSQ_P_L_Sollarbeitsplatz
        '
        Me.KSQ_P_L_Sollarbeitsplatz.AutoSize = True
        Me.KSQ_P_L_Sollarbeitsplatz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Sollarbeitsplatz.Location = New System.Drawing.Point(141, 15)
        Me.KSQ_P_L_Sollarbeitsplatz.Name = "KSQ_P_L_Sollarbeitsplatz"
        Me.KSQ_P_L_Sollarbeitsplatz.Size = New System.Drawing.Size(77, 13)
        Me.KSQ_P_L_Sollarbeitsplatz.TabIndex = 22
        Me.KSQ_P_L_Sollarbeitsplatz.Text = "Sollarbeitsplatz"
        '
        'KSQ_P_L_Kunde
        '
        Me.KSQ_P_L_Kunde.AutoSize = True
        Me.KSQ_P_L_Kunde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Kunde.Location = New System.Drawing.Point(6, 15)
        Me.KSQ_P_L_Kunde.Name = "KSQ_P_L_Kunde"
        Me.KSQ_P_L_Kunde.Size = New System.Drawing.Size(38, 13)
        Me.KSQ_P_L_Kunde.TabIndex = 21
        Me.KSQ_P_L_Kunde.Text = "Kunde"
        '
        'KSQ_P_L_Arbeitsgangnummer
        '
        Me.KSQ_P_L_Arbeitsgangnummer.AutoSize = True
        Me.KSQ_P_L_Arbeitsgangnummer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ_P_L_Arbeitsgangnummer.Location = New System.Drawing.Point(141, 56)
        Me.KSQ_P_L_Arbeitsgangnummer.Name = "KSQ_P_L_Arbeitsgangnummer"
        Me.KSQ_P_L_Arbeitsgangnummer.Size = New System.Drawing.Size(100, 13)
        Me.KSQ_P_L_Arbeitsgangnummer.TabIndex = 20
        Me.KSQ_P_L_Arbeitsgangnummer.Text = "Arbeitsgangnummer"
        '
        'KSQ_P_TB_Materialnummer_1
        '
        Me.KSQ_P_TB_Materialnummer_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Materialnummer_1.Location = New System.Drawing.Point(9, 73)
        Me.KSQ_P_TB_Materialnummer_1.Name = "KSQ_P_TB_Materialnummer_1"
        Me.KSQ_P_TB_Materialnummer_1.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Materialnummer_1.TabIndex = 19
        '
        'KSQ_P_TB_Materialnummer_2
        '
        Me.KSQ_P_TB_Materialnummer_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Materialnummer_2.Location = New System.Drawing.Point(9, 114)
        Me.KSQ_P_TB_Materialnummer_2.Name = "KSQ_P_TB_Materialnummer_2"
        Me.KSQ_P_TB_Materialnummer_2.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Materialnummer_2.TabIndex = 18
        '
        'KSQ_P_TB_Kurztext
        '
        Me.KSQ_P_TB_Kurztext.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Kurztext.Location = New System.Drawing.Point(9, 158)
        Me.KSQ_P_TB_Kurztext.Name = "KSQ_P_TB_Kurztext"
        Me.KSQ_P_TB_Kurztext.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Kurztext.TabIndex = 17
        '
        'KSQ_P_TB_Sollarbeitsplatz
        '
        Me.KSQ_P_TB_Sollarbeitsplatz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Sollarbeitsplatz.Location = New System.Drawing.Point(144, 32)
        Me.KSQ_P_TB_Sollarbeitsplatz.Name = "KSQ_P_TB_Sollarbeitsplatz"
        Me.KSQ_P_TB_Sollarbeitsplatz.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Sollarbeitsplatz.TabIndex = 16
        '
        'KSQ_P_TB_Kunde
        '
        Me.KSQ_P_TB_Kunde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Kunde.Location = New System.Drawing.Point(9, 32)
        Me.KSQ_P_TB_Kunde.Name = "KSQ_P_TB_Kunde"
        Me.KSQ_P_TB_Kunde.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Kunde.TabIndex = 15
        '
        'KSQ_P_TB_Arbeitsgangnummer
        '
        Me.KSQ_P_TB_Arbeitsgangnummer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KSQ_P_TB_Arbeitsgangnummer.Location = New System.Drawing.Point(144, 73)
        Me.KSQ_P_TB_Arbeitsgangnummer.Name = "KSQ_P_TB_Arbeitsgangnummer"
        Me.KSQ_P_TB_Arbeitsgangnummer.Size = New System.Drawing.Size(100, 20)
        Me.KSQ_P_TB_Arbeitsgangnummer.TabIndex = 14
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(1036, 10)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(861, 200)
        Me.DataGridView2.TabIndex = 40
        '
        'CB_Stromplan_angepasst
        '
        Me.CB_Stromplan_angepasst.AutoSize = True
        Me.CB_Stromplan_angepasst.Location = New System.Drawing.Point(1180, 216)
        Me.CB_Stromplan_angepasst.Name = "CB_Stromplan_angepasst"
        Me.CB_Stromplan_angepasst.Size = New System.Drawing.Size(76, 17)
        Me.CB_Stromplan_angepasst.TabIndex = 46
        Me.CB_Stromplan_angepasst.Text = "Angepasst"
        Me.CB_Stromplan_angepasst.UseVisualStyleBackColor = True
        '
        'CB_Stromplan_importiert
        '
        Me.CB_Stromplan_importiert.AutoSize = True
        Me.CB_Stromplan_importiert.Checked = True
        Me.CB_Stromplan_importiert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Stromplan_importiert.Location = New System.Drawing.Point(1105, 216)
        Me.CB_Stromplan_importiert.Name = "CB_Stromplan_importiert"
        Me.CB_Stromplan_importiert.Size = New System.Drawing.Size(69, 17)
        Me.CB_Stromplan_importiert.TabIndex = 45
        Me.CB_Stromplan_importiert.Text = "Importiert"
        Me.CB_Stromplan_importiert.UseVisualStyleBackColor = True
        '
        'CB_Stromplan_manuel
        '
        Me.CB_Stromplan_manuel.AutoSize = True
        Me.CB_Stromplan_manuel.Checked = True
        Me.CB_Stromplan_manuel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Stromplan_manuel.Location = New System.Drawing.Point(1036, 216)
        Me.CB_Stromplan_manuel.Name = "CB_Stromplan_manuel"
        Me.CB_Stromplan_manuel.Size = New System.Drawing.Size(63, 17)
        Me.CB_Stromplan_manuel.TabIndex = 44
        Me.CB_Stromplan_manuel.Text = "Manuell"
        Me.CB_Stromplan_manuel.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1036, 10)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(861, 223)
        Me.DataGridView1.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.KSQpositiv_panel)
        Me.Panel3.Controls.Add(Me.Panel_negativ_Prozess)
        Me.Panel3.Controls.Add(Me.Panel_Uebergeben)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 256)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1900, 453)
        Me.Panel3.TabIndex = 26
        '
        'KSQpositiv_panel
        '
        Me.KSQpositiv_panel.Controls.Add(Me.KSQ_p_GB_Schutzpotenzial)
        Me.KSQpositiv_panel.Controls.Add(Me.KSQ_p_GB_Vornickel)
        Me.KSQpositiv_panel.Controls.Add(Me.KSQ_p_GB_Belegen)
        Me.KSQpositiv_panel.Controls.Add(Me.KSQ_p_GB_Belegen1)
        Me.KSQpositiv_panel.Controls.Add(Me.KSQ_p_GB_Belegen2)
        Me.KSQpositiv_panel.Controls.Add(Me.KSQ_p_GB_Belegen3)
        Me.KSQpositiv_panel.Controls.Add(Me.KSQ_p_GB_Einbetten)
        Me.KSQpositiv_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KSQpositiv_panel.Location = New System.Drawing.Point(0, 0)
        Me.KSQpositiv_panel.Name = "KSQpositiv_panel"
        Me.KSQpositiv_panel.Size = New System.Drawing.Size(1900, 453)
        Me.KSQpositiv_panel.TabIndex = 14
        '
        'KSQ_p_GB_Schutzpotenzial
        '
        Me.KSQ_p_GB_Schutzpotenzial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KSQ_p_GB_Schutzpotenzial.Controls.Add(Me.KSQ_P_L_Schutzpotenzial_Wert)
        Me.KSQ_p_GB_Schutzpotenzial.Controls.Add(Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT)
        Me.KSQ_p_GB_Schutzpotenzial.Location = New System.Drawing.Point(3, 3)
        Me.KSQ_p_GB_Schutzpotenzial.Name = "KSQ_p_GB_Schutzpotenzial"
        Me.KSQ_p_GB_Schutzpotenzial.Size = New System.Drawing.Size(170, 435)
        Me.KSQ_p_GB_Schutzpotenzial.TabIndex = 0
        Me.KSQ_p_GB_Schutzpotenzial.TabStop = False
        Me.KSQ_p_GB_Schutzpotenzial.Text = "Schutzpotenzial"
        '
        'KSQ_P_L_Schutzpotenzial_Wert
        '
        Me.KSQ_P_L_Schutzpotenzial_Wert.AutoSize = True
        Me.KSQ_P_L_Schutzpotenzial_Wert.Location = New System.Drawing.Point(7, 23)
        Me.KSQ_P_L_Schutzpotenzial_Wert.Name = "KSQ_P_L_Schutzpotenzial_Wert"
        Me.KSQ_P_L_Schutzpotenzial_Wert.Size = New System.Drawing.Size(76, 13)
        Me.KSQ_P_L_Schutzpotenzial_Wert.TabIndex = 1
        Me.KSQ_P_L_Schutzpotenzial_Wert.Text = "Strom in A*dm²"
        '
        'KSQ_P_TB_SCHUTZPOTENZIAL_WERT
        '
        Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Location = New System.Drawing.Point(6, 40)
        Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Name = "KSQ_P_TB_SCHUTZPOTENZIAL_WERT"
        Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Size = New System.Drawing.Size(58, 20)
        Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT.TabIndex = 0
        Me.KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text = "0,0"
        '
        'KSQ_p_GB_Vornickel
        '
        Me.KSQ_p_GB_Vornickel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_RB_Vornickel_Autostart)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_TB_Vornickel_Zeit_soll)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_L_Vornickel_Dauer_Soll)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_TB_Vornickel_Strom_soll)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_L_Stromdichte_Soll)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_TB_Vornickel_Autostartverzöreung)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_L_Vornickel_Autostartverzöreung)
        Me.KSQ_p_GB_Vornickel.Controls.Add(Me.KSQ_P_L_Vornickel_Autostart)
        Me.KSQ_p_GB_Vornickel.Location = New System.Drawing.Point(179, 3)
        Me.KSQ_p_GB_Vornickel.Name = "KSQ_p_GB_Vornickel"
        Me.KSQ_p_GB_Vornickel.Size = New System.Drawing.Size(240, 435)
        Me.KSQ_p_GB_Vornickel.TabIndex = 1
        Me.KSQ_p_GB_Vornickel.TabStop = False
        Me.KSQ_p_GB_Vornickel.Text = "Vornickel"
        '
        'KSQ_P_RB_Vornickel_Autostart
        '
        Me.KSQ_P_RB_Vornickel_Autostart.AutoSize = True
        Me.KSQ_P_RB_Vornickel_Autostart.Location = New System.Drawing.Point(3, 347)
        Me.KSQ_P_RB_Vornickel_Autostart.Name = "KSQ_P_RB_Vornickel_Autostart"
        Me.KSQ_P_RB_Vornickel_Autostart.Size = New System.Drawing.Size(68, 17)
        Me.KSQ_P_RB_Vornickel_Autostart.TabIndex = 5
        Me.KSQ_P_RB_Vornickel_Autostart.Text = "Autostart"
        Me.KSQ_P_RB_Vornickel_Autostart.UseVisualStyleBackColor = True
        Me.KSQ_P_RB_Vornickel_Autostart.Visible = False
        '
        'KSQ_P_TB_Vornickel_Zeit_soll
        '
        Me.KSQ_P_TB_Vornickel_Zeit_soll.Location = New System.Drawing.Point(6, 80)
        Me.KSQ_P_TB_Vornickel_Zeit_soll.Name = "KSQ_P_TB_Vornickel_Zeit_soll"
        Me.KSQ_P_TB_Vornickel_Zeit_soll.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Vornickel_Zeit_soll.TabIndex = 2
        Me.KSQ_P_TB_Vornickel_Zeit_soll.Text = "00h00m00s"
        '
        'KSQ_P_L_Vornickel_Dauer_Soll
        '
        Me.KSQ_P_L_Vornickel_Dauer_Soll.AutoSize = True
        Me.KSQ_P_L_Vornickel_Dauer_Soll.Location = New System.Drawing.Point(6, 63)
        Me.KSQ_P_L_Vornickel_Dauer_Soll.Name = "KSQ_P_L_Vornickel_Dauer_Soll"
        Me.KSQ_P_L_Vornickel_Dauer_Soll.Size = New System.Drawing.Size(110, 13)
        Me.KSQ_P_L_Vornickel_Dauer_Soll.TabIndex = 11
        Me.KSQ_P_L_Vornickel_Dauer_Soll.Text = "Vorgabezeit Vornickel"
        '
        'KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial
        '
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.AutoSize = True
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.Checked = True
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.Location = New System.Drawing.Point(6, 282)
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.Name = "KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial"
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.Size = New System.Drawing.Size(180, 17)
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.TabIndex = 4
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.Text = "Stromdichte aus Schutzpotenzial"
        Me.KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial.UseVisualStyleBackColor = True
        '
        'KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss
        '
        Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Location = New System.Drawing.Point(6, 256)
        Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Name = "KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss"
        Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.TabIndex = 3
        Me.KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text = "0,0"
        '
        'KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss
        '
        Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.AutoSize = True
        Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.Location = New System.Drawing.Point(6, 230)
        Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.Name = "KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss"
        Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.Size = New System.Drawing.Size(183, 13)
        Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.TabIndex = 8
        Me.KSQ_P_L_Vornickel_Stromdichte_nach_Abschluss.Text = "Stromdichte nach Abschluss in A*dm²"
        '
        'KSQ_P_TB_Vornickel_Strom_soll
        '
        Me.KSQ_P_TB_Vornickel_Strom_soll.Location = New System.Drawing.Point(6, 40)
        Me.KSQ_P_TB_Vornickel_Strom_soll.Name = "KSQ_P_TB_Vornickel_Strom_soll"
        Me.KSQ_P_TB_Vornickel_Strom_soll.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Vornickel_Strom_soll.TabIndex = 1
        Me.KSQ_P_TB_Vornickel_Strom_soll.Text = "0,0"
        '
        'KSQ_P_L_Stromdichte_Soll
        '
        Me.KSQ_P_L_Stromdichte_Soll.AutoSize = True
        Me.KSQ_P_L_Stromdichte_Soll.Location = New System.Drawing.Point(6, 23)
        Me.KSQ_P_L_Stromdichte_Soll.Name = "KSQ_P_L_Stromdichte_Soll"
        Me.KSQ_P_L_Stromdichte_Soll.Size = New System.Drawing.Size(169, 13)
        Me.KSQ_P_L_Stromdichte_Soll.TabIndex = 6
        Me.KSQ_P_L_Stromdichte_Soll.Text = "Stromdichte bei Vornickel in A*dm²"
        '
        'KSQ_P_TB_Vornickel_Autostartverzöreung
        '
        Me.KSQ_P_TB_Vornickel_Autostartverzöreung.Location = New System.Drawing.Point(3, 368)
        Me.KSQ_P_TB_Vornickel_Autostartverzöreung.Name = "KSQ_P_TB_Vornickel_Autostartverzöreung"
        Me.KSQ_P_TB_Vornickel_Autostartverzöreung.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Vornickel_Autostartverzöreung.TabIndex = 6
        Me.KSQ_P_TB_Vornickel_Autostartverzöreung.Text = "00h00m00s"
        Me.KSQ_P_TB_Vornickel_Autostartverzöreung.Visible = False
        '
        'KSQ_P_L_Vornickel_Autostartverzöreung
        '
        Me.KSQ_P_L_Vornickel_Autostartverzöreung.AutoSize = True
        Me.KSQ_P_L_Vornickel_Autostartverzöreung.Location = New System.Drawing.Point(69, 372)
        Me.KSQ_P_L_Vornickel_Autostartverzöreung.Name = "KSQ_P_L_Vornickel_Autostartverzöreung"
        Me.KSQ_P_L_Vornickel_Autostartverzöreung.Size = New System.Drawing.Size(127, 13)
        Me.KSQ_P_L_Vornickel_Autostartverzöreung.TabIndex = 5
        Me.KSQ_P_L_Vornickel_Autostartverzöreung.Text = "Autostartverzögerung in s"
        Me.KSQ_P_L_Vornickel_Autostartverzöreung.Visible = False
        '
        'KSQ_P_L_Vornickel_Autostart
        '
        Me.KSQ_P_L_Vornickel_Autostart.AutoSize = True
        Me.KSQ_P_L_Vornickel_Autostart.Location = New System.Drawing.Point(3, 328)
        Me.KSQ_P_L_Vornickel_Autostart.Name = "KSQ_P_L_Vornickel_Autostart"
        Me.KSQ_P_L_Vornickel_Autostart.Size = New System.Drawing.Size(154, 13)
        Me.KSQ_P_L_Vornickel_Autostart.TabIndex = 4
        Me.KSQ_P_L_Vornickel_Autostart.Text = "Vornickeln automatisch Starten"
        Me.KSQ_P_L_Vornickel_Autostart.Visible = False
        '
        'KSQ_p_GB_Belegen
        '
        Me.KSQ_p_GB_Belegen.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_p_L_Anzahl_Belegenseiten)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_p_NUD_Anzahl_Belegenseiten)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_TB_Belegen_Wiederholungen_soll)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_L_Belegen_Wiederholungen_soll)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_TB_Belegen_Zeit_soll)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_L_Belegen_Zeit_soll)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_TB_Belegen_Strom_soll)
        Me.KSQ_p_GB_Belegen.Controls.Add(Me.KSQ_P_L_Belegen_Strom_soll)
        Me.KSQ_p_GB_Belegen.Location = New System.Drawing.Point(425, 3)
        Me.KSQ_p_GB_Belegen.Name = "KSQ_p_GB_Belegen"
        Me.KSQ_p_GB_Belegen.Size = New System.Drawing.Size(240, 435)
        Me.KSQ_p_GB_Belegen.TabIndex = 2
        Me.KSQ_p_GB_Belegen.TabStop = False
        Me.KSQ_p_GB_Belegen.Text = "Belegen Seite 1"
        '
        'KSQ_p_L_Anzahl_Belegenseiten
        '
        Me.KSQ_p_L_Anzahl_Belegenseiten.AutoSize = True
        Me.KSQ_p_L_Anzahl_Belegenseiten.Location = New System.Drawing.Point(6, 170)
        Me.KSQ_p_L_Anzahl_Belegenseiten.Name = "KSQ_p_L_Anzahl_Belegenseiten"
        Me.KSQ_p_L_Anzahl_Belegenseiten.Size = New System.Drawing.Size(109, 13)
        Me.KSQ_p_L_Anzahl_Belegenseiten.TabIndex = 28
        Me.KSQ_p_L_Anzahl_Belegenseiten.Text = "Anzahl Belegenseiten"
        '
        'KSQ_p_NUD_Anzahl_Belegenseiten
        '
        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Location = New System.Drawing.Point(6, 186)
        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Name = "KSQ_p_NUD_Anzahl_Belegenseiten"
        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_p_NUD_Anzahl_Belegenseiten.TabIndex = 10
        Me.KSQ_p_NUD_Anzahl_Belegenseiten.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KSQ_P_TB_Belegen_Wiederholungen_soll
        '
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll.Location = New System.Drawing.Point(6, 129)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll.Name = "KSQ_P_TB_Belegen_Wiederholungen_soll"
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll.TabIndex = 9
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll.Text = "0"
        '
        'KSQ_P_L_Belegen_Wiederholungen_soll
        '
        Me.KSQ_P_L_Belegen_Wiederholungen_soll.AutoSize = True
        Me.KSQ_P_L_Belegen_Wiederholungen_soll.Location = New System.Drawing.Point(6, 113)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll.Name = "KSQ_P_L_Belegen_Wiederholungen_soll"
        Me.KSQ_P_L_Belegen_Wiederholungen_soll.Size = New System.Drawing.Size(138, 13)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll.TabIndex = 25
        Me.KSQ_P_L_Belegen_Wiederholungen_soll.Text = "Anzahl Wiederholungen soll"
        '
        'KSQ_P_TB_Belegen_Zeit_soll
        '
        Me.KSQ_P_TB_Belegen_Zeit_soll.Location = New System.Drawing.Point(6, 80)
        Me.KSQ_P_TB_Belegen_Zeit_soll.Name = "KSQ_P_TB_Belegen_Zeit_soll"
        Me.KSQ_P_TB_Belegen_Zeit_soll.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Zeit_soll.TabIndex = 8
        Me.KSQ_P_TB_Belegen_Zeit_soll.Text = "00h00m00s"
        '
        'KSQ_P_L_Belegen_Zeit_soll
        '
        Me.KSQ_P_L_Belegen_Zeit_soll.AutoSize = True
        Me.KSQ_P_L_Belegen_Zeit_soll.Location = New System.Drawing.Point(6, 63)
        Me.KSQ_P_L_Belegen_Zeit_soll.Name = "KSQ_P_L_Belegen_Zeit_soll"
        Me.KSQ_P_L_Belegen_Zeit_soll.Size = New System.Drawing.Size(105, 13)
        Me.KSQ_P_L_Belegen_Zeit_soll.TabIndex = 23
        Me.KSQ_P_L_Belegen_Zeit_soll.Text = "Vorgabezeit Belegen"
        '
        'KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial
        '
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.AutoSize = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.Checked = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.Location = New System.Drawing.Point(6, 282)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.Name = "KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.Size = New System.Drawing.Size(180, 17)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.TabIndex = 12
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.Text = "Stromdichte aus Schutzpotenzial"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial.UseVisualStyleBackColor = True
        '
        'KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss
        '
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Location = New System.Drawing.Point(6, 256)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Name = "KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss"
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.TabIndex = 11
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Stromdichte_nach_Abschluss
        '
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss.AutoSize = True
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss.Location = New System.Drawing.Point(6, 230)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss.Name = "KSQ_P_L_Belegen_Stromdichte_nach_Abschluss"
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss.Size = New System.Drawing.Size(183, 13)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss.TabIndex = 20
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss.Text = "Stromdichte nach Abschluss in A*dm²"
        '
        'KSQ_P_TB_Belegen_Strom_soll
        '
        Me.KSQ_P_TB_Belegen_Strom_soll.Location = New System.Drawing.Point(6, 40)
        Me.KSQ_P_TB_Belegen_Strom_soll.Name = "KSQ_P_TB_Belegen_Strom_soll"
        Me.KSQ_P_TB_Belegen_Strom_soll.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Strom_soll.TabIndex = 7
        Me.KSQ_P_TB_Belegen_Strom_soll.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Strom_soll
        '
        Me.KSQ_P_L_Belegen_Strom_soll.AutoSize = True
        Me.KSQ_P_L_Belegen_Strom_soll.Location = New System.Drawing.Point(6, 23)
        Me.KSQ_P_L_Belegen_Strom_soll.Name = "KSQ_P_L_Belegen_Strom_soll"
        Me.KSQ_P_L_Belegen_Strom_soll.Size = New System.Drawing.Size(164, 13)
        Me.KSQ_P_L_Belegen_Strom_soll.TabIndex = 18
        Me.KSQ_P_L_Belegen_Strom_soll.Text = "Stromdichte bei Belegen in A*dm²"
        '
        'KSQ_p_GB_Belegen1
        '
        Me.KSQ_p_GB_Belegen1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_TB_Belegen_Wiederholungen_soll1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_L_Belegen_Wiederholungen_soll1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_TB_Belegen_Zeit_soll1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_L_Belegen_Zeit_soll1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_TB_Belegen_Strom_soll1)
        Me.KSQ_p_GB_Belegen1.Controls.Add(Me.KSQ_P_L_Belegen_Strom_soll1)
        Me.KSQ_p_GB_Belegen1.Location = New System.Drawing.Point(671, 3)
        Me.KSQ_p_GB_Belegen1.Name = "KSQ_p_GB_Belegen1"
        Me.KSQ_p_GB_Belegen1.Size = New System.Drawing.Size(240, 435)
        Me.KSQ_p_GB_Belegen1.TabIndex = 3
        Me.KSQ_p_GB_Belegen1.TabStop = False
        Me.KSQ_p_GB_Belegen1.Text = "Belegen Seite 2"
        '
        'KSQ_P_TB_Belegen_Wiederholungen_soll1
        '
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll1.Location = New System.Drawing.Point(6, 129)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll1.Name = "KSQ_P_TB_Belegen_Wiederholungen_soll1"
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll1.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll1.TabIndex = 15
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll1.Text = "0"
        '
        'KSQ_P_L_Belegen_Wiederholungen_soll1
        '
        Me.KSQ_P_L_Belegen_Wiederholungen_soll1.AutoSize = True
        Me.KSQ_P_L_Belegen_Wiederholungen_soll1.Location = New System.Drawing.Point(6, 113)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll1.Name = "KSQ_P_L_Belegen_Wiederholungen_soll1"
        Me.KSQ_P_L_Belegen_Wiederholungen_soll1.Size = New System.Drawing.Size(138, 13)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll1.TabIndex = 25
        Me.KSQ_P_L_Belegen_Wiederholungen_soll1.Text = "Anzahl Wiederholungen soll"
        '
        'KSQ_P_TB_Belegen_Zeit_soll1
        '
        Me.KSQ_P_TB_Belegen_Zeit_soll1.Location = New System.Drawing.Point(6, 80)
        Me.KSQ_P_TB_Belegen_Zeit_soll1.Name = "KSQ_P_TB_Belegen_Zeit_soll1"
        Me.KSQ_P_TB_Belegen_Zeit_soll1.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Zeit_soll1.TabIndex = 14
        Me.KSQ_P_TB_Belegen_Zeit_soll1.Text = "00h00m00s"
        '
        'KSQ_P_L_Belegen_Zeit_soll1
        '
        Me.KSQ_P_L_Belegen_Zeit_soll1.AutoSize = True
        Me.KSQ_P_L_Belegen_Zeit_soll1.Location = New System.Drawing.Point(6, 63)
        Me.KSQ_P_L_Belegen_Zeit_soll1.Name = "KSQ_P_L_Belegen_Zeit_soll1"
        Me.KSQ_P_L_Belegen_Zeit_soll1.Size = New System.Drawing.Size(105, 13)
        Me.KSQ_P_L_Belegen_Zeit_soll1.TabIndex = 23
        Me.KSQ_P_L_Belegen_Zeit_soll1.Text = "Vorgabezeit Belegen"
        '
        'KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1
        '
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.AutoSize = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.Checked = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.Location = New System.Drawing.Point(6, 282)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.Name = "KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.Size = New System.Drawing.Size(180, 17)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.TabIndex = 17
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.Text = "Stromdichte aus Schutzpotenzial"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1.UseVisualStyleBackColor = True
        '
        'KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1
        '
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Location = New System.Drawing.Point(6, 256)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Name = "KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1"
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.TabIndex = 16
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1
        '
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1.AutoSize = True
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1.Location = New System.Drawing.Point(6, 230)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1.Name = "KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1"
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1.Size = New System.Drawing.Size(183, 13)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1.TabIndex = 20
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss1.Text = "Stromdichte nach Abschluss in A*dm²"
        '
        'KSQ_P_TB_Belegen_Strom_soll1
        '
        Me.KSQ_P_TB_Belegen_Strom_soll1.Location = New System.Drawing.Point(6, 40)
        Me.KSQ_P_TB_Belegen_Strom_soll1.Name = "KSQ_P_TB_Belegen_Strom_soll1"
        Me.KSQ_P_TB_Belegen_Strom_soll1.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Strom_soll1.TabIndex = 13
        Me.KSQ_P_TB_Belegen_Strom_soll1.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Strom_soll1
        '
        Me.KSQ_P_L_Belegen_Strom_soll1.AutoSize = True
        Me.KSQ_P_L_Belegen_Strom_soll1.Location = New System.Drawing.Point(6, 23)
        Me.KSQ_P_L_Belegen_Strom_soll1.Name = "KSQ_P_L_Belegen_Strom_soll1"
        Me.KSQ_P_L_Belegen_Strom_soll1.Size = New System.Drawing.Size(164, 13)
        Me.KSQ_P_L_Belegen_Strom_soll1.TabIndex = 18
        Me.KSQ_P_L_Belegen_Strom_soll1.Text = "Stromdichte bei Belegen in A*dm²"
        '
        'KSQ_p_GB_Belegen2
        '
        Me.KSQ_p_GB_Belegen2.BackColor = System.Drawing.Color.Aqua
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_TB_Belegen_Wiederholungen_soll2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_L_Belegen_Wiederholungen_soll2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_TB_Belegen_Zeit_soll2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_L_Belegen_Zeit_soll2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_TB_Belegen_Strom_soll2)
        Me.KSQ_p_GB_Belegen2.Controls.Add(Me.KSQ_P_L_Belegen_Strom_soll2)
        Me.KSQ_p_GB_Belegen2.Location = New System.Drawing.Point(917, 3)
        Me.KSQ_p_GB_Belegen2.Name = "KSQ_p_GB_Belegen2"
        Me.KSQ_p_GB_Belegen2.Size = New System.Drawing.Size(240, 435)
        Me.KSQ_p_GB_Belegen2.TabIndex = 4
        Me.KSQ_p_GB_Belegen2.TabStop = False
        Me.KSQ_p_GB_Belegen2.Text = "Belegen Seite 3"
        '
        'KSQ_P_TB_Belegen_Wiederholungen_soll2
        '
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll2.Location = New System.Drawing.Point(6, 129)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll2.Name = "KSQ_P_TB_Belegen_Wiederholungen_soll2"
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll2.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll2.TabIndex = 26
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll2.Text = "0"
        '
        'KSQ_P_L_Belegen_Wiederholungen_soll2
        '
        Me.KSQ_P_L_Belegen_Wiederholungen_soll2.AutoSize = True
        Me.KSQ_P_L_Belegen_Wiederholungen_soll2.Location = New System.Drawing.Point(6, 113)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll2.Name = "KSQ_P_L_Belegen_Wiederholungen_soll2"
        Me.KSQ_P_L_Belegen_Wiederholungen_soll2.Size = New System.Drawing.Size(138, 13)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll2.TabIndex = 25
        Me.KSQ_P_L_Belegen_Wiederholungen_soll2.Text = "Anzahl Wiederholungen soll"
        '
        'KSQ_P_TB_Belegen_Zeit_soll2
        '
        Me.KSQ_P_TB_Belegen_Zeit_soll2.Location = New System.Drawing.Point(6, 80)
        Me.KSQ_P_TB_Belegen_Zeit_soll2.Name = "KSQ_P_TB_Belegen_Zeit_soll2"
        Me.KSQ_P_TB_Belegen_Zeit_soll2.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Zeit_soll2.TabIndex = 24
        Me.KSQ_P_TB_Belegen_Zeit_soll2.Text = "00h00m00s"
        '
        'KSQ_P_L_Belegen_Zeit_soll2
        '
        Me.KSQ_P_L_Belegen_Zeit_soll2.AutoSize = True
        Me.KSQ_P_L_Belegen_Zeit_soll2.Location = New System.Drawing.Point(6, 63)
        Me.KSQ_P_L_Belegen_Zeit_soll2.Name = "KSQ_P_L_Belegen_Zeit_soll2"
        Me.KSQ_P_L_Belegen_Zeit_soll2.Size = New System.Drawing.Size(105, 13)
        Me.KSQ_P_L_Belegen_Zeit_soll2.TabIndex = 23
        Me.KSQ_P_L_Belegen_Zeit_soll2.Text = "Vorgabezeit Belegen"
        '
        'KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2
        '
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.AutoSize = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.Checked = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.Location = New System.Drawing.Point(6, 282)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.Name = "KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.Size = New System.Drawing.Size(180, 17)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.TabIndex = 22
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.Text = "Stromdichte aus Schutzpotenzial"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2.UseVisualStyleBackColor = True
        '
        'KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2
        '
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Location = New System.Drawing.Point(6, 256)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Name = "KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2"
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.TabIndex = 21
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2
        '
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2.AutoSize = True
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2.Location = New System.Drawing.Point(6, 230)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2.Name = "KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2"
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2.Size = New System.Drawing.Size(183, 13)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2.TabIndex = 20
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss2.Text = "Stromdichte nach Abschluss in A*dm²"
        '
        'KSQ_P_TB_Belegen_Strom_soll2
        '
        Me.KSQ_P_TB_Belegen_Strom_soll2.Location = New System.Drawing.Point(6, 40)
        Me.KSQ_P_TB_Belegen_Strom_soll2.Name = "KSQ_P_TB_Belegen_Strom_soll2"
        Me.KSQ_P_TB_Belegen_Strom_soll2.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Strom_soll2.TabIndex = 19
        Me.KSQ_P_TB_Belegen_Strom_soll2.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Strom_soll2
        '
        Me.KSQ_P_L_Belegen_Strom_soll2.AutoSize = True
        Me.KSQ_P_L_Belegen_Strom_soll2.Location = New System.Drawing.Point(6, 23)
        Me.KSQ_P_L_Belegen_Strom_soll2.Name = "KSQ_P_L_Belegen_Strom_soll2"
        Me.KSQ_P_L_Belegen_Strom_soll2.Size = New System.Drawing.Size(164, 13)
        Me.KSQ_P_L_Belegen_Strom_soll2.TabIndex = 18
        Me.KSQ_P_L_Belegen_Strom_soll2.Text = "Stromdichte bei Belegen in A*dm²"
        '
        'KSQ_p_GB_Belegen3
        '
        Me.KSQ_p_GB_Belegen3.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_TB_Belegen_Wiederholungen_soll3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_L_Belegen_Wiederholungen_soll3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_TB_Belegen_Zeit_soll3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_L_Belegen_Zeit_soll3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_TB_Belegen_Strom_soll3)
        Me.KSQ_p_GB_Belegen3.Controls.Add(Me.KSQ_P_L_Belegen_Strom_soll3)
        Me.KSQ_p_GB_Belegen3.Location = New System.Drawing.Point(1163, 3)
        Me.KSQ_p_GB_Belegen3.Name = "KSQ_p_GB_Belegen3"
        Me.KSQ_p_GB_Belegen3.Size = New System.Drawing.Size(240, 435)
        Me.KSQ_p_GB_Belegen3.TabIndex = 5
        Me.KSQ_p_GB_Belegen3.TabStop = False
        Me.KSQ_p_GB_Belegen3.Text = "Belegen Seite 4"
        '
        'KSQ_P_TB_Belegen_Wiederholungen_soll3
        '
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll3.Location = New System.Drawing.Point(6, 129)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll3.Name = "KSQ_P_TB_Belegen_Wiederholungen_soll3"
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll3.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll3.TabIndex = 26
        Me.KSQ_P_TB_Belegen_Wiederholungen_soll3.Text = "0"
        '
        'KSQ_P_L_Belegen_Wiederholungen_soll3
        '
        Me.KSQ_P_L_Belegen_Wiederholungen_soll3.AutoSize = True
        Me.KSQ_P_L_Belegen_Wiederholungen_soll3.Location = New System.Drawing.Point(6, 113)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll3.Name = "KSQ_P_L_Belegen_Wiederholungen_soll3"
        Me.KSQ_P_L_Belegen_Wiederholungen_soll3.Size = New System.Drawing.Size(138, 13)
        Me.KSQ_P_L_Belegen_Wiederholungen_soll3.TabIndex = 25
        Me.KSQ_P_L_Belegen_Wiederholungen_soll3.Text = "Anzahl Wiederholungen soll"
        '
        'KSQ_P_TB_Belegen_Zeit_soll3
        '
        Me.KSQ_P_TB_Belegen_Zeit_soll3.Location = New System.Drawing.Point(6, 80)
        Me.KSQ_P_TB_Belegen_Zeit_soll3.Name = "KSQ_P_TB_Belegen_Zeit_soll3"
        Me.KSQ_P_TB_Belegen_Zeit_soll3.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Zeit_soll3.TabIndex = 24
        Me.KSQ_P_TB_Belegen_Zeit_soll3.Text = "00h00m00s"
        '
        'KSQ_P_L_Belegen_Zeit_soll3
        '
        Me.KSQ_P_L_Belegen_Zeit_soll3.AutoSize = True
        Me.KSQ_P_L_Belegen_Zeit_soll3.Location = New System.Drawing.Point(6, 63)
        Me.KSQ_P_L_Belegen_Zeit_soll3.Name = "KSQ_P_L_Belegen_Zeit_soll3"
        Me.KSQ_P_L_Belegen_Zeit_soll3.Size = New System.Drawing.Size(105, 13)
        Me.KSQ_P_L_Belegen_Zeit_soll3.TabIndex = 23
        Me.KSQ_P_L_Belegen_Zeit_soll3.Text = "Vorgabezeit Belegen"
        '
        'KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3
        '
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.AutoSize = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.Checked = True
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.Location = New System.Drawing.Point(6, 282)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.Name = "KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.Size = New System.Drawing.Size(180, 17)
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.TabIndex = 22
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.Text = "Stromdichte aus Schutzpotenzial"
        Me.KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3.UseVisualStyleBackColor = True
        '
        'KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3
        '
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Location = New System.Drawing.Point(6, 256)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Name = "KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3"
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.TabIndex = 21
        Me.KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3
        '
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3.AutoSize = True
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3.Location = New System.Drawing.Point(6, 230)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3.Name = "KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3"
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3.Size = New System.Drawing.Size(183, 13)
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3.TabIndex = 20
        Me.KSQ_P_L_Belegen_Stromdichte_nach_Abschluss3.Text = "Stromdichte nach Abschluss in A*dm²"
        '
        'KSQ_P_TB_Belegen_Strom_soll3
        '
        Me.KSQ_P_TB_Belegen_Strom_soll3.Location = New System.Drawing.Point(6, 40)
        Me.KSQ_P_TB_Belegen_Strom_soll3.Name = "KSQ_P_TB_Belegen_Strom_soll3"
        Me.KSQ_P_TB_Belegen_Strom_soll3.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Belegen_Strom_soll3.TabIndex = 19
        Me.KSQ_P_TB_Belegen_Strom_soll3.Text = "0,0"
        '
        'KSQ_P_L_Belegen_Strom_soll3
        '
        Me.KSQ_P_L_Belegen_Strom_soll3.AutoSize = True
        Me.KSQ_P_L_Belegen_Strom_soll3.Location = New System.Drawing.Point(6, 23)
        Me.KSQ_P_L_Belegen_Strom_soll3.Name = "KSQ_P_L_Belegen_Strom_soll3"
        Me.KSQ_P_L_Belegen_Strom_soll3.Size = New System.Drawing.Size(164, 13)
        Me.KSQ_P_L_Belegen_Strom_soll3.TabIndex = 18
        Me.KSQ_P_L_Belegen_Strom_soll3.Text = "Stromdichte bei Belegen in A*dm²"
        '
        'KSQ_p_GB_Einbetten
        '
        Me.KSQ_p_GB_Einbetten.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KSQ_p_GB_Einbetten.Controls.Add(Me.KSQ_P_L_Einbetten_Strom_soll)
        Me.KSQ_p_GB_Einbetten.Controls.Add(Me.KSQ_P_TB_Einbetten_Strom_soll)
        Me.KSQ_p_GB_Einbetten.Controls.Add(Me.KSQ_P_TB_Einbetten_Zeit_soll)
        Me.KSQ_p_GB_Einbetten.Controls.Add(Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss)
        Me.KSQ_p_GB_Einbetten.Controls.Add(Me.KSQ_P_L_Einbetten_Zeit_soll)
        Me.KSQ_p_GB_Einbetten.Controls.Add(Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss)
        Me.KSQ_p_GB_Einbetten.Controls.Add(Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial)
        Me.KSQ_p_GB_Einbetten.Location = New System.Drawing.Point(1409, 3)
        Me.KSQ_p_GB_Einbetten.Name = "KSQ_p_GB_Einbetten"
        Me.KSQ_p_GB_Einbetten.Size = New System.Drawing.Size(240, 435)
        Me.KSQ_p_GB_Einbetten.TabIndex = 5
        Me.KSQ_p_GB_Einbetten.TabStop = False
        Me.KSQ_p_GB_Einbetten.Text = "Einbetten"
        '
        'KSQ_P_L_Einbetten_Strom_soll
        '
        Me.KSQ_P_L_Einbetten_Strom_soll.AutoSize = True
        Me.KSQ_P_L_Einbetten_Strom_soll.Location = New System.Drawing.Point(6, 17)
        Me.KSQ_P_L_Einbetten_Strom_soll.Name = "KSQ_P_L_Einbetten_Strom_soll"
        Me.KSQ_P_L_Einbetten_Strom_soll.Size = New System.Drawing.Size(170, 13)
        Me.KSQ_P_L_Einbetten_Strom_soll.TabIndex = 27
        Me.KSQ_P_L_Einbetten_Strom_soll.Text = "Stromdichte bei Einbetten in A*dm²"
        '
        'KSQ_P_TB_Einbetten_Strom_soll
        '
        Me.KSQ_P_TB_Einbetten_Strom_soll.Location = New System.Drawing.Point(6, 34)
        Me.KSQ_P_TB_Einbetten_Strom_soll.Name = "KSQ_P_TB_Einbetten_Strom_soll"
        Me.KSQ_P_TB_Einbetten_Strom_soll.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Einbetten_Strom_soll.TabIndex = 28
        Me.KSQ_P_TB_Einbetten_Strom_soll.Text = "0,0"
        '
        'KSQ_P_TB_Einbetten_Zeit_soll
        '
        Me.KSQ_P_TB_Einbetten_Zeit_soll.Location = New System.Drawing.Point(6, 74)
        Me.KSQ_P_TB_Einbetten_Zeit_soll.Name = "KSQ_P_TB_Einbetten_Zeit_soll"
        Me.KSQ_P_TB_Einbetten_Zeit_soll.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Einbetten_Zeit_soll.TabIndex = 33
        Me.KSQ_P_TB_Einbetten_Zeit_soll.Text = "00h00m00s"
        '
        'KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss
        '
        Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss.AutoSize = True
        Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss.Location = New System.Drawing.Point(6, 230)
        Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss.Name = "KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss"
        Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss.Size = New System.Drawing.Size(183, 13)
        Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss.TabIndex = 29
        Me.KSQ_P_L_Einbetten_Stromdichte_nach_Abschluss.Text = "Stromdichte nach Abschluss in A*dm²"
        '
        'KSQ_P_L_Einbetten_Zeit_soll
        '
        Me.KSQ_P_L_Einbetten_Zeit_soll.AutoSize = True
        Me.KSQ_P_L_Einbetten_Zeit_soll.Location = New System.Drawing.Point(6, 57)
        Me.KSQ_P_L_Einbetten_Zeit_soll.Name = "KSQ_P_L_Einbetten_Zeit_soll"
        Me.KSQ_P_L_Einbetten_Zeit_soll.Size = New System.Drawing.Size(111, 13)
        Me.KSQ_P_L_Einbetten_Zeit_soll.TabIndex = 32
        Me.KSQ_P_L_Einbetten_Zeit_soll.Text = "Vorgabezeit Einbetten"
        '
        'KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss
        '
        Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Location = New System.Drawing.Point(6, 255)
        Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Name = "KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss"
        Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Size = New System.Drawing.Size(60, 20)
        Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.TabIndex = 30
        Me.KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text = "0,0"
        '
        'KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial
        '
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.AutoSize = True
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.Checked = True
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.Location = New System.Drawing.Point(6, 282)
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.Name = "KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial"
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.Size = New System.Drawing.Size(180, 17)
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.TabIndex = 31
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.Text = "Stromdichte aus Schutzpotenzial"
        Me.KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial.UseVisualStyleBackColor = True
        '
        'Panel_negativ_Prozess
        '
        Me.Panel_negativ_Prozess.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel_negativ_Prozess.ColumnCount = 5
        Me.Panel_negativ_Prozess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Panel_negativ_Prozess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Panel_negativ_Prozess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Panel_negativ_Prozess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Panel_negativ_Prozess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl116, 3, 3)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl115, 2, 3)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl114, 1, 3)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl113, 0, 3)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl112, 3, 2)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl111, 2, 2)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl110, 1, 2)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl19, 0, 2)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl18, 3, 1)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl17, 2, 1)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl16, 1, 1)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl15, 0, 1)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl14, 3, 0)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl13, 2, 0)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl12, 1, 0)
        Me.Panel_negativ_Prozess.Controls.Add(Me.UserControl11, 0, 0)
        Me.Panel_negativ_Prozess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_negativ_Prozess.Location = New System.Drawing.Point(0, 0)
        Me.Panel_negativ_Prozess.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_negativ_Prozess.Name = "Panel_negativ_Prozess"
        Me.Panel_negativ_Prozess.RowCount = 5
        Me.Panel_negativ_Prozess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_negativ_Prozess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_negativ_Prozess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_negativ_Prozess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_negativ_Prozess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.Panel_negativ_Prozess.Size = New System.Drawing.Size(1900, 453)
        Me.Panel_negativ_Prozess.TabIndex = 17
        Me.Panel_negativ_Prozess.Visible = False
        '
        'Panel_Uebergeben
        '
        Me.Panel_Uebergeben.ColumnCount = 6
        Me.Panel_Uebergeben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 305.0!))
        Me.Panel_Uebergeben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 305.0!))
        Me.Panel_Uebergeben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 305.0!))
        Me.Panel_Uebergeben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 305.0!))
        Me.Panel_Uebergeben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 305.0!))
        Me.Panel_Uebergeben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 838.0!))
        Me.Panel_Uebergeben.Controls.Add(Me.Unit3, 2, 0)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit2, 1, 0)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit1, 0, 0)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit4, 3, 0)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit5, 4, 0)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit6, 5, 0)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit7, 0, 1)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit8, 1, 1)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit9, 2, 1)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit10, 3, 1)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit11, 4, 1)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit12, 5, 1)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit13, 0, 2)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit14, 1, 2)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit15, 2, 2)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit16, 3, 2)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit17, 4, 2)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit18, 5, 2)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit19, 0, 3)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit20, 1, 3)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit21, 2, 3)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit22, 3, 3)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit23, 4, 3)
        Me.Panel_Uebergeben.Controls.Add(Me.Unit24, 5, 3)
        Me.Panel_Uebergeben.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Uebergeben.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Uebergeben.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Uebergeben.Name = "Panel_Uebergeben"
        Me.Panel_Uebergeben.RowCount = 4
        Me.Panel_Uebergeben.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_Uebergeben.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_Uebergeben.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_Uebergeben.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Panel_Uebergeben.Size = New System.Drawing.Size(1900, 453)
        Me.Panel_Uebergeben.TabIndex = 18
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(0, 709)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Legend = "Legend1"
        Series1.Name = "Strom"
        Series1.YValuesPerPoint = 16
        Series2.ChartArea = "ChartArea1"
        Series2.CustomProperties = "DrawSideBySide=False, MinPixelPointWidth=5, MaxPixelPointWidth=5"
        Series2.Legend = "Legend1"
        Series2.Name = "Startzeit"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Series3.Legend = "Legend1"
        Series3.Name = "Schutzpotenzial"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series4.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Series4.Legend = "Legend1"
        Series4.Name = "Vornickel"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Size = New System.Drawing.Size(1897, 178)
        Me.Chart1.TabIndex = 19
        Me.Chart1.Text = "Chart1"
        Title1.Name = "Strom"
        Me.Chart1.Titles.Add(Title1)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'UserControl116
        '
        Me.UserControl116.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl116.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl116.Location = New System.Drawing.Point(1148, 331)
        Me.UserControl116.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl116.Name = "UserControl116"
        Me.UserControl116.Size = New System.Drawing.Size(364, 94)
        Me.UserControl116.TabIndex = 15
        '
        'UserControl115
        '
        Me.UserControl115.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl115.Location = New System.Drawing.Point(768, 331)
        Me.UserControl115.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl115.Name = "UserControl115"
        Me.UserControl115.Size = New System.Drawing.Size(364, 94)
        Me.UserControl115.TabIndex = 14
        '
        'UserControl114
        '
        Me.UserControl114.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl114.Location = New System.Drawing.Point(388, 331)
        Me.UserControl114.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl114.Name = "UserControl114"
        Me.UserControl114.Size = New System.Drawing.Size(364, 94)
        Me.UserControl114.TabIndex = 13
        '
        'UserControl113
        '
        Me.UserControl113.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl113.Location = New System.Drawing.Point(8, 331)
        Me.UserControl113.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl113.Name = "UserControl113"
        Me.UserControl113.Size = New System.Drawing.Size(364, 94)
        Me.UserControl113.TabIndex = 12
        '
        'UserControl112
        '
        Me.UserControl112.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl112.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl112.Location = New System.Drawing.Point(1148, 223)
        Me.UserControl112.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl112.Name = "UserControl112"
        Me.UserControl112.Size = New System.Drawing.Size(364, 94)
        Me.UserControl112.TabIndex = 11
        '
        'UserControl111
        '
        Me.UserControl111.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl111.Location = New System.Drawing.Point(768, 223)
        Me.UserControl111.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl111.Name = "UserControl111"
        Me.UserControl111.Size = New System.Drawing.Size(364, 94)
        Me.UserControl111.TabIndex = 10
        '
        'UserControl110
        '
        Me.UserControl110.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl110.Location = New System.Drawing.Point(388, 223)
        Me.UserControl110.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl110.Name = "UserControl110"
        Me.UserControl110.Size = New System.Drawing.Size(364, 94)
        Me.UserControl110.TabIndex = 9
        '
        'UserControl19
        '
        Me.UserControl19.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl19.Location = New System.Drawing.Point(8, 223)
        Me.UserControl19.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl19.Name = "UserControl19"
        Me.UserControl19.Size = New System.Drawing.Size(364, 94)
        Me.UserControl19.TabIndex = 8
        '
        'UserControl18
        '
        Me.UserControl18.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl18.Location = New System.Drawing.Point(1148, 115)
        Me.UserControl18.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl18.Name = "UserControl18"
        Me.UserControl18.Size = New System.Drawing.Size(364, 94)
        Me.UserControl18.TabIndex = 7
        '
        'UserControl17
        '
        Me.UserControl17.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl17.Location = New System.Drawing.Point(768, 115)
        Me.UserControl17.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl17.Name = "UserControl17"
        Me.UserControl17.Size = New System.Drawing.Size(364, 94)
        Me.UserControl17.TabIndex = 6
        '
        'UserControl16
        '
        Me.UserControl16.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl16.Location = New System.Drawing.Point(388, 115)
        Me.UserControl16.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl16.Name = "UserControl16"
        Me.UserControl16.Size = New System.Drawing.Size(364, 94)
        Me.UserControl16.TabIndex = 5
        '
        'UserControl15
        '
        Me.UserControl15.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl15.Location = New System.Drawing.Point(8, 115)
        Me.UserControl15.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl15.Name = "UserControl15"
        Me.UserControl15.Size = New System.Drawing.Size(364, 94)
        Me.UserControl15.TabIndex = 4
        '
        'UserControl14
        '
        Me.UserControl14.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl14.Location = New System.Drawing.Point(1148, 7)
        Me.UserControl14.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl14.Name = "UserControl14"
        Me.UserControl14.Size = New System.Drawing.Size(364, 94)
        Me.UserControl14.TabIndex = 3
        '
        'UserControl13
        '
        Me.UserControl13.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl13.Location = New System.Drawing.Point(768, 7)
        Me.UserControl13.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl13.Name = "UserControl13"
        Me.UserControl13.Size = New System.Drawing.Size(364, 94)
        Me.UserControl13.TabIndex = 2
        '
        'UserControl12
        '
        Me.UserControl12.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl12.Location = New System.Drawing.Point(388, 7)
        Me.UserControl12.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl12.Name = "UserControl12"
        Me.UserControl12.Size = New System.Drawing.Size(364, 94)
        Me.UserControl12.TabIndex = 1
        '
        'UserControl11
        '
        Me.UserControl11.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UserControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl11.Location = New System.Drawing.Point(8, 7)
        Me.UserControl11.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.UserControl11.Name = "UserControl11"
        Me.UserControl11.Size = New System.Drawing.Size(364, 94)
        Me.UserControl11.TabIndex = 0
        '
        'Unit3
        '
        Me.Unit3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit3.Location = New System.Drawing.Point(618, 7)
        Me.Unit3.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit3.Name = "Unit3"
        Me.Unit3.Size = New System.Drawing.Size(289, 99)
        Me.Unit3.TabIndex = 8
        '
        'Unit2
        '
        Me.Unit2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit2.Location = New System.Drawing.Point(313, 7)
        Me.Unit2.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit2.Name = "Unit2"
        Me.Unit2.Size = New System.Drawing.Size(289, 99)
        Me.Unit2.TabIndex = 7
        '
        'Unit1
        '
        Me.Unit1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit1.Location = New System.Drawing.Point(8, 7)
        Me.Unit1.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit1.Name = "Unit1"
        Me.Unit1.Size = New System.Drawing.Size(289, 99)
        Me.Unit1.TabIndex = 6
        '
        'Unit4
        '
        Me.Unit4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit4.Location = New System.Drawing.Point(923, 7)
        Me.Unit4.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit4.Name = "Unit4"
        Me.Unit4.Size = New System.Drawing.Size(289, 99)
        Me.Unit4.TabIndex = 9
        '
        'Unit5
        '
        Me.Unit5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit5.Location = New System.Drawing.Point(1228, 7)
        Me.Unit5.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit5.Name = "Unit5"
        Me.Unit5.Size = New System.Drawing.Size(289, 99)
        Me.Unit5.TabIndex = 10
        '
        'Unit6
        '
        Me.Unit6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit6.Location = New System.Drawing.Point(1533, 7)
        Me.Unit6.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit6.Name = "Unit6"
        Me.Unit6.Size = New System.Drawing.Size(822, 99)
        Me.Unit6.TabIndex = 11
        '
        'Unit7
        '
        Me.Unit7.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit7.Location = New System.Drawing.Point(8, 120)
        Me.Unit7.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit7.Name = "Unit7"
        Me.Unit7.Size = New System.Drawing.Size(289, 99)
        Me.Unit7.TabIndex = 12
        '
        'Unit8
        '
        Me.Unit8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit8.Location = New System.Drawing.Point(313, 120)
        Me.Unit8.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit8.Name = "Unit8"
        Me.Unit8.Size = New System.Drawing.Size(289, 99)
        Me.Unit8.TabIndex = 13
        '
        'Unit9
        '
        Me.Unit9.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit9.Location = New System.Drawing.Point(618, 120)
        Me.Unit9.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit9.Name = "Unit9"
        Me.Unit9.Size = New System.Drawing.Size(289, 99)
        Me.Unit9.TabIndex = 14
        '
        'Unit10
        '
        Me.Unit10.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit10.Location = New System.Drawing.Point(923, 120)
        Me.Unit10.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit10.Name = "Unit10"
        Me.Unit10.Size = New System.Drawing.Size(289, 99)
        Me.Unit10.TabIndex = 15
        '
        'Unit11
        '
        Me.Unit11.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit11.Location = New System.Drawing.Point(1228, 120)
        Me.Unit11.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit11.Name = "Unit11"
        Me.Unit11.Size = New System.Drawing.Size(289, 99)
        Me.Unit11.TabIndex = 16
        '
        'Unit12
        '
        Me.Unit12.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit12.Location = New System.Drawing.Point(1533, 120)
        Me.Unit12.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit12.Name = "Unit12"
        Me.Unit12.Size = New System.Drawing.Size(822, 99)
        Me.Unit12.TabIndex = 17
        '
        'Unit13
        '
        Me.Unit13.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit13.Location = New System.Drawing.Point(8, 233)
        Me.Unit13.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit13.Name = "Unit13"
        Me.Unit13.Size = New System.Drawing.Size(289, 99)
        Me.Unit13.TabIndex = 18
        '
        'Unit14
        '
        Me.Unit14.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit14.Location = New System.Drawing.Point(313, 233)
        Me.Unit14.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit14.Name = "Unit14"
        Me.Unit14.Size = New System.Drawing.Size(289, 99)
        Me.Unit14.TabIndex = 19
        '
        'Unit15
        '
        Me.Unit15.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit15.Location = New System.Drawing.Point(618, 233)
        Me.Unit15.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit15.Name = "Unit15"
        Me.Unit15.Size = New System.Drawing.Size(289, 99)
        Me.Unit15.TabIndex = 20
        '
        'Unit16
        '
        Me.Unit16.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit16.Location = New System.Drawing.Point(923, 233)
        Me.Unit16.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit16.Name = "Unit16"
        Me.Unit16.Size = New System.Drawing.Size(289, 99)
        Me.Unit16.TabIndex = 21
        '
        'Unit17
        '
        Me.Unit17.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit17.Location = New System.Drawing.Point(1228, 233)
        Me.Unit17.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit17.Name = "Unit17"
        Me.Unit17.Size = New System.Drawing.Size(289, 99)
        Me.Unit17.TabIndex = 22
        '
        'Unit18
        '
        Me.Unit18.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit18.Location = New System.Drawing.Point(1533, 233)
        Me.Unit18.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit18.Name = "Unit18"
        Me.Unit18.Size = New System.Drawing.Size(822, 99)
        Me.Unit18.TabIndex = 23
        '
        'Unit19
        '
        Me.Unit19.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit19.Location = New System.Drawing.Point(8, 346)
        Me.Unit19.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit19.Name = "Unit19"
        Me.Unit19.Size = New System.Drawing.Size(289, 100)
        Me.Unit19.TabIndex = 24
        '
        'Unit20
        '
        Me.Unit20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit20.Location = New System.Drawing.Point(313, 346)
        Me.Unit20.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit20.Name = "Unit20"
        Me.Unit20.Size = New System.Drawing.Size(289, 100)
        Me.Unit20.TabIndex = 25
        '
        'Unit21
        '
        Me.Unit21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit21.Location = New System.Drawing.Point(618, 346)
        Me.Unit21.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit21.Name = "Unit21"
        Me.Unit21.Size = New System.Drawing.Size(289, 100)
        Me.Unit21.TabIndex = 26
        '
        'Unit22
        '
        Me.Unit22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit22.Location = New System.Drawing.Point(923, 346)
        Me.Unit22.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit22.Name = "Unit22"
        Me.Unit22.Size = New System.Drawing.Size(289, 100)
        Me.Unit22.TabIndex = 27
        '
        'Unit23
        '
        Me.Unit23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit23.Location = New System.Drawing.Point(1228, 346)
        Me.Unit23.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit23.Name = "Unit23"
        Me.Unit23.Size = New System.Drawing.Size(289, 100)
        Me.Unit23.TabIndex = 28
        '
        'Unit24
        '
        Me.Unit24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Unit24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unit24.Location = New System.Drawing.Point(1533, 346)
        Me.Unit24.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Unit24.Name = "Unit24"
        Me.Unit24.Size = New System.Drawing.Size(822, 100)
        Me.Unit24.TabIndex = 29
        '
        'Prozsseditor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Prozsseditor"
        Me.Size = New System.Drawing.Size(1900, 900)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GB_Stromplan.ResumeLayout(False)
        Me.GB_Stromplan.PerformLayout()
        Me.GB_Fertigungsauftrag.ResumeLayout(False)
        Me.GB_Fertigungsauftrag.PerformLayout()
        CType(Me.NuD_Anzahl_Schritte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Stammdaten.ResumeLayout(False)
        Me.GB_Stammdaten.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.KSQpositiv_panel.ResumeLayout(False)
        Me.KSQ_p_GB_Schutzpotenzial.ResumeLayout(False)
        Me.KSQ_p_GB_Schutzpotenzial.PerformLayout()
        Me.KSQ_p_GB_Vornickel.ResumeLayout(False)
        Me.KSQ_p_GB_Vornickel.PerformLayout()
        Me.KSQ_p_GB_Belegen.ResumeLayout(False)
        Me.KSQ_p_GB_Belegen.PerformLayout()
        CType(Me.KSQ_p_NUD_Anzahl_Belegenseiten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KSQ_p_GB_Belegen1.ResumeLayout(False)
        Me.KSQ_p_GB_Belegen1.PerformLayout()
        Me.KSQ_p_GB_Belegen2.ResumeLayout(False)
        Me.KSQ_p_GB_Belegen2.PerformLayout()
        Me.KSQ_p_GB_Belegen3.ResumeLayout(False)
        Me.KSQ_p_GB_Belegen3.PerformLayout()
        Me.KSQ_p_GB_Einbetten.ResumeLayout(False)
        Me.KSQ_p_GB_Einbetten.PerformLayout()
        Me.Panel_negativ_Prozess.ResumeLayout(False)
        Me.Panel_Uebergeben.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

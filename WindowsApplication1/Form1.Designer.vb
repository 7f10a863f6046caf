Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Hauptmenue = New Global.System.Windows.Forms.MenuStrip()
        Me.Status = New Global.System.Windows.Forms.Panel()
        Me.Raltedor_PRE_Table = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.Prozess_anlegen = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.Settings = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.Diagramme = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.Verbindungen_Panel = New Global.System.Windows.Forms.Panel()
        Me.Com_Verbindungen = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New Global.System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel13 = New Global.System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel12 = New Global.System.Windows.Forms.FlowLayoutPanel()
        Me.GB_PRE_Gesamt = New Global.System.Windows.Forms.GroupBox()
        Me.GB_PRE_Comport = New Global.System.Windows.Forms.GroupBox()
        Me.GB_PRE_aktueller_zustand = New Global.System.Windows.Forms.GroupBox()
        Me.GB_PRE_Settings_AH = New Global.System.Windows.Forms.GroupBox()
        Me.Verbindungen_Panel_2 = New Global.System.Windows.Forms.Panel()
        Me.Display_Verbindungen = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.AssignmentGroupBox = New Global.System.Windows.Forms.GroupBox()
        Me.Verbindungen_Tabelle1 = New Global.System.Windows.Forms.Panel()
        Me.Verbindungen_Tabelle = New Global.System.Windows.Forms.TableLayoutPanel()
        Me.TSI_Status = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Prozess = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Diagramme = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Com = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_1 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_2 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_3 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_4 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_5 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_7 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Settings = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Cc_comport1 = New Global.comport3.cc_comport()
        Me.Cc_comport2 = New Global.comport3.cc_comport()
        Me.Cc_comport4 = New Global.comport3.cc_comport()
        Me.Cc_comport3 = New Global.comport3.cc_comport()
        Me.Cc_comport5 = New Global.comport3.cc_comport()
        Me.Cc_comport6 = New Global.comport3.cc_comport()
        Me.Cc_comport7 = New Global.comport3.cc_comport()
        Me.Cc_comport8 = New Global.comport3.cc_comport()
        Me.Cc_comport9 = New Global.comport3.cc_comport()
        Me.Cc_comport10 = New Global.comport3.cc_comport()
        Me.Cc_comport11 = New Global.comport3.cc_comport()
        Me.Cc_comport12 = New Global.comport3.cc_comport()
        Me.Cc_comport13 = New Global.comport3.cc_comport()
        Me.Cc_comport14 = New Global.comport3.cc_comport()
        Me.Cc_comport15 = New Global.comport3.cc_comport()
        Me.Cc_comport16 = New Global.comport3.cc_comport()
        Me.Prozsseditor2 = New Global.Prozesseditor.Prozsseditor()
        Me.Diagramme1 = New Global.WindowsApplication1.Diagramme()
        Me.Timer1 = New Global.System.Windows.Forms.Timer(Me.components)
        Me.Diagramme11 = New Global.Diagramme1.Diagramme1()
        Me.Unit_8 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_9 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_10 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_11 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_12 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_13 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_14 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_15 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_16 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_17 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_18 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_19 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_20 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_6 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New Global.System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New Global.System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New Global.System.Windows.Forms.Timer(Me.components)
        Me.Cc_comport17 = New Global.comport3.cc_comport()
        Me.Cc_comport18 = New Global.comport3.cc_comport()
        Me.Cc_comport19 = New Global.comport3.cc_comport()
        Me.Cc_comport20 = New Global.comport3.cc_comport()
        Me.Cc_comport21 = New Global.comport3.cc_comport()
        Me.Cc_comport22 = New Global.comport3.cc_comport()
        Me.Cc_comport23 = New Global.comport3.cc_comport()
        Me.Cc_comport24 = New Global.comport3.cc_comport()
        Me.Unit_21 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_22 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_23 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Unit_24 = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.B_Lizenz_Link = New Global.System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New Global.System.Windows.Forms.OpenFileDialog()
        Me.TB_Lizenz_link = New Global.System.Windows.Forms.TextBox()
        Me.Timer6 = New Global.System.Windows.Forms.Timer(Me.components)
        Me.TextBox6 = New Global.System.Windows.Forms.TextBox()
        Me.Button4 = New Global.System.Windows.Forms.Button()
        Me.Timer7 = New Global.System.Windows.Forms.Timer(Me.components)
        Me.L_Sprache = New Global.System.Windows.Forms.Label()
        Me.ComboBox1 = New Global.System.Windows.Forms.ComboBox()
        Me.NumericUpDown1 = New Global.System.Windows.Forms.NumericUpDown()
        Me.TextBox7 = New Global.System.Windows.Forms.TextBox()
        Me.Label4 = New Global.System.Windows.Forms.Label()
        Me.NumericUpDown2 = New Global.System.Windows.Forms.NumericUpDown()
        Me.TextBox_rot = New Global.System.Windows.Forms.TextBox()
        Me.Label8 = New Global.System.Windows.Forms.Label()
        Me.Textbox_fertig = New Global.System.Windows.Forms.TextBox()
        Me.Einzeluebersicht1 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht2 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht3 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht4 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht5 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht6 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht7 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht8 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht9 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht10 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht11 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht12 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht13 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht14 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht15 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht16 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht17 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht18 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht19 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht20 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht21 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht22 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht23 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Einzeluebersicht24 = New Global.Einzeluebersicht.Einzeluebersicht()
        Me.Label1 = New Global.System.Windows.Forms.Label()
        Me.TextBox_gruen = New Global.System.Windows.Forms.TextBox()
        Me.Label6 = New Global.System.Windows.Forms.Label()
        Me.TextBox_orange = New Global.System.Windows.Forms.TextBox()
        Me.Label7 = New Global.System.Windows.Forms.Label()
        Me.B_Fertigungsauftrag_Stromplan = New Global.System.Windows.Forms.Button()
        Me.Label2 = New Global.System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New Global.System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_trigger = New Global.System.Windows.Forms.TextBox()
        Me.L_Build = New Global.System.Windows.Forms.Label()
        Me.Label9 = New Global.System.Windows.Forms.Label()
        Me.Zuordnung19 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung20 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung21 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung22 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung23 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung24 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung13 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung14 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung15 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung16 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung17 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung18 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung7 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung8 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung9 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung10 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung11 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung12 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung6 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung5 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung4 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung3 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung2 = New Global.WindowsApplication1.ChannelAssignment()
        Me.Zuordnung1 = New Global.WindowsApplication1.ChannelAssignment()
        Me.TSI_Raltedor_PRE = New Global.System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_PRE = New Global.System.Windows.Forms.Timer(Me.components)
        Me.L_PRE_AI_max = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_24 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_ai_Strom_aktuell = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_18 = New Global.System.Windows.Forms.Label()
        Me.TextBox8 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_12 = New Global.System.Windows.Forms.Label()
        Me.TextBox9 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_6 = New Global.System.Windows.Forms.Label()
        Me.TextBox10 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_23 = New Global.System.Windows.Forms.Label()
        Me.TextBox11 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_17 = New Global.System.Windows.Forms.Label()
        Me.TextBox2 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_11 = New Global.System.Windows.Forms.Label()
        Me.TextBox3 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_5 = New Global.System.Windows.Forms.Label()
        Me.TextBox5 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_22 = New Global.System.Windows.Forms.Label()
        Me.PreTextBox = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_COM_16 = New Global.System.Windows.Forms.Label()
        Me.PreCheckBoxK4 = New Global.System.Windows.Forms.CheckBox()
        Me.L_PRE_COM_10 = New Global.System.Windows.Forms.Label()
        Me.PreCheckBoxK3 = New Global.System.Windows.Forms.CheckBox()
        Me.L_PRE_COM_4 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_21 = New Global.System.Windows.Forms.Label()
        Me.PreCheckBoxK2 = New Global.System.Windows.Forms.CheckBox()
        Me.L_PRE_COM_15 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_9 = New Global.System.Windows.Forms.Label()
        Me.PreCheckBoxK1 = New Global.System.Windows.Forms.CheckBox()
        Me.L_PRE_COM_3 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_20 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_14 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_8 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_2 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_COM_19 = New Global.System.Windows.Forms.Label()
        Me.PreComLabel13 = New Global.System.Windows.Forms.Label()
        Me.PreComLabel7 = New Global.System.Windows.Forms.Label()
        Me.PreComLabel1 = New Global.System.Windows.Forms.Label()
        Me.Cc_comport25 = New Global.comport3.cc_comport()
        Me.L_PRE_interne_kanaele = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_AH_sum24 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum23 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum22 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum21 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum20 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum19 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum18 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum17 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum16 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum15 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum14 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum13 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum12 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum11 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum10 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum9 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum8 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum7 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum6 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum5 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum4 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum3 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum2 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_AH_sum1 = New Global.System.Windows.Forms.TextBox()
        Me.CB_PRE_Unit_24 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_23 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_22 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_21 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_20 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_19 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_18 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_17 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_16 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_15 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_14 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_13 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_12 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_11 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_10 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_9 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_8 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_7 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_6 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_5 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_4 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_3 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_2 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_Unit_1 = New Global.System.Windows.Forms.CheckBox()
        Me.PRE_L_zugaben_gesamt = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Zugabemengen_Ueberschrift = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Prozessinformation = New Global.System.Windows.Forms.Label()
        Me.TextBox14 = New Global.System.Windows.Forms.TextBox()
        Me.TextBox15 = New Global.System.Windows.Forms.TextBox()
        Me.TextBox16 = New Global.System.Windows.Forms.TextBox()
        Me.TextBox17 = New Global.System.Windows.Forms.TextBox()
        Me.Label5 = New Global.System.Windows.Forms.Label()
        Me.Label10 = New Global.System.Windows.Forms.Label()
        Me.Label11 = New Global.System.Windows.Forms.Label()
        Me.Label12 = New Global.System.Windows.Forms.Label()
        Me.PRE_CB_Zugegeben_2 = New Global.System.Windows.Forms.CheckBox()
        Me.TB_pre_Strom_aktuell = New Global.System.Windows.Forms.TextBox()
        Me.PRE_CB_Zugegeben_4 = New Global.System.Windows.Forms.CheckBox()
        Me.L_PRE_Strom_aktuell = New Global.System.Windows.Forms.Label()
        Me.PRE_CB_Zugegeben_3 = New Global.System.Windows.Forms.CheckBox()
        Me.TextBox12 = New Global.System.Windows.Forms.TextBox()
        Me.PRE_CB_Zugegeben_1 = New Global.System.Windows.Forms.CheckBox()
        Me.TextBox13 = New Global.System.Windows.Forms.TextBox()
        Me.Pre_L_Base_Bezeichnung = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Säure_Bezeichnung = New Global.System.Windows.Forms.Label()
        Me.PRE_L_PRE_POSITION = New Global.System.Windows.Forms.Label()
        Me.NUD_PRE_Position = New Global.System.Windows.Forms.NumericUpDown()
        Me.TB_pre_ah_aktuell = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Prozessname = New Global.System.Windows.Forms.TextBox()
        Me.PRE_L_Prozessname = New Global.System.Windows.Forms.Label()
        Me.B_PRE_Zuordnung_abbrechen = New Global.System.Windows.Forms.Button()
        Me.TB_PRE_Dossierte_Menge_1 = New Global.System.Windows.Forms.TextBox()
        Me.B_Pre_zuordnung_veraenderung_speichern = New Global.System.Windows.Forms.Button()
        Me.B_PRE_Zuordnung_aendern = New Global.System.Windows.Forms.Button()
        Me.PRE_L_Ah_ist = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_Dossierte_Menge_4 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Dossierte_Menge_3 = New Global.System.Windows.Forms.TextBox()
        Me.PRE_L_Temperatur_ist = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_Dossierte_Menge_2 = New Global.System.Windows.Forms.TextBox()
        Me.TB_Temperatur_ist = New Global.System.Windows.Forms.TextBox()
        Me.PRE_L_Menge_dossiert_2 = New Global.System.Windows.Forms.Label()
        Me.PRE_L_pH_ist = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Menge_dossiert_3 = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_PH_ist = New Global.System.Windows.Forms.TextBox()
        Me.PRE_L_Menge_dossiert_1 = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Menge_dossiert_4 = New Global.System.Windows.Forms.Label()
        Me.PRE_TB_Foerderleistung_1 = New Global.System.Windows.Forms.TextBox()
        Me.PRE_TB_Foerderleistung_4 = New Global.System.Windows.Forms.TextBox()
        Me.PRE_TB_Foerderleistung_3 = New Global.System.Windows.Forms.TextBox()
        Me.PRE_TB_Foerderleistung_2 = New Global.System.Windows.Forms.TextBox()
        Me.PRE_L_Foerderleistung_2 = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Foerderleistung_3 = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Foerderleistung_1 = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Foerderleistung_4 = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Digit_ph2 = New Global.System.Windows.Forms.Label()
        Me.PRE_L_Digit_ph1 = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_ph_digit_2 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_pH_Wert_ueberschrift = New Global.System.Windows.Forms.Label()
        Me.CheckBox1 = New Global.System.Windows.Forms.CheckBox()
        Me.B_Kalibrieren_2 = New Global.System.Windows.Forms.Button()
        Me.CheckBox2 = New Global.System.Windows.Forms.CheckBox()
        Me.TB_PRE_ph_digit_1 = New Global.System.Windows.Forms.TextBox()
        Me.L_ph_Kalibrierpunkt_2 = New Global.System.Windows.Forms.Label()
        Me.TB_Kalibrierpungt_ph_2 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Menge_soll_1 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_pH_Sollwert = New Global.System.Windows.Forms.TextBox()
        Me.TB_Kalibrierpungt_ph_1 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Dosage1 = New Global.System.Windows.Forms.TextBox()
        Me.B_Kalibrieren_1 = New Global.System.Windows.Forms.Button()
        Me.L_PRE_pH_Sollwert = New Global.System.Windows.Forms.Label()
        Me.L_ph_Kalibrierpunkt_1 = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_Dosage4 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Dosage3 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Dosage2 = New Global.System.Windows.Forms.TextBox()
        Me.L_Dosage_Bezeichnung2 = New Global.System.Windows.Forms.Label()
        Me.L_Dosage_Bezeichnung3 = New Global.System.Windows.Forms.Label()
        Me.L_Dosage_Bezeichnung1 = New Global.System.Windows.Forms.Label()
        Me.L_Dosage_Bezeichnung4 = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_Intervall_soll_1 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Intervall_soll_4 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Intervall_soll_3 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Intervall_soll_2 = New Global.System.Windows.Forms.TextBox()
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_2 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_4 = New Global.System.Windows.Forms.CheckBox()
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_3 = New Global.System.Windows.Forms.CheckBox()
        Me.L_PRE_Intervall2 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_Intervall3 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_Intervall1 = New Global.System.Windows.Forms.Label()
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_1 = New Global.System.Windows.Forms.CheckBox()
        Me.L_PRE_Intervall4 = New Global.System.Windows.Forms.Label()
        Me.TB_PRE_Menge_soll_4 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Menge_soll_3 = New Global.System.Windows.Forms.TextBox()
        Me.TB_PRE_Menge_soll_2 = New Global.System.Windows.Forms.TextBox()
        Me.L_PRE_Menge_soll2 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_Menge_soll3 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_Menge_soll1 = New Global.System.Windows.Forms.Label()
        Me.L_PRE_Menge_soll4 = New Global.System.Windows.Forms.Label()
        Me.KSQ4010_6 = New Global.comport3.cc_comport()
        Me.KSQ4010_5 = New Global.comport3.cc_comport()
        Me.KSQ4010_4 = New Global.comport3.cc_comport()
        Me.KSQ4010_3 = New Global.comport3.cc_comport()
        Me.KSQ4010_2 = New Global.comport3.cc_comport()
        Me.KSQ4010_1 = New Global.comport3.cc_comport()
        Me.NUD_Speicherintervall_LOG = New Global.System.Windows.Forms.NumericUpDown()
        Me.L_Speicherintervall_Einstellen = New Global.System.Windows.Forms.Label()
        Me.Imort_export3 = New Global.WindowsApplication1.Imort_export()
        Me.Timer_GUI = New Global.System.Windows.Forms.Timer(Me.components)
        Me.B_Verbindungen_anzeigen = New Global.System.Windows.Forms.Button()
        Me.Display_Com_Port1 = New Global.WindowsApplication1.Display_Com_Port()
        Me.Display_Com_Port2 = New Global.WindowsApplication1.Display_Com_Port()
        Me.Display_Com_Port3 = New Global.WindowsApplication1.Display_Com_Port()
        Me.Display_Com_Port4 = New Global.WindowsApplication1.Display_Com_Port()
        Me.Imort_export1 = New Global.WindowsApplication1.Imort_export()
        Me.B_save_LOG_intervall = New Global.System.Windows.Forms.Button()
        Me.Button1 = New Global.System.Windows.Forms.Button()
        Me.TB_Barcode1 = New Global.System.Windows.Forms.TextBox()
        Me.TB_Barcode2 = New Global.System.Windows.Forms.TextBox()
        Me.Crypto1 = New Global.WindowsApplication1.Crypto()
        Me.CB_Firmware_Update = New Global.System.Windows.Forms.CheckBox()
        Me.L_Firmware_Update = New Global.System.Windows.Forms.Label()
        Me.TextBox4 = New Global.System.Windows.Forms.TextBox()
        Me.B_Link_Update_datei = New Global.System.Windows.Forms.Button()
        Me.Bootloader1 = New Global.WindowsApplication1.Bootloader()
        Me.B_Unterlagen = New Global.System.Windows.Forms.Button()
        Me.Hauptmenue.SuspendLayout()
        Me.Status.SuspendLayout()
        Me.Raltedor_PRE_Table.SuspendLayout()
        Me.Prozess_anlegen.SuspendLayout()
        Me.Settings.SuspendLayout()
        Me.Diagramme.SuspendLayout()
        Me.Verbindungen_Panel.SuspendLayout()
        Me.Com_Verbindungen.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.FlowLayoutPanel13.SuspendLayout()
        Me.FlowLayoutPanel12.SuspendLayout()
        Me.GB_PRE_Gesamt.SuspendLayout()
        Me.GB_PRE_Comport.SuspendLayout()
        Me.GB_PRE_aktueller_zustand.SuspendLayout()
        Me.GB_PRE_Settings_AH.SuspendLayout()
        Me.Verbindungen_Panel_2.SuspendLayout()
        Me.Display_Verbindungen.SuspendLayout()
        Me.AssignmentGroupBox.SuspendLayout()
        Me.Verbindungen_Tabelle1.SuspendLayout()
        Me.Verbindungen_Tabelle.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_PRE_Position, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Speicherintervall_LOG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Hauptmenue
        '
        Me.Hauptmenue.Items.AddRange(New Global.System.Windows.Forms.ToolStripItem() {Me.TSI_Status, Me.TSI_Prozess, Me.TSI_Diagramme, Me.TSI_Com, Me.TSI_Settings, Me.TSI_Raltedor_PRE})
        Me.Hauptmenue.Location = New System.Drawing.Point(0, 0)
        Me.Hauptmenue.Name = "Hauptmenue"
        '
        'Status
        '
        Me.Status.Controls.Add(Me.FlowLayoutPanel12)
        Me.Status.Controls.Add(Me.B_Fertigungsauftrag_Stromplan)
        Me.Status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Status.Location = New System.Drawing.Point(0, 24)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(1280, 876)
        '
        'Raltedor_PRE_Table
        '
        Me.Raltedor_PRE_Table.Controls.Add(Me.GB_PRE_Gesamt, 0, 0)
        Me.Raltedor_PRE_Table.Controls.Add(Me.GB_PRE_aktueller_zustand, 1, 0)
        Me.Raltedor_PRE_Table.Controls.Add(Me.GB_PRE_Settings_AH, 0, 1)
        Me.Raltedor_PRE_Table.Controls.Add(Me.GB_PRE_Comport, 1, 1)
        Me.Raltedor_PRE_Table.Controls.Add(Me.TableLayoutPanel2, 0, 2)
        Me.Raltedor_PRE_Table.AutoScroll = True
        Me.Raltedor_PRE_Table.ColumnCount = 2
        Me.Raltedor_PRE_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Raltedor_PRE_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Raltedor_PRE_Table.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Raltedor_PRE_Table.Location = New System.Drawing.Point(0, 24)
        Me.Raltedor_PRE_Table.Name = "Raltedor_PRE_Table"
        Me.Raltedor_PRE_Table.RowCount = 3
        Me.Raltedor_PRE_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Raltedor_PRE_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Raltedor_PRE_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Raltedor_PRE_Table.Size = New System.Drawing.Size(1280, 876)
        Me.Raltedor_PRE_Table.Visible = False
        '
        'Prozess_anlegen
        '
        Me.Prozess_anlegen.Controls.Add(Me.Prozsseditor2, 0, 0)
        Me.Prozess_anlegen.Controls.Add(Me.TB_Barcode1, 0, 0)
        Me.Prozess_anlegen.Controls.Add(Me.TB_Barcode2, 0, 0)
        Me.Prozess_anlegen.ColumnCount = 1
        Me.Prozess_anlegen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.Prozess_anlegen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prozess_anlegen.Location = New System.Drawing.Point(0, 24)
        Me.Prozess_anlegen.Name = "Prozess_anlegen"
        Me.Prozess_anlegen.RowCount = 1
        Me.Prozess_anlegen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.Prozess_anlegen.Size = New System.Drawing.Size(1280, 876)
        Me.Prozess_anlegen.Visible = False
        '
        'Settings
        '
        Me.Settings.Controls.Add(Me.GroupBox2, 0, 0)
        Me.Settings.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.Settings.Controls.Add(Me.Imort_export1, 1, 0)
        Me.Settings.Controls.Add(Me.Crypto1, 0, 2)
        Me.Settings.Controls.Add(Me.Imort_export3, 0, 2)
        Me.Settings.AutoScroll = True
        Me.Settings.ColumnCount = 2
        Me.Settings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Settings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Settings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Settings.Location = New System.Drawing.Point(0, 24)
        Me.Settings.Name = "Settings"
        Me.Settings.RowCount = 3
        Me.Settings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Settings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Settings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Settings.SetRowSpan(Me.Imort_export1, 2)
        Me.Settings.Size = New System.Drawing.Size(1280, 876)
        Me.Settings.Visible = False
        '
        'Diagramme
        '
        Me.Diagramme.Controls.Add(Me.Diagramme11, 0, 0)
        Me.Diagramme.Controls.Add(Me.T_trigger, 0, 0)
        Me.Diagramme.Controls.Add(Me.Diagramme1, 0, 0)
        Me.Diagramme.ColumnCount = 1
        Me.Diagramme.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.Diagramme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Diagramme.Location = New System.Drawing.Point(0, 24)
        Me.Diagramme.Name = "Diagramme"
        Me.Diagramme.RowCount = 1
        Me.Diagramme.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.Diagramme.Size = New System.Drawing.Size(1280, 876)
        Me.Diagramme.Visible = False
        '
        'Verbindungen_Panel
        '
        Me.Verbindungen_Panel.Controls.Add(Me.Com_Verbindungen)
        Me.Verbindungen_Panel.Controls.Add(Me.Display_Verbindungen)
        Me.Verbindungen_Panel.Controls.Add(Me.Verbindungen_Panel_2)
        Me.Verbindungen_Panel.Controls.Add(Me.FlowLayoutPanel13)
        Me.Verbindungen_Panel.Controls.Add(Me.B_Verbindungen_anzeigen)
        Me.Verbindungen_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Verbindungen_Panel.Location = New System.Drawing.Point(0, 24)
        Me.Verbindungen_Panel.Name = "Verbindungen_Panel"
        Me.Verbindungen_Panel.Size = New System.Drawing.Size(1280, 876)
        Me.Verbindungen_Panel.Visible = False
        '
        'Com_Verbindungen
        '
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport1, 0, 0)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport2, 1, 0)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport3, 2, 0)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport4, 3, 0)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport5, 0, 1)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport6, 1, 1)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport7, 2, 1)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport8, 3, 1)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport9, 0, 2)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport10, 1, 2)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport11, 2, 2)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport12, 3, 2)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport13, 0, 3)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport14, 1, 3)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport15, 2, 3)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport16, 3, 3)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport17, 0, 4)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport18, 1, 4)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport19, 2, 4)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport20, 3, 4)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport21, 0, 5)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport22, 1, 5)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport23, 2, 5)
        Me.Com_Verbindungen.Controls.Add(Me.Cc_comport24, 3, 5)
        Me.Com_Verbindungen.AutoScroll = True
        Me.Com_Verbindungen.ColumnCount = 4
        Me.Com_Verbindungen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Com_Verbindungen.Location = New System.Drawing.Point(0, 23)
        Me.Com_Verbindungen.Name = "Com_Verbindungen"
        Me.Com_Verbindungen.RowCount = 6
        Me.Com_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Com_Verbindungen.Size = New System.Drawing.Size(1280, 853)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.L_Sprache)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.B_Lizenz_Link)
        Me.GroupBox2.Controls.Add(Me.TB_Lizenz_link)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.L_Speicherintervall_Einstellen)
        Me.GroupBox2.Controls.Add(Me.NUD_Speicherintervall_LOG)
        Me.GroupBox2.Controls.Add(Me.B_save_LOG_intervall)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextBox_gruen)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBox_orange)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TextBox_rot)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.B_Unterlagen)
        Me.GroupBox2.Controls.Add(Me.L_Build)
        Me.GroupBox2.Controls.Add(Me.Textbox_fertig)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(612, 222)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung4, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung5, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung6, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung7, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung8, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung9, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung10, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung11, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung12, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung13, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung14, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung15, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung16, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung17, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung18, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung19, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung20, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung21, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung22, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung23, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Zuordnung24, 3, 5)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Controls.Add(Me.L_Firmware_Update, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox4, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.B_Link_Update_datei, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CB_Firmware_Update, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Bootloader1, 0, 1)
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.SetColumnSpan(Me.Bootloader1, 4)
        '
        'FlowLayoutPanel13
        '
        Me.FlowLayoutPanel13.Controls.Add(Me.NumericUpDown1)
        Me.FlowLayoutPanel13.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel13.Controls.Add(Me.NumericUpDown2)
        Me.FlowLayoutPanel13.Controls.Add(Me.TextBox7)
        Me.FlowLayoutPanel13.AutoSize = True
        Me.FlowLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel13.Name = "FlowLayoutPanel13"
        Me.FlowLayoutPanel13.Visible = False
        '
        'FlowLayoutPanel12
        '
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht1)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht2)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht3)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht4)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht5)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht6)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht7)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht8)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht9)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht10)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht11)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht12)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht13)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht14)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht15)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht16)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht17)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht18)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht19)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht20)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht21)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht22)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht23)
        Me.FlowLayoutPanel12.Controls.Add(Me.Einzeluebersicht24)
        Me.FlowLayoutPanel12.AutoScroll = True
        Me.FlowLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(0, 23)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(1280, 853)
        '
        'GB_PRE_Gesamt
        '
        Me.GB_PRE_Gesamt.Controls.Add(Me.PRE_L_PRE_POSITION)
        Me.GB_PRE_Gesamt.Controls.Add(Me.NUD_PRE_Position)
        Me.GB_PRE_Gesamt.Controls.Add(Me.PRE_L_Prozessname)
        Me.GB_PRE_Gesamt.Controls.Add(Me.TB_PRE_Prozessname)
        Me.GB_PRE_Gesamt.Controls.Add(Me.B_PRE_Zuordnung_aendern)
        Me.GB_PRE_Gesamt.Controls.Add(Me.B_Pre_zuordnung_veraenderung_speichern)
        Me.GB_PRE_Gesamt.Controls.Add(Me.B_PRE_Zuordnung_abbrechen)
        Me.GB_PRE_Gesamt.Controls.Add(Me.AssignmentGroupBox)
        Me.GB_PRE_Gesamt.Name = "GB_PRE_Gesamt"
        Me.GB_PRE_Gesamt.Size = New System.Drawing.Size(494, 246)
        Me.GB_PRE_Gesamt.Text = "Badposition"
        '
        'GB_PRE_Comport
        '
        Me.GB_PRE_Comport.Controls.Add(Me.PreComLabel1)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum1)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_2)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum2)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_3)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum3)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_4)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum4)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_5)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum5)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_6)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum6)
        Me.GB_PRE_Comport.Controls.Add(Me.PreComLabel7)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum7)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_8)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum8)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_9)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum9)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_10)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum10)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_11)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum11)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_12)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum12)
        Me.GB_PRE_Comport.Controls.Add(Me.PreComLabel13)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum13)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_14)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum14)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_15)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum15)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_16)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum16)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_17)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum17)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_18)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum18)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_19)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum19)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_20)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum20)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_21)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum21)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_22)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum22)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_23)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum23)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_COM_24)
        Me.GB_PRE_Comport.Controls.Add(Me.TB_PRE_AH_sum24)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_AI_max)
        Me.GB_PRE_Comport.Controls.Add(Me.L_PRE_ai_Strom_aktuell)
        Me.GB_PRE_Comport.Controls.Add(Me.TextBox2)
        Me.GB_PRE_Comport.Controls.Add(Me.TextBox3)
        Me.GB_PRE_Comport.Controls.Add(Me.TextBox5)
        Me.GB_PRE_Comport.Controls.Add(Me.TextBox8)
        Me.GB_PRE_Comport.Controls.Add(Me.TextBox9)
        Me.GB_PRE_Comport.Controls.Add(Me.TextBox10)
        Me.GB_PRE_Comport.Controls.Add(Me.TextBox11)
        Me.GB_PRE_Comport.Controls.Add(Me.PreTextBox)
        Me.GB_PRE_Comport.Name = "GB_PRE_Comport"
        Me.GB_PRE_Comport.Size = New System.Drawing.Size(560, 222)
        Me.GB_PRE_Comport.Text = "Ah-Summen"
        '
        'GB_PRE_aktueller_zustand
        '
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Prozessinformation)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.L_PRE_Strom_aktuell)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_pre_Strom_aktuell)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Ah_ist)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_pre_ah_aktuell)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Temperatur_ist)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_Temperatur_ist)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_pH_ist)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_PH_ist)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.L_PRE_pH_Sollwert)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_pH_Sollwert)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Zugabemengen_Ueberschrift)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_zugaben_gesamt)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Menge_dossiert_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_Dossierte_Menge_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.CB_PRE_RESET_DOSSIERTE_MENGE_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_CB_Zugegeben_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Menge_dossiert_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_Dossierte_Menge_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.CB_PRE_RESET_DOSSIERTE_MENGE_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_CB_Zugegeben_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Menge_dossiert_3)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_Dossierte_Menge_3)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.CB_PRE_RESET_DOSSIERTE_MENGE_3)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_CB_Zugegeben_3)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Menge_dossiert_4)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_Dossierte_Menge_4)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.CB_PRE_RESET_DOSSIERTE_MENGE_4)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_CB_Zugegeben_4)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.L_PRE_pH_Wert_ueberschrift)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.Pre_L_Base_Bezeichnung)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Säure_Bezeichnung)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.L_ph_Kalibrierpunkt_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_Kalibrierpungt_ph_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Digit_ph1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_ph_digit_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.B_Kalibrieren_1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.L_ph_Kalibrierpunkt_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_Kalibrierpungt_ph_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.PRE_L_Digit_ph2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TB_PRE_ph_digit_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.B_Kalibrieren_2)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.Label5)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TextBox14)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.Label10)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TextBox15)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.Label11)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TextBox16)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.Label12)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TextBox17)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TextBox12)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.TextBox13)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.CheckBox1)
        Me.GB_PRE_aktueller_zustand.Controls.Add(Me.CheckBox2)
        Me.GB_PRE_aktueller_zustand.Name = "GB_PRE_aktueller_zustand"
        Me.GB_PRE_aktueller_zustand.Size = New System.Drawing.Size(508, 362)
        Me.GB_PRE_aktueller_zustand.Text = "Aktueller Zustand"
        '
        'GB_PRE_Settings_AH
        '
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_Dosage_Bezeichnung1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Dosage1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Intervall1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Intervall_soll_1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Menge_soll1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Menge_soll_1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_L_Foerderleistung_1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_TB_Foerderleistung_1)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_Dosage_Bezeichnung2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Dosage2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Intervall2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Intervall_soll_2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Menge_soll2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Menge_soll_2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_L_Foerderleistung_2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_TB_Foerderleistung_2)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_Dosage_Bezeichnung3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Dosage3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Intervall3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Intervall_soll_3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Menge_soll3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Menge_soll_3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_L_Foerderleistung_3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_TB_Foerderleistung_3)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_Dosage_Bezeichnung4)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Dosage4)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Intervall4)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Intervall_soll_4)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.L_PRE_Menge_soll4)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.TB_PRE_Menge_soll_4)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_L_Foerderleistung_4)
        Me.GB_PRE_Settings_AH.Controls.Add(Me.PRE_TB_Foerderleistung_4)
        Me.GB_PRE_Settings_AH.Enabled = False
        Me.GB_PRE_Settings_AH.Name = "GB_PRE_Settings_AH"
        Me.GB_PRE_Settings_AH.Size = New System.Drawing.Size(706, 138)
        Me.GB_PRE_Settings_AH.Text = "Einstellungen Dosierung (Ah)"
        '
        'Verbindungen_Panel_2
        '
        Me.Verbindungen_Panel_2.Controls.Add(Me.Verbindungen_Tabelle1)
        Me.Verbindungen_Panel_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Verbindungen_Panel_2.Location = New System.Drawing.Point(0, 23)
        Me.Verbindungen_Panel_2.Name = "Verbindungen_Panel_2"
        Me.Verbindungen_Panel_2.Size = New System.Drawing.Size(1280, 853)
        Me.Verbindungen_Panel_2.Visible = False
        '
        'Display_Verbindungen
        '
        Me.Display_Verbindungen.Controls.Add(Me.Display_Com_Port1, 0, 0)
        Me.Display_Verbindungen.Controls.Add(Me.Display_Com_Port2, 0, 1)
        Me.Display_Verbindungen.Controls.Add(Me.Display_Com_Port3, 0, 2)
        Me.Display_Verbindungen.Controls.Add(Me.Display_Com_Port4, 0, 3)
        Me.Display_Verbindungen.AutoScroll = True
        Me.Display_Verbindungen.ColumnCount = 1
        Me.Display_Verbindungen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Display_Verbindungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Display_Verbindungen.Location = New System.Drawing.Point(0, 23)
        Me.Display_Verbindungen.Name = "Display_Verbindungen"
        Me.Display_Verbindungen.RowCount = 4
        Me.Display_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Display_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Display_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Display_Verbindungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Display_Verbindungen.Size = New System.Drawing.Size(1280, 853)
        Me.Display_Verbindungen.Visible = False
        '
        'AssignmentGroupBox
        '
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_1)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_2)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_3)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_4)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_5)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_6)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_7)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_8)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_9)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_10)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_11)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_12)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_13)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_14)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_15)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_16)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_17)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_18)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_19)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_20)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_21)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_22)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_23)
        Me.AssignmentGroupBox.Controls.Add(Me.CB_PRE_Unit_24)
        Me.AssignmentGroupBox.Controls.Add(Me.L_PRE_interne_kanaele)
        Me.AssignmentGroupBox.Controls.Add(Me.PreCheckBoxK1)
        Me.AssignmentGroupBox.Controls.Add(Me.PreCheckBoxK2)
        Me.AssignmentGroupBox.Controls.Add(Me.PreCheckBoxK3)
        Me.AssignmentGroupBox.Controls.Add(Me.PreCheckBoxK4)
        Me.AssignmentGroupBox.Enabled = False
        Me.AssignmentGroupBox.Location = New System.Drawing.Point(6, 76)
        Me.AssignmentGroupBox.Name = "AssignmentGroupBox"
        Me.AssignmentGroupBox.Size = New System.Drawing.Size(472, 166)
        Me.AssignmentGroupBox.Text = "Zuordnung Units"
        '
        'Verbindungen_Tabelle1
        '
        Me.Verbindungen_Tabelle1.Controls.Add(Me.Verbindungen_Tabelle)
        Me.Verbindungen_Tabelle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Verbindungen_Tabelle1.Name = "Verbindungen_Tabelle1"
        '
        'Verbindungen_Tabelle
        '
        Me.Verbindungen_Tabelle.Controls.Add(Me.Cc_comport25, 0, 0)
        Me.Verbindungen_Tabelle.Controls.Add(Me.KSQ4010_1, 1, 0)
        Me.Verbindungen_Tabelle.Controls.Add(Me.KSQ4010_2, 2, 0)
        Me.Verbindungen_Tabelle.Controls.Add(Me.KSQ4010_3, 3, 0)
        Me.Verbindungen_Tabelle.Controls.Add(Me.KSQ4010_4, 4, 0)
        Me.Verbindungen_Tabelle.Controls.Add(Me.KSQ4010_5, 5, 0)
        Me.Verbindungen_Tabelle.Controls.Add(Me.KSQ4010_6, 6, 0)
        Me.Verbindungen_Tabelle.AutoScroll = True
        Me.Verbindungen_Tabelle.ColumnCount = 7
        Me.Verbindungen_Tabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Verbindungen_Tabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Verbindungen_Tabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Verbindungen_Tabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Verbindungen_Tabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Verbindungen_Tabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Verbindungen_Tabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Verbindungen_Tabelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Verbindungen_Tabelle.Name = "Verbindungen_Tabelle"
        Me.Verbindungen_Tabelle.RowCount = 1
        Me.Verbindungen_Tabelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        '
        'TSI_Status
        '
        Me.TSI_Status.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TSI_Status.Name = "TSI_Status"
        Me.TSI_Status.Text = "Status"
        '
        'TSI_Prozess
        '
        Me.TSI_Prozess.Name = "TSI_Prozess"
        Me.TSI_Prozess.Text = "Programme / Aufträge"
        '
        'TSI_Diagramme
        '
        Me.TSI_Diagramme.DropDownItems.AddRange(New Global.System.Windows.Forms.ToolStripItem() {Me.Unit_1, Me.Unit_2, Me.Unit_3, Me.Unit_4, Me.Unit_5, Me.Unit_6, Me.Unit_7, Me.Unit_8, Me.Unit_9, Me.Unit_10, Me.Unit_11, Me.Unit_12, Me.Unit_13, Me.Unit_14, Me.Unit_15, Me.Unit_16, Me.Unit_17, Me.Unit_18, Me.Unit_19, Me.Unit_20, Me.Unit_21, Me.Unit_22, Me.Unit_23, Me.Unit_24})
        Me.TSI_Diagramme.Name = "TSI_Diagramme"
        Me.TSI_Diagramme.Text = "Diagramme"
        '
        'TSI_Com
        '
        Me.TSI_Com.Name = "TSI_Com"
        Me.TSI_Com.Text = "Com-Verbindungen"
        '
        'Unit_1
        '
        Me.Unit_1.Name = "Unit_1"
        Me.Unit_1.Text = "Unit 1"
        '
        'Unit_2
        '
        Me.Unit_2.Name = "Unit_2"
        Me.Unit_2.Text = "Unit 2"
        '
        'Unit_3
        '
        Me.Unit_3.Name = "Unit_3"
        Me.Unit_3.Text = "Unit 3"
        '
        'Unit_4
        '
        Me.Unit_4.Name = "Unit_4"
        Me.Unit_4.Text = "Unit 4"
        '
        'Unit_5
        '
        Me.Unit_5.Name = "Unit_5"
        Me.Unit_5.Text = "Unit 5"
        '
        'Unit_7
        '
        Me.Unit_7.Name = "Unit_7"
        Me.Unit_7.Text = "Unit 7"
        '
        'TSI_Settings
        '
        Me.TSI_Settings.Name = "TSI_Settings"
        Me.TSI_Settings.Text = "Einstellungen"
        '
        'Cc_comport1
        '
        Me.Cc_comport1.Name = "Cc_comport1"
        '
        'Cc_comport2
        '
        Me.Cc_comport2.Name = "Cc_comport2"
        '
        'Cc_comport4
        '
        Me.Cc_comport4.Name = "Cc_comport4"
        '
        'Cc_comport3
        '
        Me.Cc_comport3.Name = "Cc_comport3"
        '
        'Cc_comport5
        '
        Me.Cc_comport5.Name = "Cc_comport5"
        '
        'Cc_comport6
        '
        Me.Cc_comport6.Name = "Cc_comport6"
        '
        'Cc_comport7
        '
        Me.Cc_comport7.Name = "Cc_comport7"
        '
        'Cc_comport8
        '
        Me.Cc_comport8.Name = "Cc_comport8"
        '
        'Cc_comport9
        '
        Me.Cc_comport9.Name = "Cc_comport9"
        '
        'Cc_comport10
        '
        Me.Cc_comport10.Name = "Cc_comport10"
        '
        'Cc_comport11
        '
        Me.Cc_comport11.Name = "Cc_comport11"
        '
        'Cc_comport12
        '
        Me.Cc_comport12.Name = "Cc_comport12"
        '
        'Cc_comport13
        '
        Me.Cc_comport13.Name = "Cc_comport13"
        '
        'Cc_comport14
        '
        Me.Cc_comport14.Name = "Cc_comport14"
        '
        'Cc_comport15
        '
        Me.Cc_comport15.Name = "Cc_comport15"
        '
        'Cc_comport16
        '
        Me.Cc_comport16.Name = "Cc_comport16"
        '
        'Prozsseditor2
        '
        Me.Prozsseditor2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prozsseditor2.Location = New System.Drawing.Point(3, 3)
        Me.Prozsseditor2.Name = "Prozsseditor2"
        Me.Prozsseditor2.Size = New System.Drawing.Size(1274, 870)
        '
        'Diagramme1
        '
        Me.Diagramme1.Name = "Diagramme1"
        Me.Diagramme1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Diagramme11
        '
        Me.Diagramme11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Diagramme11.Location = New System.Drawing.Point(3, 3)
        Me.Diagramme11.Name = "Diagramme11"
        Me.Diagramme11.Size = New System.Drawing.Size(1274, 870)
        '
        'Unit_8
        '
        Me.Unit_8.Name = "Unit_8"
        Me.Unit_8.Text = "Unit 8"
        '
        'Unit_9
        '
        Me.Unit_9.Name = "Unit_9"
        Me.Unit_9.Text = "Unit 9"
        '
        'Unit_10
        '
        Me.Unit_10.Name = "Unit_10"
        Me.Unit_10.Text = "Unit 10"
        '
        'Unit_11
        '
        Me.Unit_11.Name = "Unit_11"
        Me.Unit_11.Text = "Unit 11"
        '
        'Unit_12
        '
        Me.Unit_12.Name = "Unit_12"
        Me.Unit_12.Text = "Unit 12"
        '
        'Unit_13
        '
        Me.Unit_13.Name = "Unit_13"
        Me.Unit_13.Text = "Unit 13"
        '
        'Unit_14
        '
        Me.Unit_14.Name = "Unit_14"
        Me.Unit_14.Text = "Unit 14"
        '
        'Unit_15
        '
        Me.Unit_15.Name = "Unit_15"
        Me.Unit_15.Text = "Unit 15"
        '
        'Unit_16
        '
        Me.Unit_16.Name = "Unit_16"
        Me.Unit_16.Text = "Unit 16"
        '
        'Unit_17
        '
        Me.Unit_17.Name = "Unit_17"
        Me.Unit_17.Text = "Unit 17"
        '
        'Unit_18
        '
        Me.Unit_18.Name = "Unit_18"
        Me.Unit_18.Text = "Unit 18"
        '
        'Unit_19
        '
        Me.Unit_19.Name = "Unit_19"
        Me.Unit_19.Text = "Unit 19"
        '
        'Unit_20
        '
        Me.Unit_20.Name = "Unit_20"
        Me.Unit_20.Text = "Unit 20"
        '
        'Unit_6
        '
        Me.Unit_6.Name = "Unit_6"
        Me.Unit_6.Text = "Unit 6"
        '
        'Timer2
        '
        Me.Timer2.Interval = 60000
        '
        'Timer3
        '
        Me.Timer3.Interval = 5000
        '
        'Timer4
        '
        '
        'Cc_comport17
        '
        Me.Cc_comport17.Name = "Cc_comport17"
        '
        'Cc_comport18
        '
        Me.Cc_comport18.Name = "Cc_comport18"
        '
        'Cc_comport19
        '
        Me.Cc_comport19.Name = "Cc_comport19"
        '
        'Cc_comport20
        '
        Me.Cc_comport20.Name = "Cc_comport20"
        '
        'Cc_comport21
        '
        Me.Cc_comport21.Name = "Cc_comport21"
        '
        'Cc_comport22
        '
        Me.Cc_comport22.Name = "Cc_comport22"
        '
        'Cc_comport23
        '
        Me.Cc_comport23.Name = "Cc_comport23"
        '
        'Cc_comport24
        '
        Me.Cc_comport24.Name = "Cc_comport24"
        '
        'Unit_21
        '
        Me.Unit_21.Name = "Unit_21"
        Me.Unit_21.Text = "Unit 21"
        '
        'Unit_22
        '
        Me.Unit_22.Name = "Unit_22"
        Me.Unit_22.Text = "Unit 22"
        '
        'Unit_23
        '
        Me.Unit_23.Name = "Unit_23"
        Me.Unit_23.Text = "Unit 23"
        '
        'Unit_24
        '
        Me.Unit_24.Name = "Unit_24"
        Me.Unit_24.Text = "Unit 24"
        '
        'B_Lizenz_Link
        '
        Me.B_Lizenz_Link.Location = New System.Drawing.Point(6, 48)
        Me.B_Lizenz_Link.Name = "B_Lizenz_Link"
        Me.B_Lizenz_Link.Size = New System.Drawing.Size(134, 23)
        Me.B_Lizenz_Link.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        '
        'TB_Lizenz_link
        '
        Me.TB_Lizenz_link.Location = New System.Drawing.Point(146, 48)
        Me.TB_Lizenz_link.Name = "TB_Lizenz_link"
        Me.TB_Lizenz_link.Size = New System.Drawing.Size(450, 20)
        '
        'Timer6
        '
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(146, 76)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(450, 20)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 76)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(134, 23)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Timer7
        '
        '
        'L_Sprache
        '
        Me.L_Sprache.AutoSize = True
        Me.L_Sprache.Location = New System.Drawing.Point(6, 24)
        Me.L_Sprache.Name = "L_Sprache"
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"Deutsch", "English"})
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(146, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 20)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        '
        'TextBox7
        '
        Me.TextBox7.Name = "TextBox7"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Name = "NumericUpDown2"
        '
        'TextBox_rot
        '
        Me.TextBox_rot.Location = New System.Drawing.Point(434, 132)
        Me.TextBox_rot.Name = "TextBox_rot"
        Me.TextBox_rot.Size = New System.Drawing.Size(80, 20)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(404, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "rot"
        '
        'Textbox_fertig
        '
        Me.Textbox_fertig.Name = "Textbox_fertig"
        Me.Textbox_fertig.Visible = False
        '
        'Einzeluebersicht1
        '
        Me.Einzeluebersicht1.Name = "Einzeluebersicht1"
        '
        'Einzeluebersicht2
        '
        Me.Einzeluebersicht2.Name = "Einzeluebersicht2"
        '
        'Einzeluebersicht3
        '
        Me.Einzeluebersicht3.Name = "Einzeluebersicht3"
        '
        'Einzeluebersicht4
        '
        Me.Einzeluebersicht4.Name = "Einzeluebersicht4"
        '
        'Einzeluebersicht5
        '
        Me.Einzeluebersicht5.Name = "Einzeluebersicht5"
        '
        'Einzeluebersicht6
        '
        Me.Einzeluebersicht6.Name = "Einzeluebersicht6"
        '
        'Einzeluebersicht7
        '
        Me.Einzeluebersicht7.Name = "Einzeluebersicht7"
        '
        'Einzeluebersicht8
        '
        Me.Einzeluebersicht8.Name = "Einzeluebersicht8"
        '
        'Einzeluebersicht9
        '
        Me.Einzeluebersicht9.Name = "Einzeluebersicht9"
        '
        'Einzeluebersicht10
        '
        Me.Einzeluebersicht10.Name = "Einzeluebersicht10"
        '
        'Einzeluebersicht11
        '
        Me.Einzeluebersicht11.Name = "Einzeluebersicht11"
        '
        'Einzeluebersicht12
        '
        Me.Einzeluebersicht12.Name = "Einzeluebersicht12"
        '
        'Einzeluebersicht13
        '
        Me.Einzeluebersicht13.Name = "Einzeluebersicht13"
        '
        'Einzeluebersicht14
        '
        Me.Einzeluebersicht14.Name = "Einzeluebersicht14"
        '
        'Einzeluebersicht15
        '
        Me.Einzeluebersicht15.Name = "Einzeluebersicht15"
        '
        'Einzeluebersicht16
        '
        Me.Einzeluebersicht16.Name = "Einzeluebersicht16"
        '
        'Einzeluebersicht17
        '
        Me.Einzeluebersicht17.Name = "Einzeluebersicht17"
        '
        'Einzeluebersicht18
        '
        Me.Einzeluebersicht18.Name = "Einzeluebersicht18"
        '
        'Einzeluebersicht19
        '
        Me.Einzeluebersicht19.Name = "Einzeluebersicht19"
        '
        'Einzeluebersicht20
        '
        Me.Einzeluebersicht20.Name = "Einzeluebersicht20"
        '
        'Einzeluebersicht21
        '
        Me.Einzeluebersicht21.Name = "Einzeluebersicht21"
        '
        'Einzeluebersicht22
        '
        Me.Einzeluebersicht22.Name = "Einzeluebersicht22"
        '
        'Einzeluebersicht23
        '
        Me.Einzeluebersicht23.Name = "Einzeluebersicht23"
        '
        'Einzeluebersicht24
        '
        Me.Einzeluebersicht24.Name = "Einzeluebersicht24"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 136)
        Me.Label1.Name = "Label1"
        '
        'TextBox_gruen
        '
        Me.TextBox_gruen.Location = New System.Drawing.Point(186, 132)
        Me.TextBox_gruen.Name = "TextBox_gruen"
        Me.TextBox_gruen.Size = New System.Drawing.Size(80, 20)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(146, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "grün"
        '
        'TextBox_orange
        '
        Me.TextBox_orange.Location = New System.Drawing.Point(318, 132)
        Me.TextBox_orange.Name = "TextBox_orange"
        Me.TextBox_orange.Size = New System.Drawing.Size(80, 20)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(272, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "orange"
        '
        'B_Fertigungsauftrag_Stromplan
        '
        Me.B_Fertigungsauftrag_Stromplan.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_Fertigungsauftrag_Stromplan.Location = New System.Drawing.Point(0, 0)
        Me.B_Fertigungsauftrag_Stromplan.Name = "B_Fertigungsauftrag_Stromplan"
        Me.B_Fertigungsauftrag_Stromplan.Size = New System.Drawing.Size(1280, 23)
        Me.B_Fertigungsauftrag_Stromplan.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(520, 136)
        Me.Label2.Name = "Label2"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'T_trigger
        '
        Me.T_trigger.Name = "T_trigger"
        Me.T_trigger.Visible = False
        '
        'L_Build
        '
        Me.L_Build.AutoSize = True
        Me.L_Build.Location = New System.Drawing.Point(6, 192)
        Me.L_Build.Name = "L_Build"
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Visible = False
        '
        'Zuordnung19
        '
        Me.Zuordnung19.Name = "Zuordnung19"
        '
        'Zuordnung20
        '
        Me.Zuordnung20.Name = "Zuordnung20"
        '
        'Zuordnung21
        '
        Me.Zuordnung21.Name = "Zuordnung21"
        '
        'Zuordnung22
        '
        Me.Zuordnung22.Name = "Zuordnung22"
        '
        'Zuordnung23
        '
        Me.Zuordnung23.Name = "Zuordnung23"
        '
        'Zuordnung24
        '
        Me.Zuordnung24.Name = "Zuordnung24"
        '
        'Zuordnung13
        '
        Me.Zuordnung13.Name = "Zuordnung13"
        '
        'Zuordnung14
        '
        Me.Zuordnung14.Name = "Zuordnung14"
        '
        'Zuordnung15
        '
        Me.Zuordnung15.Name = "Zuordnung15"
        '
        'Zuordnung16
        '
        Me.Zuordnung16.Name = "Zuordnung16"
        '
        'Zuordnung17
        '
        Me.Zuordnung17.Name = "Zuordnung17"
        '
        'Zuordnung18
        '
        Me.Zuordnung18.Name = "Zuordnung18"
        '
        'Zuordnung7
        '
        Me.Zuordnung7.Name = "Zuordnung7"
        '
        'Zuordnung8
        '
        Me.Zuordnung8.Name = "Zuordnung8"
        '
        'Zuordnung9
        '
        Me.Zuordnung9.Name = "Zuordnung9"
        '
        'Zuordnung10
        '
        Me.Zuordnung10.Name = "Zuordnung10"
        '
        'Zuordnung11
        '
        Me.Zuordnung11.Name = "Zuordnung11"
        '
        'Zuordnung12
        '
        Me.Zuordnung12.Name = "Zuordnung12"
        '
        'Zuordnung6
        '
        Me.Zuordnung6.Name = "Zuordnung6"
        '
        'Zuordnung5
        '
        Me.Zuordnung5.Name = "Zuordnung5"
        '
        'Zuordnung4
        '
        Me.Zuordnung4.Name = "Zuordnung4"
        '
        'Zuordnung3
        '
        Me.Zuordnung3.Name = "Zuordnung3"
        '
        'Zuordnung2
        '
        Me.Zuordnung2.Name = "Zuordnung2"
        '
        'Zuordnung1
        '
        Me.Zuordnung1.Name = "Zuordnung1"
        '
        'TSI_Raltedor_PRE
        '
        Me.TSI_Raltedor_PRE.Name = "TSI_Raltedor_PRE"
        Me.TSI_Raltedor_PRE.Text = "RALTEDOR PRE"
        '
        'Timer_PRE
        '
        '
        'L_PRE_AI_max
        '
        Me.L_PRE_AI_max.AutoSize = True
        Me.L_PRE_AI_max.Location = New System.Drawing.Point(6, 192)
        Me.L_PRE_AI_max.Name = "L_PRE_AI_max"
        Me.L_PRE_AI_max.Text = "AI max"
        '
        'L_PRE_COM_24
        '
        Me.L_PRE_COM_24.AutoSize = True
        Me.L_PRE_COM_24.Location = New System.Drawing.Point(414, 164)
        Me.L_PRE_COM_24.Name = "L_PRE_COM_24"
        Me.L_PRE_COM_24.Text = "Unit 24"
        '
        'L_PRE_ai_Strom_aktuell
        '
        Me.L_PRE_ai_Strom_aktuell.AutoSize = True
        Me.L_PRE_ai_Strom_aktuell.Location = New System.Drawing.Point(142, 192)
        Me.L_PRE_ai_Strom_aktuell.Name = "L_PRE_ai_Strom_aktuell"
        Me.L_PRE_ai_Strom_aktuell.Text = "AI Strom aktuell"
        '
        'L_PRE_COM_18
        '
        Me.L_PRE_COM_18.AutoSize = True
        Me.L_PRE_COM_18.Location = New System.Drawing.Point(142, 136)
        Me.L_PRE_COM_18.Name = "L_PRE_COM_18"
        Me.L_PRE_COM_18.Text = "Unit 18"
        '
        'TextBox8
        '
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Visible = False
        '
        'L_PRE_COM_12
        '
        Me.L_PRE_COM_12.AutoSize = True
        Me.L_PRE_COM_12.Location = New System.Drawing.Point(414, 80)
        Me.L_PRE_COM_12.Name = "L_PRE_COM_12"
        Me.L_PRE_COM_12.Text = "Unit 12"
        '
        'TextBox9
        '
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Visible = False
        '
        'L_PRE_COM_6
        '
        Me.L_PRE_COM_6.AutoSize = True
        Me.L_PRE_COM_6.Location = New System.Drawing.Point(142, 52)
        Me.L_PRE_COM_6.Name = "L_PRE_COM_6"
        Me.L_PRE_COM_6.Text = "Unit 6"
        '
        'TextBox10
        '
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Visible = False
        '
        'L_PRE_COM_23
        '
        Me.L_PRE_COM_23.AutoSize = True
        Me.L_PRE_COM_23.Location = New System.Drawing.Point(278, 164)
        Me.L_PRE_COM_23.Name = "L_PRE_COM_23"
        Me.L_PRE_COM_23.Text = "Unit 23"
        '
        'TextBox11
        '
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Visible = False
        '
        'L_PRE_COM_17
        '
        Me.L_PRE_COM_17.AutoSize = True
        Me.L_PRE_COM_17.Location = New System.Drawing.Point(6, 136)
        Me.L_PRE_COM_17.Name = "L_PRE_COM_17"
        Me.L_PRE_COM_17.Text = "Unit 17"
        '
        'TextBox2
        '
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Visible = False
        '
        'L_PRE_COM_11
        '
        Me.L_PRE_COM_11.AutoSize = True
        Me.L_PRE_COM_11.Location = New System.Drawing.Point(278, 80)
        Me.L_PRE_COM_11.Name = "L_PRE_COM_11"
        Me.L_PRE_COM_11.Text = "Unit 11"
        '
        'TextBox3
        '
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Visible = False
        '
        'L_PRE_COM_5
        '
        Me.L_PRE_COM_5.AutoSize = True
        Me.L_PRE_COM_5.Location = New System.Drawing.Point(6, 52)
        Me.L_PRE_COM_5.Name = "L_PRE_COM_5"
        Me.L_PRE_COM_5.Text = "Unit 5"
        '
        'TextBox5
        '
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Visible = False
        '
        'L_PRE_COM_22
        '
        Me.L_PRE_COM_22.AutoSize = True
        Me.L_PRE_COM_22.Location = New System.Drawing.Point(142, 164)
        Me.L_PRE_COM_22.Name = "L_PRE_COM_22"
        Me.L_PRE_COM_22.Text = "Unit 22"
        '
        'PreTextBox
        '
        Me.PreTextBox.Name = "PreTextBox"
        Me.PreTextBox.Visible = False
        '
        'L_PRE_COM_16
        '
        Me.L_PRE_COM_16.AutoSize = True
        Me.L_PRE_COM_16.Location = New System.Drawing.Point(414, 108)
        Me.L_PRE_COM_16.Name = "L_PRE_COM_16"
        Me.L_PRE_COM_16.Text = "Unit 16"
        '
        'PreCheckBoxK4
        '
        Me.PreCheckBoxK4.AutoSize = True
        Me.PreCheckBoxK4.Location = New System.Drawing.Point(334, 136)
        Me.PreCheckBoxK4.Name = "PreCheckBoxK4"
        Me.PreCheckBoxK4.Text = "K4"
        '
        'L_PRE_COM_10
        '
        Me.L_PRE_COM_10.AutoSize = True
        Me.L_PRE_COM_10.Location = New System.Drawing.Point(142, 80)
        Me.L_PRE_COM_10.Name = "L_PRE_COM_10"
        Me.L_PRE_COM_10.Text = "Unit 10"
        '
        'PreCheckBoxK3
        '
        Me.PreCheckBoxK3.AutoSize = True
        Me.PreCheckBoxK3.Location = New System.Drawing.Point(258, 136)
        Me.PreCheckBoxK3.Name = "PreCheckBoxK3"
        Me.PreCheckBoxK3.Text = "K3"
        '
        'L_PRE_COM_4
        '
        Me.L_PRE_COM_4.AutoSize = True
        Me.L_PRE_COM_4.Location = New System.Drawing.Point(414, 24)
        Me.L_PRE_COM_4.Name = "L_PRE_COM_4"
        Me.L_PRE_COM_4.Text = "Unit 4"
        '
        'L_PRE_COM_21
        '
        Me.L_PRE_COM_21.AutoSize = True
        Me.L_PRE_COM_21.Location = New System.Drawing.Point(6, 164)
        Me.L_PRE_COM_21.Name = "L_PRE_COM_21"
        Me.L_PRE_COM_21.Text = "Unit 21"
        '
        'PreCheckBoxK2
        '
        Me.PreCheckBoxK2.AutoSize = True
        Me.PreCheckBoxK2.Location = New System.Drawing.Point(182, 136)
        Me.PreCheckBoxK2.Name = "PreCheckBoxK2"
        Me.PreCheckBoxK2.Text = "K2"
        '
        'L_PRE_COM_15
        '
        Me.L_PRE_COM_15.AutoSize = True
        Me.L_PRE_COM_15.Location = New System.Drawing.Point(278, 108)
        Me.L_PRE_COM_15.Name = "L_PRE_COM_15"
        Me.L_PRE_COM_15.Text = "Unit 15"
        '
        'L_PRE_COM_9
        '
        Me.L_PRE_COM_9.AutoSize = True
        Me.L_PRE_COM_9.Location = New System.Drawing.Point(6, 80)
        Me.L_PRE_COM_9.Name = "L_PRE_COM_9"
        Me.L_PRE_COM_9.Text = "Unit 9"
        '
        'PreCheckBoxK1
        '
        Me.PreCheckBoxK1.AutoSize = True
        Me.PreCheckBoxK1.Location = New System.Drawing.Point(106, 136)
        Me.PreCheckBoxK1.Name = "PreCheckBoxK1"
        Me.PreCheckBoxK1.Text = "K1"
        '
        'L_PRE_COM_3
        '
        Me.L_PRE_COM_3.AutoSize = True
        Me.L_PRE_COM_3.Location = New System.Drawing.Point(278, 24)
        Me.L_PRE_COM_3.Name = "L_PRE_COM_3"
        Me.L_PRE_COM_3.Text = "Unit 3"
        '
        'L_PRE_COM_20
        '
        Me.L_PRE_COM_20.AutoSize = True
        Me.L_PRE_COM_20.Location = New System.Drawing.Point(414, 136)
        Me.L_PRE_COM_20.Name = "L_PRE_COM_20"
        Me.L_PRE_COM_20.Text = "Unit 20"
        '
        'L_PRE_COM_14
        '
        Me.L_PRE_COM_14.AutoSize = True
        Me.L_PRE_COM_14.Location = New System.Drawing.Point(142, 108)
        Me.L_PRE_COM_14.Name = "L_PRE_COM_14"
        Me.L_PRE_COM_14.Text = "Unit 14"
        '
        'L_PRE_COM_8
        '
        Me.L_PRE_COM_8.AutoSize = True
        Me.L_PRE_COM_8.Location = New System.Drawing.Point(414, 52)
        Me.L_PRE_COM_8.Name = "L_PRE_COM_8"
        Me.L_PRE_COM_8.Text = "Unit 8"
        '
        'L_PRE_COM_2
        '
        Me.L_PRE_COM_2.AutoSize = True
        Me.L_PRE_COM_2.Location = New System.Drawing.Point(142, 24)
        Me.L_PRE_COM_2.Name = "L_PRE_COM_2"
        Me.L_PRE_COM_2.Text = "Unit 2"
        '
        'L_PRE_COM_19
        '
        Me.L_PRE_COM_19.AutoSize = True
        Me.L_PRE_COM_19.Location = New System.Drawing.Point(278, 136)
        Me.L_PRE_COM_19.Name = "L_PRE_COM_19"
        Me.L_PRE_COM_19.Text = "Unit 19"
        '
        'PreComLabel13
        '
        Me.PreComLabel13.AutoSize = True
        Me.PreComLabel13.Location = New System.Drawing.Point(6, 108)
        Me.PreComLabel13.Name = "PreComLabel13"
        Me.PreComLabel13.Text = "Unit 13"
        '
        'PreComLabel7
        '
        Me.PreComLabel7.AutoSize = True
        Me.PreComLabel7.Location = New System.Drawing.Point(278, 52)
        Me.PreComLabel7.Name = "PreComLabel7"
        Me.PreComLabel7.Text = "Unit 7"
        '
        'PreComLabel1
        '
        Me.PreComLabel1.AutoSize = True
        Me.PreComLabel1.Location = New System.Drawing.Point(6, 24)
        Me.PreComLabel1.Name = "PreComLabel1"
        Me.PreComLabel1.Text = "Unit 1"
        '
        'Cc_comport25
        '
        Me.Cc_comport25.Name = "Cc_comport25"
        '
        'L_PRE_interne_kanaele
        '
        Me.L_PRE_interne_kanaele.AutoSize = True
        Me.L_PRE_interne_kanaele.Location = New System.Drawing.Point(6, 136)
        Me.L_PRE_interne_kanaele.Name = "L_PRE_interne_kanaele"
        Me.L_PRE_interne_kanaele.Text = "Interne Kanäle"
        '
        'TB_PRE_AH_sum24
        '
        Me.TB_PRE_AH_sum24.Location = New System.Drawing.Point(474, 160)
        Me.TB_PRE_AH_sum24.Name = "TB_PRE_AH_sum24"
        Me.TB_PRE_AH_sum24.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum23
        '
        Me.TB_PRE_AH_sum23.Location = New System.Drawing.Point(338, 160)
        Me.TB_PRE_AH_sum23.Name = "TB_PRE_AH_sum23"
        Me.TB_PRE_AH_sum23.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum22
        '
        Me.TB_PRE_AH_sum22.Location = New System.Drawing.Point(202, 160)
        Me.TB_PRE_AH_sum22.Name = "TB_PRE_AH_sum22"
        Me.TB_PRE_AH_sum22.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum21
        '
        Me.TB_PRE_AH_sum21.Location = New System.Drawing.Point(66, 160)
        Me.TB_PRE_AH_sum21.Name = "TB_PRE_AH_sum21"
        Me.TB_PRE_AH_sum21.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum20
        '
        Me.TB_PRE_AH_sum20.Location = New System.Drawing.Point(474, 132)
        Me.TB_PRE_AH_sum20.Name = "TB_PRE_AH_sum20"
        Me.TB_PRE_AH_sum20.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum19
        '
        Me.TB_PRE_AH_sum19.Location = New System.Drawing.Point(338, 132)
        Me.TB_PRE_AH_sum19.Name = "TB_PRE_AH_sum19"
        Me.TB_PRE_AH_sum19.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum18
        '
        Me.TB_PRE_AH_sum18.Location = New System.Drawing.Point(202, 132)
        Me.TB_PRE_AH_sum18.Name = "TB_PRE_AH_sum18"
        Me.TB_PRE_AH_sum18.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum17
        '
        Me.TB_PRE_AH_sum17.Location = New System.Drawing.Point(66, 132)
        Me.TB_PRE_AH_sum17.Name = "TB_PRE_AH_sum17"
        Me.TB_PRE_AH_sum17.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum16
        '
        Me.TB_PRE_AH_sum16.Location = New System.Drawing.Point(474, 104)
        Me.TB_PRE_AH_sum16.Name = "TB_PRE_AH_sum16"
        Me.TB_PRE_AH_sum16.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum15
        '
        Me.TB_PRE_AH_sum15.Location = New System.Drawing.Point(338, 104)
        Me.TB_PRE_AH_sum15.Name = "TB_PRE_AH_sum15"
        Me.TB_PRE_AH_sum15.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum14
        '
        Me.TB_PRE_AH_sum14.Location = New System.Drawing.Point(202, 104)
        Me.TB_PRE_AH_sum14.Name = "TB_PRE_AH_sum14"
        Me.TB_PRE_AH_sum14.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum13
        '
        Me.TB_PRE_AH_sum13.Location = New System.Drawing.Point(66, 104)
        Me.TB_PRE_AH_sum13.Name = "TB_PRE_AH_sum13"
        Me.TB_PRE_AH_sum13.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum12
        '
        Me.TB_PRE_AH_sum12.Location = New System.Drawing.Point(474, 76)
        Me.TB_PRE_AH_sum12.Name = "TB_PRE_AH_sum12"
        Me.TB_PRE_AH_sum12.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum11
        '
        Me.TB_PRE_AH_sum11.Location = New System.Drawing.Point(338, 76)
        Me.TB_PRE_AH_sum11.Name = "TB_PRE_AH_sum11"
        Me.TB_PRE_AH_sum11.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum10
        '
        Me.TB_PRE_AH_sum10.Location = New System.Drawing.Point(202, 76)
        Me.TB_PRE_AH_sum10.Name = "TB_PRE_AH_sum10"
        Me.TB_PRE_AH_sum10.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum9
        '
        Me.TB_PRE_AH_sum9.Location = New System.Drawing.Point(66, 76)
        Me.TB_PRE_AH_sum9.Name = "TB_PRE_AH_sum9"
        Me.TB_PRE_AH_sum9.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum8
        '
        Me.TB_PRE_AH_sum8.Location = New System.Drawing.Point(474, 48)
        Me.TB_PRE_AH_sum8.Name = "TB_PRE_AH_sum8"
        Me.TB_PRE_AH_sum8.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum7
        '
        Me.TB_PRE_AH_sum7.Location = New System.Drawing.Point(338, 48)
        Me.TB_PRE_AH_sum7.Name = "TB_PRE_AH_sum7"
        Me.TB_PRE_AH_sum7.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum6
        '
        Me.TB_PRE_AH_sum6.Location = New System.Drawing.Point(202, 48)
        Me.TB_PRE_AH_sum6.Name = "TB_PRE_AH_sum6"
        Me.TB_PRE_AH_sum6.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum5
        '
        Me.TB_PRE_AH_sum5.Location = New System.Drawing.Point(66, 48)
        Me.TB_PRE_AH_sum5.Name = "TB_PRE_AH_sum5"
        Me.TB_PRE_AH_sum5.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum4
        '
        Me.TB_PRE_AH_sum4.Location = New System.Drawing.Point(474, 20)
        Me.TB_PRE_AH_sum4.Name = "TB_PRE_AH_sum4"
        Me.TB_PRE_AH_sum4.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum3
        '
        Me.TB_PRE_AH_sum3.Location = New System.Drawing.Point(338, 20)
        Me.TB_PRE_AH_sum3.Name = "TB_PRE_AH_sum3"
        Me.TB_PRE_AH_sum3.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum2
        '
        Me.TB_PRE_AH_sum2.Location = New System.Drawing.Point(202, 20)
        Me.TB_PRE_AH_sum2.Name = "TB_PRE_AH_sum2"
        Me.TB_PRE_AH_sum2.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_AH_sum1
        '
        Me.TB_PRE_AH_sum1.Location = New System.Drawing.Point(66, 20)
        Me.TB_PRE_AH_sum1.Name = "TB_PRE_AH_sum1"
        Me.TB_PRE_AH_sum1.Size = New System.Drawing.Size(70, 20)
        '
        'CB_PRE_Unit_24
        '
        Me.CB_PRE_Unit_24.AutoSize = True
        Me.CB_PRE_Unit_24.Location = New System.Drawing.Point(386, 108)
        Me.CB_PRE_Unit_24.Name = "CB_PRE_Unit_24"
        Me.CB_PRE_Unit_24.Text = "Unit 24"
        '
        'CB_PRE_Unit_23
        '
        Me.CB_PRE_Unit_23.AutoSize = True
        Me.CB_PRE_Unit_23.Location = New System.Drawing.Point(310, 108)
        Me.CB_PRE_Unit_23.Name = "CB_PRE_Unit_23"
        Me.CB_PRE_Unit_23.Text = "Unit 23"
        '
        'CB_PRE_Unit_22
        '
        Me.CB_PRE_Unit_22.AutoSize = True
        Me.CB_PRE_Unit_22.Location = New System.Drawing.Point(234, 108)
        Me.CB_PRE_Unit_22.Name = "CB_PRE_Unit_22"
        Me.CB_PRE_Unit_22.Text = "Unit 22"
        '
        'CB_PRE_Unit_21
        '
        Me.CB_PRE_Unit_21.AutoSize = True
        Me.CB_PRE_Unit_21.Location = New System.Drawing.Point(158, 108)
        Me.CB_PRE_Unit_21.Name = "CB_PRE_Unit_21"
        Me.CB_PRE_Unit_21.Text = "Unit 21"
        '
        'CB_PRE_Unit_20
        '
        Me.CB_PRE_Unit_20.AutoSize = True
        Me.CB_PRE_Unit_20.Location = New System.Drawing.Point(82, 108)
        Me.CB_PRE_Unit_20.Name = "CB_PRE_Unit_20"
        Me.CB_PRE_Unit_20.Text = "Unit 20"
        '
        'CB_PRE_Unit_19
        '
        Me.CB_PRE_Unit_19.AutoSize = True
        Me.CB_PRE_Unit_19.Location = New System.Drawing.Point(6, 108)
        Me.CB_PRE_Unit_19.Name = "CB_PRE_Unit_19"
        Me.CB_PRE_Unit_19.Text = "Unit 19"
        '
        'CB_PRE_Unit_18
        '
        Me.CB_PRE_Unit_18.AutoSize = True
        Me.CB_PRE_Unit_18.Location = New System.Drawing.Point(386, 80)
        Me.CB_PRE_Unit_18.Name = "CB_PRE_Unit_18"
        Me.CB_PRE_Unit_18.Text = "Unit 18"
        '
        'CB_PRE_Unit_17
        '
        Me.CB_PRE_Unit_17.AutoSize = True
        Me.CB_PRE_Unit_17.Location = New System.Drawing.Point(310, 80)
        Me.CB_PRE_Unit_17.Name = "CB_PRE_Unit_17"
        Me.CB_PRE_Unit_17.Text = "Unit 17"
        '
        'CB_PRE_Unit_16
        '
        Me.CB_PRE_Unit_16.AutoSize = True
        Me.CB_PRE_Unit_16.Location = New System.Drawing.Point(234, 80)
        Me.CB_PRE_Unit_16.Name = "CB_PRE_Unit_16"
        Me.CB_PRE_Unit_16.Text = "Unit 16"
        '
        'CB_PRE_Unit_15
        '
        Me.CB_PRE_Unit_15.AutoSize = True
        Me.CB_PRE_Unit_15.Location = New System.Drawing.Point(158, 80)
        Me.CB_PRE_Unit_15.Name = "CB_PRE_Unit_15"
        Me.CB_PRE_Unit_15.Text = "Unit 15"
        '
        'CB_PRE_Unit_14
        '
        Me.CB_PRE_Unit_14.AutoSize = True
        Me.CB_PRE_Unit_14.Location = New System.Drawing.Point(82, 80)
        Me.CB_PRE_Unit_14.Name = "CB_PRE_Unit_14"
        Me.CB_PRE_Unit_14.Text = "Unit 14"
        '
        'CB_PRE_Unit_13
        '
        Me.CB_PRE_Unit_13.AutoSize = True
        Me.CB_PRE_Unit_13.Location = New System.Drawing.Point(6, 80)
        Me.CB_PRE_Unit_13.Name = "CB_PRE_Unit_13"
        Me.CB_PRE_Unit_13.Text = "Unit 13"
        '
        'CB_PRE_Unit_12
        '
        Me.CB_PRE_Unit_12.AutoSize = True
        Me.CB_PRE_Unit_12.Location = New System.Drawing.Point(386, 52)
        Me.CB_PRE_Unit_12.Name = "CB_PRE_Unit_12"
        Me.CB_PRE_Unit_12.Text = "Unit 12"
        '
        'CB_PRE_Unit_11
        '
        Me.CB_PRE_Unit_11.AutoSize = True
        Me.CB_PRE_Unit_11.Location = New System.Drawing.Point(310, 52)
        Me.CB_PRE_Unit_11.Name = "CB_PRE_Unit_11"
        Me.CB_PRE_Unit_11.Text = "Unit 11"
        '
        'CB_PRE_Unit_10
        '
        Me.CB_PRE_Unit_10.AutoSize = True
        Me.CB_PRE_Unit_10.Location = New System.Drawing.Point(234, 52)
        Me.CB_PRE_Unit_10.Name = "CB_PRE_Unit_10"
        Me.CB_PRE_Unit_10.Text = "Unit 10"
        '
        'CB_PRE_Unit_9
        '
        Me.CB_PRE_Unit_9.AutoSize = True
        Me.CB_PRE_Unit_9.Location = New System.Drawing.Point(158, 52)
        Me.CB_PRE_Unit_9.Name = "CB_PRE_Unit_9"
        Me.CB_PRE_Unit_9.Text = "Unit 9"
        '
        'CB_PRE_Unit_8
        '
        Me.CB_PRE_Unit_8.AutoSize = True
        Me.CB_PRE_Unit_8.Location = New System.Drawing.Point(82, 52)
        Me.CB_PRE_Unit_8.Name = "CB_PRE_Unit_8"
        Me.CB_PRE_Unit_8.Text = "Unit 8"
        '
        'CB_PRE_Unit_7
        '
        Me.CB_PRE_Unit_7.AutoSize = True
        Me.CB_PRE_Unit_7.Location = New System.Drawing.Point(6, 52)
        Me.CB_PRE_Unit_7.Name = "CB_PRE_Unit_7"
        Me.CB_PRE_Unit_7.Text = "Unit 7"
        '
        'CB_PRE_Unit_6
        '
        Me.CB_PRE_Unit_6.AutoSize = True
        Me.CB_PRE_Unit_6.Location = New System.Drawing.Point(386, 24)
        Me.CB_PRE_Unit_6.Name = "CB_PRE_Unit_6"
        Me.CB_PRE_Unit_6.Text = "Unit 6"
        '
        'CB_PRE_Unit_5
        '
        Me.CB_PRE_Unit_5.AutoSize = True
        Me.CB_PRE_Unit_5.Location = New System.Drawing.Point(310, 24)
        Me.CB_PRE_Unit_5.Name = "CB_PRE_Unit_5"
        Me.CB_PRE_Unit_5.Text = "Unit 5"
        '
        'CB_PRE_Unit_4
        '
        Me.CB_PRE_Unit_4.AutoSize = True
        Me.CB_PRE_Unit_4.Location = New System.Drawing.Point(234, 24)
        Me.CB_PRE_Unit_4.Name = "CB_PRE_Unit_4"
        Me.CB_PRE_Unit_4.Text = "Unit 4"
        '
        'CB_PRE_Unit_3
        '
        Me.CB_PRE_Unit_3.AutoSize = True
        Me.CB_PRE_Unit_3.Location = New System.Drawing.Point(158, 24)
        Me.CB_PRE_Unit_3.Name = "CB_PRE_Unit_3"
        Me.CB_PRE_Unit_3.Text = "Unit 3"
        '
        'CB_PRE_Unit_2
        '
        Me.CB_PRE_Unit_2.AutoSize = True
        Me.CB_PRE_Unit_2.Location = New System.Drawing.Point(82, 24)
        Me.CB_PRE_Unit_2.Name = "CB_PRE_Unit_2"
        Me.CB_PRE_Unit_2.Text = "Unit 2"
        '
        'CB_PRE_Unit_1
        '
        Me.CB_PRE_Unit_1.AutoSize = True
        Me.CB_PRE_Unit_1.Location = New System.Drawing.Point(6, 24)
        Me.CB_PRE_Unit_1.Name = "CB_PRE_Unit_1"
        Me.CB_PRE_Unit_1.Text = "Unit 1"
        '
        'PRE_L_zugaben_gesamt
        '
        Me.PRE_L_zugaben_gesamt.AutoSize = True
        Me.PRE_L_zugaben_gesamt.Location = New System.Drawing.Point(212, 136)
        Me.PRE_L_zugaben_gesamt.Name = "PRE_L_zugaben_gesamt"
        Me.PRE_L_zugaben_gesamt.Text = "Zugaben gesamt"
        '
        'PRE_L_Zugabemengen_Ueberschrift
        '
        Me.PRE_L_Zugabemengen_Ueberschrift.AutoSize = True
        Me.PRE_L_Zugabemengen_Ueberschrift.Location = New System.Drawing.Point(6, 136)
        Me.PRE_L_Zugabemengen_Ueberschrift.Name = "PRE_L_Zugabemengen_Ueberschrift"
        Me.PRE_L_Zugabemengen_Ueberschrift.Text = "Dosierte Mengen"
        '
        'PRE_L_Prozessinformation
        '
        Me.PRE_L_Prozessinformation.AutoSize = True
        Me.PRE_L_Prozessinformation.Location = New System.Drawing.Point(6, 24)
        Me.PRE_L_Prozessinformation.Name = "PRE_L_Prozessinformation"
        Me.PRE_L_Prozessinformation.Text = "Prozessinformation"
        '
        'TextBox14
        '
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Visible = False
        '
        'TextBox15
        '
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Visible = False
        '
        'TextBox17
        '
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Visible = False
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Visible = False
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        Me.Label12.Visible = False
        '
        'PRE_CB_Zugegeben_2
        '
        Me.PRE_CB_Zugegeben_2.AutoSize = True
        Me.PRE_CB_Zugegeben_2.Location = New System.Drawing.Point(312, 192)
        Me.PRE_CB_Zugegeben_2.Name = "PRE_CB_Zugegeben_2"
        Me.PRE_CB_Zugegeben_2.Text = "Zugegeben"
        '
        'TB_pre_Strom_aktuell
        '
        Me.TB_pre_Strom_aktuell.Location = New System.Drawing.Point(116, 48)
        Me.TB_pre_Strom_aktuell.Name = "TB_pre_Strom_aktuell"
        Me.TB_pre_Strom_aktuell.Size = New System.Drawing.Size(90, 20)
        '
        'PRE_CB_Zugegeben_4
        '
        Me.PRE_CB_Zugegeben_4.AutoSize = True
        Me.PRE_CB_Zugegeben_4.Location = New System.Drawing.Point(312, 248)
        Me.PRE_CB_Zugegeben_4.Name = "PRE_CB_Zugegeben_4"
        Me.PRE_CB_Zugegeben_4.Text = "Zugegeben"
        '
        'L_PRE_Strom_aktuell
        '
        Me.L_PRE_Strom_aktuell.AutoSize = True
        Me.L_PRE_Strom_aktuell.Location = New System.Drawing.Point(6, 52)
        Me.L_PRE_Strom_aktuell.Name = "L_PRE_Strom_aktuell"
        Me.L_PRE_Strom_aktuell.Text = "Strom aktuell"
        '
        'PRE_CB_Zugegeben_3
        '
        Me.PRE_CB_Zugegeben_3.AutoSize = True
        Me.PRE_CB_Zugegeben_3.Location = New System.Drawing.Point(312, 220)
        Me.PRE_CB_Zugegeben_3.Name = "PRE_CB_Zugegeben_3"
        Me.PRE_CB_Zugegeben_3.Text = "Zugegeben"
        '
        'TextBox12
        '
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Visible = False
        '
        'PRE_CB_Zugegeben_1
        '
        Me.PRE_CB_Zugegeben_1.AutoSize = True
        Me.PRE_CB_Zugegeben_1.Location = New System.Drawing.Point(312, 164)
        Me.PRE_CB_Zugegeben_1.Name = "PRE_CB_Zugegeben_1"
        Me.PRE_CB_Zugegeben_1.Text = "Zugegeben"
        '
        'TextBox13
        '
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Visible = False
        '
        'Pre_L_Base_Bezeichnung
        '
        Me.Pre_L_Base_Bezeichnung.AutoSize = True
        Me.Pre_L_Base_Bezeichnung.Location = New System.Drawing.Point(212, 276)
        Me.Pre_L_Base_Bezeichnung.Name = "Pre_L_Base_Bezeichnung"
        Me.Pre_L_Base_Bezeichnung.Text = "Base"
        '
        'PRE_L_Säure_Bezeichnung
        '
        Me.PRE_L_Säure_Bezeichnung.AutoSize = True
        Me.PRE_L_Säure_Bezeichnung.Location = New System.Drawing.Point(312, 276)
        Me.PRE_L_Säure_Bezeichnung.Name = "PRE_L_Säure_Bezeichnung"
        Me.PRE_L_Säure_Bezeichnung.Text = "Säure"
        '
        'PRE_L_PRE_POSITION
        '
        Me.PRE_L_PRE_POSITION.AutoSize = True
        Me.PRE_L_PRE_POSITION.Location = New System.Drawing.Point(6, 24)
        Me.PRE_L_PRE_POSITION.Name = "PRE_L_PRE_POSITION"
        Me.PRE_L_PRE_POSITION.Text = "Position (laden)"
        '
        'NUD_PRE_Position
        '
        Me.NUD_PRE_Position.Location = New System.Drawing.Point(116, 20)
        Me.NUD_PRE_Position.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NUD_PRE_Position.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_PRE_Position.Name = "NUD_PRE_Position"
        Me.NUD_PRE_Position.Size = New System.Drawing.Size(60, 20)
        Me.NUD_PRE_Position.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TB_pre_ah_aktuell
        '
        Me.TB_pre_ah_aktuell.Location = New System.Drawing.Point(312, 48)
        Me.TB_pre_ah_aktuell.Name = "TB_pre_ah_aktuell"
        Me.TB_pre_ah_aktuell.Size = New System.Drawing.Size(90, 20)
        '
        'TB_PRE_Prozessname
        '
        Me.TB_PRE_Prozessname.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TB_PRE_Prozessname.Enabled = False
        Me.TB_PRE_Prozessname.Location = New System.Drawing.Point(272, 20)
        Me.TB_PRE_Prozessname.Name = "TB_PRE_Prozessname"
        Me.TB_PRE_Prozessname.Size = New System.Drawing.Size(200, 20)
        '
        'PRE_L_Prozessname
        '
        Me.PRE_L_Prozessname.AutoSize = True
        Me.PRE_L_Prozessname.Location = New System.Drawing.Point(182, 24)
        Me.PRE_L_Prozessname.Name = "PRE_L_Prozessname"
        Me.PRE_L_Prozessname.Text = "Prozessname"
        '
        'B_PRE_Zuordnung_abbrechen
        '
        Me.B_PRE_Zuordnung_abbrechen.Location = New System.Drawing.Point(266, 48)
        Me.B_PRE_Zuordnung_abbrechen.Name = "B_PRE_Zuordnung_abbrechen"
        Me.B_PRE_Zuordnung_abbrechen.Size = New System.Drawing.Size(124, 23)
        Me.B_PRE_Zuordnung_abbrechen.Text = "Abbrechen"
        Me.B_PRE_Zuordnung_abbrechen.UseVisualStyleBackColor = True
        Me.B_PRE_Zuordnung_abbrechen.Visible = False
        '
        'TB_PRE_Dossierte_Menge_1
        '
        Me.TB_PRE_Dossierte_Menge_1.Location = New System.Drawing.Point(116, 160)
        Me.TB_PRE_Dossierte_Menge_1.Name = "TB_PRE_Dossierte_Menge_1"
        Me.TB_PRE_Dossierte_Menge_1.Size = New System.Drawing.Size(90, 20)
        '
        'B_Pre_zuordnung_veraenderung_speichern
        '
        Me.B_Pre_zuordnung_veraenderung_speichern.Location = New System.Drawing.Point(136, 48)
        Me.B_Pre_zuordnung_veraenderung_speichern.Name = "B_Pre_zuordnung_veraenderung_speichern"
        Me.B_Pre_zuordnung_veraenderung_speichern.Size = New System.Drawing.Size(124, 23)
        Me.B_Pre_zuordnung_veraenderung_speichern.Text = "Speichern"
        Me.B_Pre_zuordnung_veraenderung_speichern.UseVisualStyleBackColor = True
        Me.B_Pre_zuordnung_veraenderung_speichern.Visible = False
        '
        'B_PRE_Zuordnung_aendern
        '
        Me.B_PRE_Zuordnung_aendern.Location = New System.Drawing.Point(6, 48)
        Me.B_PRE_Zuordnung_aendern.Name = "B_PRE_Zuordnung_aendern"
        Me.B_PRE_Zuordnung_aendern.Size = New System.Drawing.Size(124, 23)
        Me.B_PRE_Zuordnung_aendern.Text = "Ändern"
        Me.B_PRE_Zuordnung_aendern.UseVisualStyleBackColor = True
        '
        'PRE_L_Ah_ist
        '
        Me.PRE_L_Ah_ist.AutoSize = True
        Me.PRE_L_Ah_ist.Location = New System.Drawing.Point(212, 52)
        Me.PRE_L_Ah_ist.Name = "PRE_L_Ah_ist"
        Me.PRE_L_Ah_ist.Text = "Ah ist"
        '
        'TB_PRE_Dossierte_Menge_4
        '
        Me.TB_PRE_Dossierte_Menge_4.Location = New System.Drawing.Point(116, 244)
        Me.TB_PRE_Dossierte_Menge_4.Name = "TB_PRE_Dossierte_Menge_4"
        Me.TB_PRE_Dossierte_Menge_4.Size = New System.Drawing.Size(90, 20)
        '
        'TB_PRE_Dossierte_Menge_3
        '
        Me.TB_PRE_Dossierte_Menge_3.Location = New System.Drawing.Point(116, 216)
        Me.TB_PRE_Dossierte_Menge_3.Name = "TB_PRE_Dossierte_Menge_3"
        Me.TB_PRE_Dossierte_Menge_3.Size = New System.Drawing.Size(90, 20)
        '
        'PRE_L_Temperatur_ist
        '
        Me.PRE_L_Temperatur_ist.AutoSize = True
        Me.PRE_L_Temperatur_ist.Location = New System.Drawing.Point(6, 80)
        Me.PRE_L_Temperatur_ist.Name = "PRE_L_Temperatur_ist"
        Me.PRE_L_Temperatur_ist.Text = "Temperatur ist"
        '
        'TB_PRE_Dossierte_Menge_2
        '
        Me.TB_PRE_Dossierte_Menge_2.Location = New System.Drawing.Point(116, 188)
        Me.TB_PRE_Dossierte_Menge_2.Name = "TB_PRE_Dossierte_Menge_2"
        Me.TB_PRE_Dossierte_Menge_2.Size = New System.Drawing.Size(90, 20)
        '
        'TB_Temperatur_ist
        '
        Me.TB_Temperatur_ist.Location = New System.Drawing.Point(116, 76)
        Me.TB_Temperatur_ist.Name = "TB_Temperatur_ist"
        Me.TB_Temperatur_ist.Size = New System.Drawing.Size(90, 20)
        '
        'PRE_L_Menge_dossiert_2
        '
        Me.PRE_L_Menge_dossiert_2.AutoSize = True
        Me.PRE_L_Menge_dossiert_2.Location = New System.Drawing.Point(6, 192)
        Me.PRE_L_Menge_dossiert_2.Name = "PRE_L_Menge_dossiert_2"
        '
        'PRE_L_pH_ist
        '
        Me.PRE_L_pH_ist.AutoSize = True
        Me.PRE_L_pH_ist.Location = New System.Drawing.Point(212, 80)
        Me.PRE_L_pH_ist.Name = "PRE_L_pH_ist"
        Me.PRE_L_pH_ist.Text = "pH ist"
        '
        'PRE_L_Menge_dossiert_3
        '
        Me.PRE_L_Menge_dossiert_3.AutoSize = True
        Me.PRE_L_Menge_dossiert_3.Location = New System.Drawing.Point(6, 220)
        Me.PRE_L_Menge_dossiert_3.Name = "PRE_L_Menge_dossiert_3"
        '
        'TB_PRE_PH_ist
        '
        Me.TB_PRE_PH_ist.Location = New System.Drawing.Point(312, 76)
        Me.TB_PRE_PH_ist.Name = "TB_PRE_PH_ist"
        Me.TB_PRE_PH_ist.Size = New System.Drawing.Size(90, 20)
        '
        'PRE_L_Menge_dossiert_1
        '
        Me.PRE_L_Menge_dossiert_1.AutoSize = True
        Me.PRE_L_Menge_dossiert_1.Location = New System.Drawing.Point(6, 164)
        Me.PRE_L_Menge_dossiert_1.Name = "PRE_L_Menge_dossiert_1"
        '
        'PRE_L_Menge_dossiert_4
        '
        Me.PRE_L_Menge_dossiert_4.AutoSize = True
        Me.PRE_L_Menge_dossiert_4.Location = New System.Drawing.Point(6, 248)
        Me.PRE_L_Menge_dossiert_4.Name = "PRE_L_Menge_dossiert_4"
        '
        'PRE_TB_Foerderleistung_1
        '
        Me.PRE_TB_Foerderleistung_1.Location = New System.Drawing.Point(620, 20)
        Me.PRE_TB_Foerderleistung_1.Name = "PRE_TB_Foerderleistung_1"
        Me.PRE_TB_Foerderleistung_1.Size = New System.Drawing.Size(70, 20)
        '
        'PRE_TB_Foerderleistung_4
        '
        Me.PRE_TB_Foerderleistung_4.Location = New System.Drawing.Point(620, 104)
        Me.PRE_TB_Foerderleistung_4.Name = "PRE_TB_Foerderleistung_4"
        Me.PRE_TB_Foerderleistung_4.Size = New System.Drawing.Size(70, 20)
        '
        'PRE_TB_Foerderleistung_3
        '
        Me.PRE_TB_Foerderleistung_3.Location = New System.Drawing.Point(620, 76)
        Me.PRE_TB_Foerderleistung_3.Name = "PRE_TB_Foerderleistung_3"
        Me.PRE_TB_Foerderleistung_3.Size = New System.Drawing.Size(70, 20)
        '
        'PRE_TB_Foerderleistung_2
        '
        Me.PRE_TB_Foerderleistung_2.Location = New System.Drawing.Point(620, 48)
        Me.PRE_TB_Foerderleistung_2.Name = "PRE_TB_Foerderleistung_2"
        Me.PRE_TB_Foerderleistung_2.Size = New System.Drawing.Size(70, 20)
        '
        'PRE_L_Foerderleistung_2
        '
        Me.PRE_L_Foerderleistung_2.AutoSize = True
        Me.PRE_L_Foerderleistung_2.Location = New System.Drawing.Point(524, 52)
        Me.PRE_L_Foerderleistung_2.Name = "PRE_L_Foerderleistung_2"
        Me.PRE_L_Foerderleistung_2.Text = "Förderleistung"
        '
        'PRE_L_Foerderleistung_3
        '
        Me.PRE_L_Foerderleistung_3.AutoSize = True
        Me.PRE_L_Foerderleistung_3.Location = New System.Drawing.Point(524, 80)
        Me.PRE_L_Foerderleistung_3.Name = "PRE_L_Foerderleistung_3"
        Me.PRE_L_Foerderleistung_3.Text = "Förderleistung"
        '
        'PRE_L_Foerderleistung_1
        '
        Me.PRE_L_Foerderleistung_1.AutoSize = True
        Me.PRE_L_Foerderleistung_1.Location = New System.Drawing.Point(524, 24)
        Me.PRE_L_Foerderleistung_1.Name = "PRE_L_Foerderleistung_1"
        Me.PRE_L_Foerderleistung_1.Text = "Förderleistung"
        '
        'PRE_L_Foerderleistung_4
        '
        Me.PRE_L_Foerderleistung_4.AutoSize = True
        Me.PRE_L_Foerderleistung_4.Location = New System.Drawing.Point(524, 108)
        Me.PRE_L_Foerderleistung_4.Name = "PRE_L_Foerderleistung_4"
        Me.PRE_L_Foerderleistung_4.Text = "Förderleistung"
        '
        'PRE_L_Digit_ph2
        '
        Me.PRE_L_Digit_ph2.AutoSize = True
        Me.PRE_L_Digit_ph2.Location = New System.Drawing.Point(212, 332)
        Me.PRE_L_Digit_ph2.Name = "PRE_L_Digit_ph2"
        Me.PRE_L_Digit_ph2.Text = "Digits"
        '
        'PRE_L_Digit_ph1
        '
        Me.PRE_L_Digit_ph1.AutoSize = True
        Me.PRE_L_Digit_ph1.Location = New System.Drawing.Point(212, 304)
        Me.PRE_L_Digit_ph1.Name = "PRE_L_Digit_ph1"
        Me.PRE_L_Digit_ph1.Text = "Digits"
        '
        'TB_PRE_ph_digit_2
        '
        Me.TB_PRE_ph_digit_2.Location = New System.Drawing.Point(312, 328)
        Me.TB_PRE_ph_digit_2.Name = "TB_PRE_ph_digit_2"
        Me.TB_PRE_ph_digit_2.Size = New System.Drawing.Size(90, 20)
        '
        'L_PRE_pH_Wert_ueberschrift
        '
        Me.L_PRE_pH_Wert_ueberschrift.AutoSize = True
        Me.L_PRE_pH_Wert_ueberschrift.Location = New System.Drawing.Point(6, 276)
        Me.L_PRE_pH_Wert_ueberschrift.Name = "L_PRE_pH_Wert_ueberschrift"
        Me.L_PRE_pH_Wert_ueberschrift.Text = "pH-Kalibrierung"
        '
        'CheckBox1
        '
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Visible = False
        '
        'B_Kalibrieren_2
        '
        Me.B_Kalibrieren_2.Location = New System.Drawing.Point(408, 328)
        Me.B_Kalibrieren_2.Name = "B_Kalibrieren_2"
        Me.B_Kalibrieren_2.Size = New System.Drawing.Size(84, 23)
        Me.B_Kalibrieren_2.Text = "Kalibrieren"
        Me.B_Kalibrieren_2.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Visible = False
        '
        'TB_PRE_ph_digit_1
        '
        Me.TB_PRE_ph_digit_1.Location = New System.Drawing.Point(312, 300)
        Me.TB_PRE_ph_digit_1.Name = "TB_PRE_ph_digit_1"
        Me.TB_PRE_ph_digit_1.Size = New System.Drawing.Size(90, 20)
        '
        'L_ph_Kalibrierpunkt_2
        '
        Me.L_ph_Kalibrierpunkt_2.AutoSize = True
        Me.L_ph_Kalibrierpunkt_2.Location = New System.Drawing.Point(6, 332)
        Me.L_ph_Kalibrierpunkt_2.Name = "L_ph_Kalibrierpunkt_2"
        Me.L_ph_Kalibrierpunkt_2.Text = "Kalibrierpunkt 2"
        '
        'TB_Kalibrierpungt_ph_2
        '
        Me.TB_Kalibrierpungt_ph_2.Location = New System.Drawing.Point(116, 328)
        Me.TB_Kalibrierpungt_ph_2.Name = "TB_Kalibrierpungt_ph_2"
        Me.TB_Kalibrierpungt_ph_2.Size = New System.Drawing.Size(90, 20)
        '
        'TB_PRE_Menge_soll_1
        '
        Me.TB_PRE_Menge_soll_1.Location = New System.Drawing.Point(448, 20)
        Me.TB_PRE_Menge_soll_1.Name = "TB_PRE_Menge_soll_1"
        Me.TB_PRE_Menge_soll_1.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_pH_Sollwert
        '
        Me.TB_PRE_pH_Sollwert.Location = New System.Drawing.Point(116, 104)
        Me.TB_PRE_pH_Sollwert.Name = "TB_PRE_pH_Sollwert"
        Me.TB_PRE_pH_Sollwert.Size = New System.Drawing.Size(90, 20)
        '
        'TB_Kalibrierpungt_ph_1
        '
        Me.TB_Kalibrierpungt_ph_1.Location = New System.Drawing.Point(116, 300)
        Me.TB_Kalibrierpungt_ph_1.Name = "TB_Kalibrierpungt_ph_1"
        Me.TB_Kalibrierpungt_ph_1.Size = New System.Drawing.Size(90, 20)
        '
        'TB_PRE_Dosage1
        '
        Me.TB_PRE_Dosage1.Location = New System.Drawing.Point(96, 20)
        Me.TB_PRE_Dosage1.Name = "TB_PRE_Dosage1"
        Me.TB_PRE_Dosage1.Size = New System.Drawing.Size(100, 20)
        '
        'B_Kalibrieren_1
        '
        Me.B_Kalibrieren_1.Location = New System.Drawing.Point(408, 300)
        Me.B_Kalibrieren_1.Name = "B_Kalibrieren_1"
        Me.B_Kalibrieren_1.Size = New System.Drawing.Size(84, 23)
        Me.B_Kalibrieren_1.Text = "Kalibrieren"
        Me.B_Kalibrieren_1.UseVisualStyleBackColor = True
        '
        'L_PRE_pH_Sollwert
        '
        Me.L_PRE_pH_Sollwert.AutoSize = True
        Me.L_PRE_pH_Sollwert.Location = New System.Drawing.Point(6, 108)
        Me.L_PRE_pH_Sollwert.Name = "L_PRE_pH_Sollwert"
        Me.L_PRE_pH_Sollwert.Text = "pH Sollwert"
        '
        'L_ph_Kalibrierpunkt_1
        '
        Me.L_ph_Kalibrierpunkt_1.AutoSize = True
        Me.L_ph_Kalibrierpunkt_1.Location = New System.Drawing.Point(6, 304)
        Me.L_ph_Kalibrierpunkt_1.Name = "L_ph_Kalibrierpunkt_1"
        Me.L_ph_Kalibrierpunkt_1.Text = "Kalibrierpunkt 1"
        '
        'TB_PRE_Dosage4
        '
        Me.TB_PRE_Dosage4.Location = New System.Drawing.Point(96, 104)
        Me.TB_PRE_Dosage4.Name = "TB_PRE_Dosage4"
        Me.TB_PRE_Dosage4.Size = New System.Drawing.Size(100, 20)
        '
        'TB_PRE_Dosage3
        '
        Me.TB_PRE_Dosage3.Location = New System.Drawing.Point(96, 76)
        Me.TB_PRE_Dosage3.Name = "TB_PRE_Dosage3"
        Me.TB_PRE_Dosage3.Size = New System.Drawing.Size(100, 20)
        '
        'TB_PRE_Dosage2
        '
        Me.TB_PRE_Dosage2.Location = New System.Drawing.Point(96, 48)
        Me.TB_PRE_Dosage2.Name = "TB_PRE_Dosage2"
        Me.TB_PRE_Dosage2.Size = New System.Drawing.Size(100, 20)
        '
        'L_Dosage_Bezeichnung2
        '
        Me.L_Dosage_Bezeichnung2.AutoSize = True
        Me.L_Dosage_Bezeichnung2.Location = New System.Drawing.Point(6, 52)
        Me.L_Dosage_Bezeichnung2.Name = "L_Dosage_Bezeichnung2"
        Me.L_Dosage_Bezeichnung2.Text = "Substanz 2"
        '
        'L_Dosage_Bezeichnung3
        '
        Me.L_Dosage_Bezeichnung3.AutoSize = True
        Me.L_Dosage_Bezeichnung3.Location = New System.Drawing.Point(6, 80)
        Me.L_Dosage_Bezeichnung3.Name = "L_Dosage_Bezeichnung3"
        Me.L_Dosage_Bezeichnung3.Text = "Substanz 3"
        '
        'L_Dosage_Bezeichnung1
        '
        Me.L_Dosage_Bezeichnung1.AutoSize = True
        Me.L_Dosage_Bezeichnung1.Location = New System.Drawing.Point(6, 24)
        Me.L_Dosage_Bezeichnung1.Name = "L_Dosage_Bezeichnung1"
        Me.L_Dosage_Bezeichnung1.Text = "Substanz 1"
        '
        'L_Dosage_Bezeichnung4
        '
        Me.L_Dosage_Bezeichnung4.AutoSize = True
        Me.L_Dosage_Bezeichnung4.Location = New System.Drawing.Point(6, 108)
        Me.L_Dosage_Bezeichnung4.Name = "L_Dosage_Bezeichnung4"
        Me.L_Dosage_Bezeichnung4.Text = "Substanz 4"
        '
        'TB_PRE_Intervall_soll_1
        '
        Me.TB_PRE_Intervall_soll_1.Location = New System.Drawing.Point(292, 20)
        Me.TB_PRE_Intervall_soll_1.Name = "TB_PRE_Intervall_soll_1"
        Me.TB_PRE_Intervall_soll_1.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_Intervall_soll_4
        '
        Me.TB_PRE_Intervall_soll_4.Location = New System.Drawing.Point(292, 104)
        Me.TB_PRE_Intervall_soll_4.Name = "TB_PRE_Intervall_soll_4"
        Me.TB_PRE_Intervall_soll_4.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_Intervall_soll_3
        '
        Me.TB_PRE_Intervall_soll_3.Location = New System.Drawing.Point(292, 76)
        Me.TB_PRE_Intervall_soll_3.Name = "TB_PRE_Intervall_soll_3"
        Me.TB_PRE_Intervall_soll_3.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_Intervall_soll_2
        '
        Me.TB_PRE_Intervall_soll_2.Location = New System.Drawing.Point(292, 48)
        Me.TB_PRE_Intervall_soll_2.Name = "TB_PRE_Intervall_soll_2"
        Me.TB_PRE_Intervall_soll_2.Size = New System.Drawing.Size(70, 20)
        '
        'CB_PRE_RESET_DOSSIERTE_MENGE_2
        '
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_2.AutoSize = True
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_2.Location = New System.Drawing.Point(212, 192)
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_2.Name = "CB_PRE_RESET_DOSSIERTE_MENGE_2"
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_2.Text = "Zurücksetzen"
        '
        'CB_PRE_RESET_DOSSIERTE_MENGE_4
        '
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_4.AutoSize = True
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_4.Location = New System.Drawing.Point(212, 248)
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_4.Name = "CB_PRE_RESET_DOSSIERTE_MENGE_4"
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_4.Text = "Zurücksetzen"
        '
        'CB_PRE_RESET_DOSSIERTE_MENGE_3
        '
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_3.AutoSize = True
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_3.Location = New System.Drawing.Point(212, 220)
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_3.Name = "CB_PRE_RESET_DOSSIERTE_MENGE_3"
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_3.Text = "Zurücksetzen"
        '
        'L_PRE_Intervall2
        '
        Me.L_PRE_Intervall2.AutoSize = True
        Me.L_PRE_Intervall2.Location = New System.Drawing.Point(202, 52)
        Me.L_PRE_Intervall2.Name = "L_PRE_Intervall2"
        Me.L_PRE_Intervall2.Text = "Intervall (Ah)"
        '
        'L_PRE_Intervall3
        '
        Me.L_PRE_Intervall3.AutoSize = True
        Me.L_PRE_Intervall3.Location = New System.Drawing.Point(202, 80)
        Me.L_PRE_Intervall3.Name = "L_PRE_Intervall3"
        Me.L_PRE_Intervall3.Text = "Intervall (Ah)"
        '
        'L_PRE_Intervall1
        '
        Me.L_PRE_Intervall1.AutoSize = True
        Me.L_PRE_Intervall1.Location = New System.Drawing.Point(202, 24)
        Me.L_PRE_Intervall1.Name = "L_PRE_Intervall1"
        Me.L_PRE_Intervall1.Text = "Intervall (Ah)"
        '
        'CB_PRE_RESET_DOSSIERTE_MENGE_1
        '
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_1.AutoSize = True
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_1.Location = New System.Drawing.Point(212, 164)
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_1.Name = "CB_PRE_RESET_DOSSIERTE_MENGE_1"
        Me.CB_PRE_RESET_DOSSIERTE_MENGE_1.Text = "Zurücksetzen"
        '
        'L_PRE_Intervall4
        '
        Me.L_PRE_Intervall4.AutoSize = True
        Me.L_PRE_Intervall4.Location = New System.Drawing.Point(202, 108)
        Me.L_PRE_Intervall4.Name = "L_PRE_Intervall4"
        Me.L_PRE_Intervall4.Text = "Intervall (Ah)"
        '
        'TB_PRE_Menge_soll_4
        '
        Me.TB_PRE_Menge_soll_4.Location = New System.Drawing.Point(448, 104)
        Me.TB_PRE_Menge_soll_4.Name = "TB_PRE_Menge_soll_4"
        Me.TB_PRE_Menge_soll_4.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_Menge_soll_3
        '
        Me.TB_PRE_Menge_soll_3.Location = New System.Drawing.Point(448, 76)
        Me.TB_PRE_Menge_soll_3.Name = "TB_PRE_Menge_soll_3"
        Me.TB_PRE_Menge_soll_3.Size = New System.Drawing.Size(70, 20)
        '
        'TB_PRE_Menge_soll_2
        '
        Me.TB_PRE_Menge_soll_2.Location = New System.Drawing.Point(448, 48)
        Me.TB_PRE_Menge_soll_2.Name = "TB_PRE_Menge_soll_2"
        Me.TB_PRE_Menge_soll_2.Size = New System.Drawing.Size(70, 20)
        '
        'L_PRE_Menge_soll2
        '
        Me.L_PRE_Menge_soll2.AutoSize = True
        Me.L_PRE_Menge_soll2.Location = New System.Drawing.Point(368, 52)
        Me.L_PRE_Menge_soll2.Name = "L_PRE_Menge_soll2"
        Me.L_PRE_Menge_soll2.Text = "Menge soll"
        '
        'L_PRE_Menge_soll3
        '
        Me.L_PRE_Menge_soll3.AutoSize = True
        Me.L_PRE_Menge_soll3.Location = New System.Drawing.Point(368, 80)
        Me.L_PRE_Menge_soll3.Name = "L_PRE_Menge_soll3"
        Me.L_PRE_Menge_soll3.Text = "Menge soll"
        '
        'L_PRE_Menge_soll1
        '
        Me.L_PRE_Menge_soll1.AutoSize = True
        Me.L_PRE_Menge_soll1.Location = New System.Drawing.Point(368, 24)
        Me.L_PRE_Menge_soll1.Name = "L_PRE_Menge_soll1"
        Me.L_PRE_Menge_soll1.Text = "Menge soll"
        '
        'L_PRE_Menge_soll4
        '
        Me.L_PRE_Menge_soll4.AutoSize = True
        Me.L_PRE_Menge_soll4.Location = New System.Drawing.Point(368, 108)
        Me.L_PRE_Menge_soll4.Name = "L_PRE_Menge_soll4"
        Me.L_PRE_Menge_soll4.Text = "Menge soll"
        '
        'KSQ4010_6
        '
        Me.KSQ4010_6.Name = "KSQ4010_6"
        '
        'KSQ4010_5
        '
        Me.KSQ4010_5.Name = "KSQ4010_5"
        '
        'KSQ4010_4
        '
        Me.KSQ4010_4.Name = "KSQ4010_4"
        '
        'KSQ4010_3
        '
        Me.KSQ4010_3.Name = "KSQ4010_3"
        '
        'KSQ4010_2
        '
        Me.KSQ4010_2.Name = "KSQ4010_2"
        '
        'KSQ4010_1
        '
        Me.KSQ4010_1.Name = "KSQ4010_1"
        '
        'NUD_Speicherintervall_LOG
        '
        Me.NUD_Speicherintervall_LOG.Location = New System.Drawing.Point(146, 104)
        Me.NUD_Speicherintervall_LOG.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.NUD_Speicherintervall_LOG.Name = "NUD_Speicherintervall_LOG"
        Me.NUD_Speicherintervall_LOG.Size = New System.Drawing.Size(80, 20)
        Me.NUD_Speicherintervall_LOG.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'L_Speicherintervall_Einstellen
        '
        Me.L_Speicherintervall_Einstellen.AutoSize = True
        Me.L_Speicherintervall_Einstellen.Location = New System.Drawing.Point(6, 108)
        Me.L_Speicherintervall_Einstellen.Name = "L_Speicherintervall_Einstellen"
        Me.L_Speicherintervall_Einstellen.Text = "Speicherintervall LOG (s)"
        '
        'Imort_export3
        '
        Me.Imort_export3.Name = "Imort_export3"
        Me.Imort_export3.Visible = False
        '
        'Timer_GUI
        '
        Me.Timer_GUI.Interval = 1000
        '
        'B_Verbindungen_anzeigen
        '
        Me.B_Verbindungen_anzeigen.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_Verbindungen_anzeigen.Location = New System.Drawing.Point(0, 0)
        Me.B_Verbindungen_anzeigen.Name = "B_Verbindungen_anzeigen"
        Me.B_Verbindungen_anzeigen.Size = New System.Drawing.Size(1280, 23)
        Me.B_Verbindungen_anzeigen.Text = "COM-Verbindungen / HMI-Displays umschalten"
        Me.B_Verbindungen_anzeigen.UseVisualStyleBackColor = True
        '
        'Display_Com_Port1
        '
        Me.Display_Com_Port1.Name = "Display_Com_Port1"
        '
        'Display_Com_Port2
        '
        Me.Display_Com_Port2.Name = "Display_Com_Port2"
        '
        'Display_Com_Port3
        '
        Me.Display_Com_Port3.Name = "Display_Com_Port3"
        '
        'Display_Com_Port4
        '
        Me.Display_Com_Port4.Name = "Display_Com_Port4"
        '
        'Imort_export1
        '
        Me.Imort_export1.Name = "Imort_export1"
        '
        'B_save_LOG_intervall
        '
        Me.B_save_LOG_intervall.Location = New System.Drawing.Point(232, 104)
        Me.B_save_LOG_intervall.Name = "B_save_LOG_intervall"
        Me.B_save_LOG_intervall.Size = New System.Drawing.Size(80, 23)
        Me.B_save_LOG_intervall.Text = "Speichern"
        Me.B_save_LOG_intervall.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TB_Barcode1
        '
        Me.TB_Barcode1.Name = "TB_Barcode1"
        Me.TB_Barcode1.Visible = False
        '
        'TB_Barcode2
        '
        Me.TB_Barcode2.Name = "TB_Barcode2"
        Me.TB_Barcode2.Visible = False
        '
        'Crypto1
        '
        Me.Crypto1.Location = New System.Drawing.Point(3, 392)
        Me.Crypto1.Name = "Crypto1"
        Me.Crypto1.Visible = False
        '
        'CB_Firmware_Update
        '
        Me.CB_Firmware_Update.AutoSize = True
        Me.CB_Firmware_Update.Name = "CB_Firmware_Update"
        Me.CB_Firmware_Update.Text = "Firmware-Update"
        '
        'L_Firmware_Update
        '
        Me.L_Firmware_Update.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_Firmware_Update.AutoSize = True
        Me.L_Firmware_Update.Name = "L_Firmware_Update"
        Me.L_Firmware_Update.Text = "Firmware-Update"
        '
        'TextBox4
        '
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(300, 20)
        '
        'B_Link_Update_datei
        '
        Me.B_Link_Update_datei.Name = "B_Link_Update_datei"
        Me.B_Link_Update_datei.Text = "Datei ..."
        Me.B_Link_Update_datei.UseVisualStyleBackColor = True
        '
        'Bootloader1
        '
        Me.Bootloader1.Name = "Bootloader1"
        '
        'B_Unterlagen
        '
        Me.B_Unterlagen.AutoSize = True
        Me.B_Unterlagen.Location = New System.Drawing.Point(6, 160)
        Me.B_Unterlagen.Name = "B_Unterlagen"
        Me.B_Unterlagen.Size = New System.Drawing.Size(134, 23)
        Me.B_Unterlagen.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 900)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Prozess_anlegen)
        Me.Controls.Add(Me.Diagramme)
        Me.Controls.Add(Me.Verbindungen_Panel)
        Me.Controls.Add(Me.Settings)
        Me.Controls.Add(Me.Raltedor_PRE_Table)
        Me.Controls.Add(Me.Hauptmenue)
        Me.MainMenuStrip = Me.Hauptmenue
        Me.Name = "Form1"
        Me.Text = "KSQ"
        Me.Hauptmenue.ResumeLayout(False)
        Me.Hauptmenue.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.Raltedor_PRE_Table.ResumeLayout(False)
        Me.Raltedor_PRE_Table.PerformLayout()
        Me.Prozess_anlegen.ResumeLayout(False)
        Me.Prozess_anlegen.PerformLayout()
        Me.Settings.ResumeLayout(False)
        Me.Settings.PerformLayout()
        Me.Diagramme.ResumeLayout(False)
        Me.Diagramme.PerformLayout()
        Me.Verbindungen_Panel.ResumeLayout(False)
        Me.Verbindungen_Panel.PerformLayout()
        Me.Com_Verbindungen.ResumeLayout(False)
        Me.Com_Verbindungen.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.FlowLayoutPanel13.ResumeLayout(False)
        Me.FlowLayoutPanel13.PerformLayout()
        Me.FlowLayoutPanel12.ResumeLayout(False)
        Me.FlowLayoutPanel12.PerformLayout()
        Me.GB_PRE_Gesamt.ResumeLayout(False)
        Me.GB_PRE_Gesamt.PerformLayout()
        Me.GB_PRE_Comport.ResumeLayout(False)
        Me.GB_PRE_Comport.PerformLayout()
        Me.GB_PRE_aktueller_zustand.ResumeLayout(False)
        Me.GB_PRE_aktueller_zustand.PerformLayout()
        Me.GB_PRE_Settings_AH.ResumeLayout(False)
        Me.GB_PRE_Settings_AH.PerformLayout()
        Me.Verbindungen_Panel_2.ResumeLayout(False)
        Me.Verbindungen_Panel_2.PerformLayout()
        Me.Display_Verbindungen.ResumeLayout(False)
        Me.Display_Verbindungen.PerformLayout()
        Me.AssignmentGroupBox.ResumeLayout(False)
        Me.AssignmentGroupBox.PerformLayout()
        Me.Verbindungen_Tabelle1.ResumeLayout(False)
        Me.Verbindungen_Tabelle1.PerformLayout()
        Me.Verbindungen_Tabelle.ResumeLayout(False)
        Me.Verbindungen_Tabelle.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_PRE_Position, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Speicherintervall_LOG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Hauptmenue As MenuStrip
    Friend WithEvents TSI_Status As ToolStripMenuItem
    Friend WithEvents TSI_Prozess As ToolStripMenuItem
    Friend WithEvents TSI_Diagramme As ToolStripMenuItem
    Friend WithEvents TSI_Com As ToolStripMenuItem
    Friend WithEvents Status As Panel
    Friend WithEvents Unit_1 As ToolStripMenuItem
    Friend WithEvents Unit_2 As ToolStripMenuItem
    Friend WithEvents Unit_3 As ToolStripMenuItem
    Friend WithEvents Unit_4 As ToolStripMenuItem
    Friend WithEvents Unit_5 As ToolStripMenuItem
    Friend WithEvents Unit_7 As ToolStripMenuItem
    Friend WithEvents TSI_Settings As ToolStripMenuItem
    Friend WithEvents Com_Verbindungen As TableLayoutPanel
    Friend WithEvents Cc_comport1 As comport3.cc_comport
    Friend WithEvents Cc_comport2 As comport3.cc_comport
    Friend WithEvents Cc_comport4 As comport3.cc_comport
    Friend WithEvents Cc_comport3 As comport3.cc_comport
    Friend WithEvents Cc_comport5 As comport3.cc_comport
    Friend WithEvents Cc_comport6 As comport3.cc_comport
    Friend WithEvents Cc_comport7 As comport3.cc_comport
    Friend WithEvents Cc_comport8 As comport3.cc_comport
    Friend WithEvents Cc_comport9 As comport3.cc_comport
    Friend WithEvents Cc_comport10 As comport3.cc_comport
    Friend WithEvents Cc_comport11 As comport3.cc_comport
    Friend WithEvents Cc_comport12 As comport3.cc_comport
    Friend WithEvents Cc_comport13 As comport3.cc_comport
    Friend WithEvents Cc_comport14 As comport3.cc_comport
    Friend WithEvents Cc_comport15 As comport3.cc_comport
    Friend WithEvents Cc_comport16 As comport3.cc_comport
    Friend WithEvents Raltedor_PRE_Table As TableLayoutPanel
    Friend WithEvents Prozess_anlegen As TableLayoutPanel
    Friend WithEvents Settings As TableLayoutPanel
    Friend WithEvents Prozsseditor2 As Prozesseditor.Prozsseditor
    Friend WithEvents Diagramme As TableLayoutPanel
    Friend WithEvents Diagramme1 As Diagramme
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Diagramme11 As Diagramme1.Diagramme1
    Friend WithEvents Unit_8 As ToolStripMenuItem
End Class

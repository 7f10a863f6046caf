Imports System.Windows.Forms.DataVisualization.Charting
Partial Class Diagramme1
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim StripLine1 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim StripLine2 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.KSQ1225_verdecker = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_Kanal1 = New System.Windows.Forms.Label()
        Me.Strom_Kanal1 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal1 = New System.Windows.Forms.TextBox()
        Me.zeit_kanal_1 = New System.Windows.Forms.TextBox()
        Me.Auftrag1 = New System.Windows.Forms.TextBox()
        Me.Kanalzustand1 = New System.Windows.Forms.TextBox()
        Me.Label_Kanal2 = New System.Windows.Forms.Label()
        Me.Strom_Kanal2 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal2 = New System.Windows.Forms.TextBox()
        Me.zeit_kanal_2 = New System.Windows.Forms.TextBox()
        Me.Auftrag2 = New System.Windows.Forms.TextBox()
        Me.Kanalzustand2 = New System.Windows.Forms.TextBox()
        Me.Label_Kanal3 = New System.Windows.Forms.Label()
        Me.Strom_Kanal3 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal3 = New System.Windows.Forms.TextBox()
        Me.zeit_kanal_3 = New System.Windows.Forms.TextBox()
        Me.Auftrag3 = New System.Windows.Forms.TextBox()
        Me.Kanalzustand3 = New System.Windows.Forms.TextBox()
        Me.Label_Kanal4 = New System.Windows.Forms.Label()
        Me.Strom_Kanal4 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal4 = New System.Windows.Forms.TextBox()
        Me.zeit_kanal_4 = New System.Windows.Forms.TextBox()
        Me.Auftrag4 = New System.Windows.Forms.TextBox()
        Me.Kanalzustand4 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.KSQ1225_verdecker2 = New System.Windows.Forms.TextBox()
        Me.Label_AH_Zaehler1 = New System.Windows.Forms.Label()
        Me.Label_ahz_1 = New System.Windows.Forms.Label()
        Me.Label_AH_Zaehler2 = New System.Windows.Forms.Label()
        Me.Label_ahz_2 = New System.Windows.Forms.Label()
        Me.Label_AH_Zaehler3 = New System.Windows.Forms.Label()
        Me.Label_ahz_3 = New System.Windows.Forms.Label()
        Me.Label_AH_Zaehler4 = New System.Windows.Forms.Label()
        Me.Label_AHZ_4 = New System.Windows.Forms.Label()
        Me.Label_AH_summe = New System.Windows.Forms.Label()
        Me.AH_Zaehler_Summe = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label_Stromausfall = New System.Windows.Forms.Label()
        Me.stromausfall = New System.Windows.Forms.Label()
        Me.Label_Beeper = New System.Windows.Forms.Label()
        Me.Beeper_Status = New System.Windows.Forms.Label()
        Me.Button_Beeper = New System.Windows.Forms.Button()
        Me.Label_Schutzpotenzial = New System.Windows.Forms.Label()
        Me.Schutzpotenzial = New System.Windows.Forms.Label()
        Me.Button_Schutzpotenzial = New System.Windows.Forms.Button()
        Me.Label_Steuerung = New System.Windows.Forms.Label()
        Me.Steuerung = New System.Windows.Forms.Label()
        Me.Button_Steuerung = New System.Windows.Forms.Button()
        Me.Label_Temperatur = New System.Windows.Forms.Label()
        Me.Temperatur = New System.Windows.Forms.Label()
        Me.Label_Schaltregler = New System.Windows.Forms.Label()
        Me.Schaltregler = New System.Windows.Forms.Label()
        Me.Label_Spannungslimit = New System.Windows.Forms.Label()
        Me.Spannungslimit = New System.Windows.Forms.TextBox()
        Me.Button_Spannungslimit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.A_1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.i011 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i012 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i013 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i014 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.i021 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i022 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i023 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i024 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_3 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.i031 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i032 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i033 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i034 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_4 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.i041 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i042 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i043 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i044 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_5 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.i051 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i052 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i053 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i054 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_6 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.i061 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i062 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i063 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i064 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_7 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.i071 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i072 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i073 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i074 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_8 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.i081 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i082 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i083 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i084 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_9 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.i091 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i092 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i093 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i094 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_10 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.i101 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i102 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i103 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i104 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_11 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.i111 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i112 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i113 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i114 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_12 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.i121 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i122 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i123 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i124 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_13 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.i131 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i132 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i133 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i134 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_14 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.i141 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i142 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i143 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i144 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_15 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.i151 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i152 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i153 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i154 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_16 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.i161 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i162 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i163 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i164 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_17 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.i171 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i172 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i173 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i174 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_18 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.i181 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i182 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i183 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i184 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_19 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.i191 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i192 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i193 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i194 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_20 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.i201 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i202 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i203 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i204 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_21 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.i211 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i212 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i213 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i214 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_22 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.i221 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i222 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i223 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i224 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_23 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.i231 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i232 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i233 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i234 = New System.Windows.Forms.FlowLayoutPanel()
        Me.A_24 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.i241 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i242 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i243 = New System.Windows.Forms.FlowLayoutPanel()
        Me.i244 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Legende1 = New System.Windows.Forms.Label()
        Me.Legende2 = New System.Windows.Forms.Label()
        Me.Legende3 = New System.Windows.Forms.Label()
        Me.Legende4 = New System.Windows.Forms.Label()
        Me.Legende5 = New System.Windows.Forms.Label()
        Me.Legende6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Diagramm_Zeitraum = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.y1_label = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Y2_label = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.TableLayoutPanel30.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1200, 800)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel2, 3)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox6, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox5, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(494, 794)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'GroupBox6
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.GroupBox6, 2)
        Me.GroupBox6.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.KSQ1225_verdecker)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal1)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal1)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal1)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_1)
        Me.GroupBox6.Controls.Add(Me.Auftrag1)
        Me.GroupBox6.Controls.Add(Me.Kanalzustand1)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal2)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal2)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal2)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_2)
        Me.GroupBox6.Controls.Add(Me.Auftrag2)
        Me.GroupBox6.Controls.Add(Me.Kanalzustand2)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal3)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal3)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal3)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_3)
        Me.GroupBox6.Controls.Add(Me.Auftrag3)
        Me.GroupBox6.Controls.Add(Me.Kanalzustand3)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal4)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal4)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal4)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_4)
        Me.GroupBox6.Controls.Add(Me.Auftrag4)
        Me.GroupBox6.Controls.Add(Me.Kanalzustand4)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(488, 160)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        '
        'KSQ1225_verdecker
        '
        Me.KSQ1225_verdecker.BackColor = System.Drawing.SystemColors.Control
        Me.KSQ1225_verdecker.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KSQ1225_verdecker.Location = New System.Drawing.Point(4, 75)
        Me.KSQ1225_verdecker.Multiline = True
        Me.KSQ1225_verdecker.Name = "KSQ1225_verdecker"
        Me.KSQ1225_verdecker.ReadOnly = True
        Me.KSQ1225_verdecker.Size = New System.Drawing.Size(480, 82)
        Me.KSQ1225_verdecker.TabIndex = 0
        Me.KSQ1225_verdecker.TabStop = False
        Me.KSQ1225_verdecker.Visible = False
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(92, 26)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(62, 22)
        Me.Label58.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(158, 26)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(52, 22)
        Me.Label57.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(214, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 22)
        Me.Label2.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(296, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 22)
        Me.Label4.TabIndex = 4
        '
        'Label_Kanal1
        '
        Me.Label_Kanal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal1.Location = New System.Drawing.Point(6, 50)
        Me.Label_Kanal1.Name = "Label_Kanal1"
        Me.Label_Kanal1.Size = New System.Drawing.Size(84, 24)
        Me.Label_Kanal1.TabIndex = 5
        '
        'Strom_Kanal1
        '
        Me.Strom_Kanal1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal1.Location = New System.Drawing.Point(92, 50)
        Me.Strom_Kanal1.Name = "Strom_Kanal1"
        Me.Strom_Kanal1.Size = New System.Drawing.Size(62, 19)
        Me.Strom_Kanal1.TabIndex = 6
        Me.Strom_Kanal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal1
        '
        Me.Spannung_Kanal1.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal1.Location = New System.Drawing.Point(158, 50)
        Me.Spannung_Kanal1.Name = "Spannung_Kanal1"
        Me.Spannung_Kanal1.Size = New System.Drawing.Size(52, 19)
        Me.Spannung_Kanal1.TabIndex = 7
        Me.Spannung_Kanal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zeit_kanal_1
        '
        Me.zeit_kanal_1.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_1.Location = New System.Drawing.Point(214, 50)
        Me.zeit_kanal_1.Name = "zeit_kanal_1"
        Me.zeit_kanal_1.Size = New System.Drawing.Size(78, 19)
        Me.zeit_kanal_1.TabIndex = 8
        Me.zeit_kanal_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Auftrag1
        '
        Me.Auftrag1.BackColor = System.Drawing.Color.White
        Me.Auftrag1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Auftrag1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Auftrag1.Location = New System.Drawing.Point(296, 50)
        Me.Auftrag1.Name = "Auftrag1"
        Me.Auftrag1.Size = New System.Drawing.Size(88, 19)
        Me.Auftrag1.TabIndex = 9
        '
        'Kanalzustand1
        '
        Me.Kanalzustand1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kanalzustand1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Kanalzustand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kanalzustand1.Location = New System.Drawing.Point(388, 53)
        Me.Kanalzustand1.Name = "Kanalzustand1"
        Me.Kanalzustand1.ReadOnly = True
        Me.Kanalzustand1.Size = New System.Drawing.Size(92, 13)
        Me.Kanalzustand1.TabIndex = 10
        Me.Kanalzustand1.TabStop = False
        Me.Kanalzustand1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Kanalzustand1.Visible = False
        '
        'Label_Kanal2
        '
        Me.Label_Kanal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal2.Location = New System.Drawing.Point(6, 77)
        Me.Label_Kanal2.Name = "Label_Kanal2"
        Me.Label_Kanal2.Size = New System.Drawing.Size(84, 24)
        Me.Label_Kanal2.TabIndex = 11
        '
        'Strom_Kanal2
        '
        Me.Strom_Kanal2.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal2.Location = New System.Drawing.Point(92, 77)
        Me.Strom_Kanal2.Name = "Strom_Kanal2"
        Me.Strom_Kanal2.Size = New System.Drawing.Size(62, 19)
        Me.Strom_Kanal2.TabIndex = 12
        Me.Strom_Kanal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal2
        '
        Me.Spannung_Kanal2.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal2.Location = New System.Drawing.Point(158, 77)
        Me.Spannung_Kanal2.Name = "Spannung_Kanal2"
        Me.Spannung_Kanal2.Size = New System.Drawing.Size(52, 19)
        Me.Spannung_Kanal2.TabIndex = 13
        Me.Spannung_Kanal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zeit_kanal_2
        '
        Me.zeit_kanal_2.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_2.Location = New System.Drawing.Point(214, 77)
        Me.zeit_kanal_2.Name = "zeit_kanal_2"
        Me.zeit_kanal_2.Size = New System.Drawing.Size(78, 19)
        Me.zeit_kanal_2.TabIndex = 14
        Me.zeit_kanal_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Auftrag2
        '
        Me.Auftrag2.BackColor = System.Drawing.Color.White
        Me.Auftrag2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Auftrag2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Auftrag2.Location = New System.Drawing.Point(296, 77)
        Me.Auftrag2.Name = "Auftrag2"
        Me.Auftrag2.Size = New System.Drawing.Size(88, 19)
        Me.Auftrag2.TabIndex = 15
        '
        'Kanalzustand2
        '
        Me.Kanalzustand2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kanalzustand2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Kanalzustand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kanalzustand2.Location = New System.Drawing.Point(388, 80)
        Me.Kanalzustand2.Name = "Kanalzustand2"
        Me.Kanalzustand2.ReadOnly = True
        Me.Kanalzustand2.Size = New System.Drawing.Size(92, 13)
        Me.Kanalzustand2.TabIndex = 16
        Me.Kanalzustand2.TabStop = False
        Me.Kanalzustand2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Kanalzustand2.Visible = False
        '
        'Label_Kanal3
        '
        Me.Label_Kanal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal3.Location = New System.Drawing.Point(6, 104)
        Me.Label_Kanal3.Name = "Label_Kanal3"
        Me.Label_Kanal3.Size = New System.Drawing.Size(84, 24)
        Me.Label_Kanal3.TabIndex = 17
        '
        'Strom_Kanal3
        '
        Me.Strom_Kanal3.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal3.Location = New System.Drawing.Point(92, 104)
        Me.Strom_Kanal3.Name = "Strom_Kanal3"
        Me.Strom_Kanal3.Size = New System.Drawing.Size(62, 19)
        Me.Strom_Kanal3.TabIndex = 18
        Me.Strom_Kanal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal3
        '
        Me.Spannung_Kanal3.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal3.Location = New System.Drawing.Point(158, 104)
        Me.Spannung_Kanal3.Name = "Spannung_Kanal3"
        Me.Spannung_Kanal3.Size = New System.Drawing.Size(52, 19)
        Me.Spannung_Kanal3.TabIndex = 19
        Me.Spannung_Kanal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zeit_kanal_3
        '
        Me.zeit_kanal_3.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_3.Location = New System.Drawing.Point(214, 104)
        Me.zeit_kanal_3.Name = "zeit_kanal_3"
        Me.zeit_kanal_3.Size = New System.Drawing.Size(78, 19)
        Me.zeit_kanal_3.TabIndex = 20
        Me.zeit_kanal_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Auftrag3
        '
        Me.Auftrag3.BackColor = System.Drawing.Color.White
        Me.Auftrag3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Auftrag3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Auftrag3.Location = New System.Drawing.Point(296, 104)
        Me.Auftrag3.Name = "Auftrag3"
        Me.Auftrag3.Size = New System.Drawing.Size(88, 19)
        Me.Auftrag3.TabIndex = 21
        '
        'Kanalzustand3
        '
        Me.Kanalzustand3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kanalzustand3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Kanalzustand3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kanalzustand3.Location = New System.Drawing.Point(388, 107)
        Me.Kanalzustand3.Name = "Kanalzustand3"
        Me.Kanalzustand3.ReadOnly = True
        Me.Kanalzustand3.Size = New System.Drawing.Size(92, 13)
        Me.Kanalzustand3.TabIndex = 22
        Me.Kanalzustand3.TabStop = False
        Me.Kanalzustand3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Kanalzustand3.Visible = False
        '
        'Label_Kanal4
        '
        Me.Label_Kanal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal4.Location = New System.Drawing.Point(6, 131)
        Me.Label_Kanal4.Name = "Label_Kanal4"
        Me.Label_Kanal4.Size = New System.Drawing.Size(84, 24)
        Me.Label_Kanal4.TabIndex = 23
        '
        'Strom_Kanal4
        '
        Me.Strom_Kanal4.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal4.Location = New System.Drawing.Point(92, 131)
        Me.Strom_Kanal4.Name = "Strom_Kanal4"
        Me.Strom_Kanal4.Size = New System.Drawing.Size(62, 19)
        Me.Strom_Kanal4.TabIndex = 24
        Me.Strom_Kanal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal4
        '
        Me.Spannung_Kanal4.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal4.Location = New System.Drawing.Point(158, 131)
        Me.Spannung_Kanal4.Name = "Spannung_Kanal4"
        Me.Spannung_Kanal4.Size = New System.Drawing.Size(52, 19)
        Me.Spannung_Kanal4.TabIndex = 25
        Me.Spannung_Kanal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zeit_kanal_4
        '
        Me.zeit_kanal_4.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_4.Location = New System.Drawing.Point(214, 131)
        Me.zeit_kanal_4.Name = "zeit_kanal_4"
        Me.zeit_kanal_4.Size = New System.Drawing.Size(78, 19)
        Me.zeit_kanal_4.TabIndex = 26
        Me.zeit_kanal_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Auftrag4
        '
        Me.Auftrag4.BackColor = System.Drawing.Color.White
        Me.Auftrag4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Auftrag4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Auftrag4.Location = New System.Drawing.Point(296, 131)
        Me.Auftrag4.Name = "Auftrag4"
        Me.Auftrag4.Size = New System.Drawing.Size(88, 19)
        Me.Auftrag4.TabIndex = 27
        '
        'Kanalzustand4
        '
        Me.Kanalzustand4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kanalzustand4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Kanalzustand4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kanalzustand4.Location = New System.Drawing.Point(388, 134)
        Me.Kanalzustand4.Name = "Kanalzustand4"
        Me.Kanalzustand4.ReadOnly = True
        Me.Kanalzustand4.Size = New System.Drawing.Size(92, 13)
        Me.Kanalzustand4.TabIndex = 28
        Me.Kanalzustand4.TabStop = False
        Me.Kanalzustand4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Kanalzustand4.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSize = True
        Me.GroupBox2.Controls.Add(Me.KSQ1225_verdecker2)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler1)
        Me.GroupBox2.Controls.Add(Me.Label_ahz_1)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler2)
        Me.GroupBox2.Controls.Add(Me.Label_ahz_2)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler3)
        Me.GroupBox2.Controls.Add(Me.Label_ahz_3)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler4)
        Me.GroupBox2.Controls.Add(Me.Label_AHZ_4)
        Me.GroupBox2.Controls.Add(Me.Label_AH_summe)
        Me.GroupBox2.Controls.Add(Me.AH_Zaehler_Summe)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 169)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(214, 214)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'KSQ1225_verdecker2
        '
        Me.KSQ1225_verdecker2.BackColor = System.Drawing.SystemColors.Control
        Me.KSQ1225_verdecker2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KSQ1225_verdecker2.Location = New System.Drawing.Point(4, 53)
        Me.KSQ1225_verdecker2.Multiline = True
        Me.KSQ1225_verdecker2.Name = "KSQ1225_verdecker2"
        Me.KSQ1225_verdecker2.ReadOnly = True
        Me.KSQ1225_verdecker2.Size = New System.Drawing.Size(205, 82)
        Me.KSQ1225_verdecker2.TabIndex = 0
        Me.KSQ1225_verdecker2.TabStop = False
        Me.KSQ1225_verdecker2.Visible = False
        '
        'Label_AH_Zaehler1
        '
        Me.Label_AH_Zaehler1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler1.Location = New System.Drawing.Point(6, 28)
        Me.Label_AH_Zaehler1.Name = "Label_AH_Zaehler1"
        Me.Label_AH_Zaehler1.Size = New System.Drawing.Size(110, 24)
        Me.Label_AH_Zaehler1.TabIndex = 1
        '
        'Label_ahz_1
        '
        Me.Label_ahz_1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_ahz_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ahz_1.Location = New System.Drawing.Point(118, 28)
        Me.Label_ahz_1.Name = "Label_ahz_1"
        Me.Label_ahz_1.Size = New System.Drawing.Size(84, 20)
        Me.Label_ahz_1.TabIndex = 2
        Me.Label_ahz_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_AH_Zaehler2
        '
        Me.Label_AH_Zaehler2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler2.Location = New System.Drawing.Point(6, 55)
        Me.Label_AH_Zaehler2.Name = "Label_AH_Zaehler2"
        Me.Label_AH_Zaehler2.Size = New System.Drawing.Size(110, 24)
        Me.Label_AH_Zaehler2.TabIndex = 3
        '
        'Label_ahz_2
        '
        Me.Label_ahz_2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_ahz_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ahz_2.Location = New System.Drawing.Point(118, 55)
        Me.Label_ahz_2.Name = "Label_ahz_2"
        Me.Label_ahz_2.Size = New System.Drawing.Size(84, 20)
        Me.Label_ahz_2.TabIndex = 4
        Me.Label_ahz_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_AH_Zaehler3
        '
        Me.Label_AH_Zaehler3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler3.Location = New System.Drawing.Point(6, 82)
        Me.Label_AH_Zaehler3.Name = "Label_AH_Zaehler3"
        Me.Label_AH_Zaehler3.Size = New System.Drawing.Size(110, 24)
        Me.Label_AH_Zaehler3.TabIndex = 5
        '
        'Label_ahz_3
        '
        Me.Label_ahz_3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_ahz_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ahz_3.Location = New System.Drawing.Point(118, 82)
        Me.Label_ahz_3.Name = "Label_ahz_3"
        Me.Label_ahz_3.Size = New System.Drawing.Size(84, 20)
        Me.Label_ahz_3.TabIndex = 6
        Me.Label_ahz_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_AH_Zaehler4
        '
        Me.Label_AH_Zaehler4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler4.Location = New System.Drawing.Point(6, 109)
        Me.Label_AH_Zaehler4.Name = "Label_AH_Zaehler4"
        Me.Label_AH_Zaehler4.Size = New System.Drawing.Size(110, 24)
        Me.Label_AH_Zaehler4.TabIndex = 7
        '
        'Label_AHZ_4
        '
        Me.Label_AHZ_4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_AHZ_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AHZ_4.Location = New System.Drawing.Point(118, 109)
        Me.Label_AHZ_4.Name = "Label_AHZ_4"
        Me.Label_AHZ_4.Size = New System.Drawing.Size(84, 20)
        Me.Label_AHZ_4.TabIndex = 8
        Me.Label_AHZ_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_AH_summe
        '
        Me.Label_AH_summe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_summe.Location = New System.Drawing.Point(6, 140)
        Me.Label_AH_summe.Name = "Label_AH_summe"
        Me.Label_AH_summe.Size = New System.Drawing.Size(110, 24)
        Me.Label_AH_summe.TabIndex = 9
        '
        'AH_Zaehler_Summe
        '
        Me.AH_Zaehler_Summe.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AH_Zaehler_Summe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH_Zaehler_Summe.Location = New System.Drawing.Point(118, 140)
        Me.AH_Zaehler_Summe.Name = "AH_Zaehler_Summe"
        Me.AH_Zaehler_Summe.Size = New System.Drawing.Size(84, 20)
        Me.AH_Zaehler_Summe.TabIndex = 10
        Me.AH_Zaehler_Summe.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox5
        '
        Me.GroupBox5.AutoSize = True
        Me.GroupBox5.Controls.Add(Me.Label_Stromausfall)
        Me.GroupBox5.Controls.Add(Me.stromausfall)
        Me.GroupBox5.Controls.Add(Me.Label_Beeper)
        Me.GroupBox5.Controls.Add(Me.Beeper_Status)
        Me.GroupBox5.Controls.Add(Me.Button_Beeper)
        Me.GroupBox5.Controls.Add(Me.Label_Schutzpotenzial)
        Me.GroupBox5.Controls.Add(Me.Schutzpotenzial)
        Me.GroupBox5.Controls.Add(Me.Button_Schutzpotenzial)
        Me.GroupBox5.Controls.Add(Me.Label_Steuerung)
        Me.GroupBox5.Controls.Add(Me.Steuerung)
        Me.GroupBox5.Controls.Add(Me.Button_Steuerung)
        Me.GroupBox5.Controls.Add(Me.Label_Temperatur)
        Me.GroupBox5.Controls.Add(Me.Temperatur)
        Me.GroupBox5.Controls.Add(Me.Label_Schaltregler)
        Me.GroupBox5.Controls.Add(Me.Schaltregler)
        Me.GroupBox5.Controls.Add(Me.Label_Spannungslimit)
        Me.GroupBox5.Controls.Add(Me.Spannungslimit)
        Me.GroupBox5.Controls.Add(Me.Button_Spannungslimit)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(223, 169)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(268, 214)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'Label_Stromausfall
        '
        Me.Label_Stromausfall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Stromausfall.Location = New System.Drawing.Point(6, 29)
        Me.Label_Stromausfall.Name = "Label_Stromausfall"
        Me.Label_Stromausfall.Size = New System.Drawing.Size(140, 20)
        Me.Label_Stromausfall.TabIndex = 0
        '
        'stromausfall
        '
        Me.stromausfall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.stromausfall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stromausfall.Location = New System.Drawing.Point(150, 27)
        Me.stromausfall.Name = "stromausfall"
        Me.stromausfall.Size = New System.Drawing.Size(60, 22)
        Me.stromausfall.TabIndex = 1
        Me.stromausfall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Beeper
        '
        Me.Label_Beeper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Beeper.Location = New System.Drawing.Point(6, 55)
        Me.Label_Beeper.Name = "Label_Beeper"
        Me.Label_Beeper.Size = New System.Drawing.Size(140, 20)
        Me.Label_Beeper.TabIndex = 2
        '
        'Beeper_Status
        '
        Me.Beeper_Status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Beeper_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Beeper_Status.Location = New System.Drawing.Point(150, 53)
        Me.Beeper_Status.Name = "Beeper_Status"
        Me.Beeper_Status.Size = New System.Drawing.Size(60, 22)
        Me.Beeper_Status.TabIndex = 3
        Me.Beeper_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Beeper
        '
        Me.Button_Beeper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Beeper.Location = New System.Drawing.Point(214, 52)
        Me.Button_Beeper.Name = "Button_Beeper"
        Me.Button_Beeper.Size = New System.Drawing.Size(50, 24)
        Me.Button_Beeper.TabIndex = 4
        Me.Button_Beeper.Text = "ON/OFF"
        Me.Button_Beeper.UseVisualStyleBackColor = True
        '
        'Label_Schutzpotenzial
        '
        Me.Label_Schutzpotenzial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Schutzpotenzial.Location = New System.Drawing.Point(6, 81)
        Me.Label_Schutzpotenzial.Name = "Label_Schutzpotenzial"
        Me.Label_Schutzpotenzial.Size = New System.Drawing.Size(140, 20)
        Me.Label_Schutzpotenzial.TabIndex = 5
        '
        'Schutzpotenzial
        '
        Me.Schutzpotenzial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Schutzpotenzial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Schutzpotenzial.Location = New System.Drawing.Point(150, 79)
        Me.Schutzpotenzial.Name = "Schutzpotenzial"
        Me.Schutzpotenzial.Size = New System.Drawing.Size(60, 22)
        Me.Schutzpotenzial.TabIndex = 6
        Me.Schutzpotenzial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Schutzpotenzial
        '
        Me.Button_Schutzpotenzial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Schutzpotenzial.Location = New System.Drawing.Point(214, 78)
        Me.Button_Schutzpotenzial.Name = "Button_Schutzpotenzial"
        Me.Button_Schutzpotenzial.Size = New System.Drawing.Size(50, 24)
        Me.Button_Schutzpotenzial.TabIndex = 7
        Me.Button_Schutzpotenzial.Text = "ON/OFF"
        Me.Button_Schutzpotenzial.UseVisualStyleBackColor = True
        '
        'Label_Steuerung
        '
        Me.Label_Steuerung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Steuerung.Location = New System.Drawing.Point(6, 107)
        Me.Label_Steuerung.Name = "Label_Steuerung"
        Me.Label_Steuerung.Size = New System.Drawing.Size(140, 20)
        Me.Label_Steuerung.TabIndex = 8
        '
        'Steuerung
        '
        Me.Steuerung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Steuerung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Steuerung.Location = New System.Drawing.Point(150, 105)
        Me.Steuerung.Name = "Steuerung"
        Me.Steuerung.Size = New System.Drawing.Size(60, 22)
        Me.Steuerung.TabIndex = 9
        Me.Steuerung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Steuerung
        '
        Me.Button_Steuerung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Steuerung.Location = New System.Drawing.Point(214, 104)
        Me.Button_Steuerung.Name = "Button_Steuerung"
        Me.Button_Steuerung.Size = New System.Drawing.Size(50, 24)
        Me.Button_Steuerung.TabIndex = 10
        Me.Button_Steuerung.Text = "Set"
        Me.Button_Steuerung.UseVisualStyleBackColor = True
        '
        'Label_Temperatur
        '
        Me.Label_Temperatur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Temperatur.Location = New System.Drawing.Point(6, 133)
        Me.Label_Temperatur.Name = "Label_Temperatur"
        Me.Label_Temperatur.Size = New System.Drawing.Size(140, 20)
        Me.Label_Temperatur.TabIndex = 11
        '
        'Temperatur
        '
        Me.Temperatur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Temperatur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Temperatur.Location = New System.Drawing.Point(150, 131)
        Me.Temperatur.Name = "Temperatur"
        Me.Temperatur.Size = New System.Drawing.Size(60, 22)
        Me.Temperatur.TabIndex = 12
        Me.Temperatur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Schaltregler
        '
        Me.Label_Schaltregler.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Schaltregler.Location = New System.Drawing.Point(6, 159)
        Me.Label_Schaltregler.Name = "Label_Schaltregler"
        Me.Label_Schaltregler.Size = New System.Drawing.Size(140, 20)
        Me.Label_Schaltregler.TabIndex = 13
        '
        'Schaltregler
        '
        Me.Schaltregler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Schaltregler.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Schaltregler.Location = New System.Drawing.Point(150, 157)
        Me.Schaltregler.Name = "Schaltregler"
        Me.Schaltregler.Size = New System.Drawing.Size(60, 22)
        Me.Schaltregler.TabIndex = 14
        Me.Schaltregler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Spannungslimit
        '
        Me.Label_Spannungslimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Spannungslimit.Location = New System.Drawing.Point(6, 185)
        Me.Label_Spannungslimit.Name = "Label_Spannungslimit"
        Me.Label_Spannungslimit.Size = New System.Drawing.Size(140, 20)
        Me.Label_Spannungslimit.TabIndex = 15
        '
        'Spannungslimit
        '
        Me.Spannungslimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannungslimit.Location = New System.Drawing.Point(150, 183)
        Me.Spannungslimit.Name = "Spannungslimit"
        Me.Spannungslimit.Size = New System.Drawing.Size(60, 22)
        Me.Spannungslimit.TabIndex = 16
        Me.Spannungslimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_Spannungslimit
        '
        Me.Button_Spannungslimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Spannungslimit.Location = New System.Drawing.Point(214, 182)
        Me.Button_Spannungslimit.Name = "Button_Spannungslimit"
        Me.Button_Spannungslimit.Size = New System.Drawing.Size(50, 24)
        Me.Button_Spannungslimit.TabIndex = 17
        Me.Button_Spannungslimit.Text = "Set"
        Me.Button_Spannungslimit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 389)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 239)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.ColumnCount = 6
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.Controls.Add(Me.A_1, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.A_2, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel8, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.A_3, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel9, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.A_4, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel10, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.A_5, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel11, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.A_6, 5, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel12, 5, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.A_7, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel13, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.A_8, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel14, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.A_9, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel15, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.A_10, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel16, 3, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.A_11, 4, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel17, 4, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.A_12, 5, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel18, 5, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.A_13, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel19, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.A_14, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel20, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.A_15, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel21, 2, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.A_16, 3, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel22, 3, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.A_17, 4, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel23, 4, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.A_18, 5, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel24, 5, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.A_19, 0, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel25, 0, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.A_20, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel26, 1, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.A_21, 2, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel27, 2, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.A_22, 3, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel28, 3, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.A_23, 4, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel29, 4, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.A_24, 5, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel30, 5, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Legende1, 0, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Legende2, 1, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Legende3, 2, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Legende4, 3, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Legende5, 4, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Legende6, 5, 8)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 28)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 9
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(480, 208)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'A_1
        '
        Me.A_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_1.Location = New System.Drawing.Point(1, 1)
        Me.A_1.Margin = New System.Windows.Forms.Padding(1)
        Me.A_1.Name = "A_1"
        Me.A_1.Size = New System.Drawing.Size(78, 26)
        Me.A_1.TabIndex = 0
        Me.A_1.Text = "Unit 1"
        Me.A_1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.i011, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.i012, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.i013, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.i014, 3, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 28)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'i011
        '
        Me.i011.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i011.Location = New System.Drawing.Point(2, 2)
        Me.i011.Margin = New System.Windows.Forms.Padding(2)
        Me.i011.Name = "i011"
        Me.i011.Size = New System.Drawing.Size(12, 12)
        Me.i011.TabIndex = 0
        '
        'i012
        '
        Me.i012.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i012.Location = New System.Drawing.Point(18, 2)
        Me.i012.Margin = New System.Windows.Forms.Padding(2)
        Me.i012.Name = "i012"
        Me.i012.Size = New System.Drawing.Size(12, 12)
        Me.i012.TabIndex = 1
        '
        'i013
        '
        Me.i013.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i013.Location = New System.Drawing.Point(34, 2)
        Me.i013.Margin = New System.Windows.Forms.Padding(2)
        Me.i013.Name = "i013"
        Me.i013.Size = New System.Drawing.Size(12, 12)
        Me.i013.TabIndex = 2
        '
        'i014
        '
        Me.i014.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i014.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i014.Location = New System.Drawing.Point(50, 2)
        Me.i014.Margin = New System.Windows.Forms.Padding(2)
        Me.i014.Name = "i014"
        Me.i014.Size = New System.Drawing.Size(12, 12)
        Me.i014.TabIndex = 3
        '
        'A_2
        '
        Me.A_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_2.Location = New System.Drawing.Point(81, 1)
        Me.A_2.Margin = New System.Windows.Forms.Padding(1)
        Me.A_2.Name = "A_2"
        Me.A_2.Size = New System.Drawing.Size(78, 26)
        Me.A_2.TabIndex = 2
        Me.A_2.Text = "Unit 2"
        Me.A_2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.i021, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.i022, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.i023, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.i024, 3, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(80, 28)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel8.TabIndex = 3
        '
        'i021
        '
        Me.i021.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i021.Location = New System.Drawing.Point(2, 2)
        Me.i021.Margin = New System.Windows.Forms.Padding(2)
        Me.i021.Name = "i021"
        Me.i021.Size = New System.Drawing.Size(12, 12)
        Me.i021.TabIndex = 0
        '
        'i022
        '
        Me.i022.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i022.Location = New System.Drawing.Point(18, 2)
        Me.i022.Margin = New System.Windows.Forms.Padding(2)
        Me.i022.Name = "i022"
        Me.i022.Size = New System.Drawing.Size(12, 12)
        Me.i022.TabIndex = 1
        '
        'i023
        '
        Me.i023.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i023.Location = New System.Drawing.Point(34, 2)
        Me.i023.Margin = New System.Windows.Forms.Padding(2)
        Me.i023.Name = "i023"
        Me.i023.Size = New System.Drawing.Size(12, 12)
        Me.i023.TabIndex = 2
        '
        'i024
        '
        Me.i024.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i024.Location = New System.Drawing.Point(50, 2)
        Me.i024.Margin = New System.Windows.Forms.Padding(2)
        Me.i024.Name = "i024"
        Me.i024.Size = New System.Drawing.Size(12, 12)
        Me.i024.TabIndex = 3
        '
        'A_3
        '
        Me.A_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_3.Location = New System.Drawing.Point(161, 1)
        Me.A_3.Margin = New System.Windows.Forms.Padding(1)
        Me.A_3.Name = "A_3"
        Me.A_3.Size = New System.Drawing.Size(78, 26)
        Me.A_3.TabIndex = 4
        Me.A_3.Text = "Unit 3"
        Me.A_3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.i031, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.i032, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.i033, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.i034, 3, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(160, 28)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel9.TabIndex = 5
        '
        'i031
        '
        Me.i031.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i031.Location = New System.Drawing.Point(2, 2)
        Me.i031.Margin = New System.Windows.Forms.Padding(2)
        Me.i031.Name = "i031"
        Me.i031.Size = New System.Drawing.Size(12, 12)
        Me.i031.TabIndex = 0
        '
        'i032
        '
        Me.i032.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i032.Location = New System.Drawing.Point(18, 2)
        Me.i032.Margin = New System.Windows.Forms.Padding(2)
        Me.i032.Name = "i032"
        Me.i032.Size = New System.Drawing.Size(12, 12)
        Me.i032.TabIndex = 1
        '
        'i033
        '
        Me.i033.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i033.Location = New System.Drawing.Point(34, 2)
        Me.i033.Margin = New System.Windows.Forms.Padding(2)
        Me.i033.Name = "i033"
        Me.i033.Size = New System.Drawing.Size(12, 12)
        Me.i033.TabIndex = 2
        '
        'i034
        '
        Me.i034.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i034.Location = New System.Drawing.Point(50, 2)
        Me.i034.Margin = New System.Windows.Forms.Padding(2)
        Me.i034.Name = "i034"
        Me.i034.Size = New System.Drawing.Size(12, 12)
        Me.i034.TabIndex = 3
        '
        'A_4
        '
        Me.A_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_4.Location = New System.Drawing.Point(241, 1)
        Me.A_4.Margin = New System.Windows.Forms.Padding(1)
        Me.A_4.Name = "A_4"
        Me.A_4.Size = New System.Drawing.Size(78, 26)
        Me.A_4.TabIndex = 6
        Me.A_4.Text = "Unit 4"
        Me.A_4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.i041, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.i042, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.i043, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.i044, 3, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(240, 28)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel10.TabIndex = 7
        '
        'i041
        '
        Me.i041.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i041.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i041.Location = New System.Drawing.Point(2, 2)
        Me.i041.Margin = New System.Windows.Forms.Padding(2)
        Me.i041.Name = "i041"
        Me.i041.Size = New System.Drawing.Size(12, 12)
        Me.i041.TabIndex = 0
        '
        'i042
        '
        Me.i042.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i042.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i042.Location = New System.Drawing.Point(18, 2)
        Me.i042.Margin = New System.Windows.Forms.Padding(2)
        Me.i042.Name = "i042"
        Me.i042.Size = New System.Drawing.Size(12, 12)
        Me.i042.TabIndex = 1
        '
        'i043
        '
        Me.i043.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i043.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i043.Location = New System.Drawing.Point(34, 2)
        Me.i043.Margin = New System.Windows.Forms.Padding(2)
        Me.i043.Name = "i043"
        Me.i043.Size = New System.Drawing.Size(12, 12)
        Me.i043.TabIndex = 2
        '
        'i044
        '
        Me.i044.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i044.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i044.Location = New System.Drawing.Point(50, 2)
        Me.i044.Margin = New System.Windows.Forms.Padding(2)
        Me.i044.Name = "i044"
        Me.i044.Size = New System.Drawing.Size(12, 12)
        Me.i044.TabIndex = 3
        '
        'A_5
        '
        Me.A_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_5.Location = New System.Drawing.Point(321, 1)
        Me.A_5.Margin = New System.Windows.Forms.Padding(1)
        Me.A_5.Name = "A_5"
        Me.A_5.Size = New System.Drawing.Size(78, 26)
        Me.A_5.TabIndex = 8
        Me.A_5.Text = "Unit 5"
        Me.A_5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 4
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.i051, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.i052, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.i053, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.i054, 3, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(320, 28)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel11.TabIndex = 9
        '
        'i051
        '
        Me.i051.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i051.Location = New System.Drawing.Point(2, 2)
        Me.i051.Margin = New System.Windows.Forms.Padding(2)
        Me.i051.Name = "i051"
        Me.i051.Size = New System.Drawing.Size(12, 12)
        Me.i051.TabIndex = 0
        '
        'i052
        '
        Me.i052.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i052.Location = New System.Drawing.Point(18, 2)
        Me.i052.Margin = New System.Windows.Forms.Padding(2)
        Me.i052.Name = "i052"
        Me.i052.Size = New System.Drawing.Size(12, 12)
        Me.i052.TabIndex = 1
        '
        'i053
        '
        Me.i053.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i053.Location = New System.Drawing.Point(34, 2)
        Me.i053.Margin = New System.Windows.Forms.Padding(2)
        Me.i053.Name = "i053"
        Me.i053.Size = New System.Drawing.Size(12, 12)
        Me.i053.TabIndex = 2
        '
        'i054
        '
        Me.i054.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i054.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i054.Location = New System.Drawing.Point(50, 2)
        Me.i054.Margin = New System.Windows.Forms.Padding(2)
        Me.i054.Name = "i054"
        Me.i054.Size = New System.Drawing.Size(12, 12)
        Me.i054.TabIndex = 3
        '
        'A_6
        '
        Me.A_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_6.Location = New System.Drawing.Point(401, 1)
        Me.A_6.Margin = New System.Windows.Forms.Padding(1)
        Me.A_6.Name = "A_6"
        Me.A_6.Size = New System.Drawing.Size(78, 26)
        Me.A_6.TabIndex = 10
        Me.A_6.Text = "Unit 6"
        Me.A_6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 4
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.i061, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.i062, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.i063, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.i064, 3, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(400, 28)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel12.TabIndex = 11
        '
        'i061
        '
        Me.i061.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i061.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i061.Location = New System.Drawing.Point(2, 2)
        Me.i061.Margin = New System.Windows.Forms.Padding(2)
        Me.i061.Name = "i061"
        Me.i061.Size = New System.Drawing.Size(12, 12)
        Me.i061.TabIndex = 0
        '
        'i062
        '
        Me.i062.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i062.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i062.Location = New System.Drawing.Point(18, 2)
        Me.i062.Margin = New System.Windows.Forms.Padding(2)
        Me.i062.Name = "i062"
        Me.i062.Size = New System.Drawing.Size(12, 12)
        Me.i062.TabIndex = 1
        '
        'i063
        '
        Me.i063.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i063.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i063.Location = New System.Drawing.Point(34, 2)
        Me.i063.Margin = New System.Windows.Forms.Padding(2)
        Me.i063.Name = "i063"
        Me.i063.Size = New System.Drawing.Size(12, 12)
        Me.i063.TabIndex = 2
        '
        'i064
        '
        Me.i064.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i064.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i064.Location = New System.Drawing.Point(50, 2)
        Me.i064.Margin = New System.Windows.Forms.Padding(2)
        Me.i064.Name = "i064"
        Me.i064.Size = New System.Drawing.Size(12, 12)
        Me.i064.TabIndex = 3
        '
        'A_7
        '
        Me.A_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_7.Location = New System.Drawing.Point(1, 47)
        Me.A_7.Margin = New System.Windows.Forms.Padding(1)
        Me.A_7.Name = "A_7"
        Me.A_7.Size = New System.Drawing.Size(78, 26)
        Me.A_7.TabIndex = 12
        Me.A_7.Text = "Unit 7"
        Me.A_7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 4
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.i071, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.i072, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.i073, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.i074, 3, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 74)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel13.TabIndex = 13
        '
        'i071
        '
        Me.i071.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i071.Location = New System.Drawing.Point(2, 2)
        Me.i071.Margin = New System.Windows.Forms.Padding(2)
        Me.i071.Name = "i071"
        Me.i071.Size = New System.Drawing.Size(12, 12)
        Me.i071.TabIndex = 0
        '
        'i072
        '
        Me.i072.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i072.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i072.Location = New System.Drawing.Point(18, 2)
        Me.i072.Margin = New System.Windows.Forms.Padding(2)
        Me.i072.Name = "i072"
        Me.i072.Size = New System.Drawing.Size(12, 12)
        Me.i072.TabIndex = 1
        '
        'i073
        '
        Me.i073.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i073.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i073.Location = New System.Drawing.Point(34, 2)
        Me.i073.Margin = New System.Windows.Forms.Padding(2)
        Me.i073.Name = "i073"
        Me.i073.Size = New System.Drawing.Size(12, 12)
        Me.i073.TabIndex = 2
        '
        'i074
        '
        Me.i074.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i074.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i074.Location = New System.Drawing.Point(50, 2)
        Me.i074.Margin = New System.Windows.Forms.Padding(2)
        Me.i074.Name = "i074"
        Me.i074.Size = New System.Drawing.Size(12, 12)
        Me.i074.TabIndex = 3
        '
        'A_8
        '
        Me.A_8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_8.Location = New System.Drawing.Point(81, 47)
        Me.A_8.Margin = New System.Windows.Forms.Padding(1)
        Me.A_8.Name = "A_8"
        Me.A_8.Size = New System.Drawing.Size(78, 26)
        Me.A_8.TabIndex = 14
        Me.A_8.Text = "Unit 8"
        Me.A_8.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 4
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.i081, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.i082, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.i083, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.i084, 3, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(80, 74)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel14.TabIndex = 15
        '
        'i081
        '
        Me.i081.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i081.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i081.Location = New System.Drawing.Point(2, 2)
        Me.i081.Margin = New System.Windows.Forms.Padding(2)
        Me.i081.Name = "i081"
        Me.i081.Size = New System.Drawing.Size(12, 12)
        Me.i081.TabIndex = 0
        '
        'i082
        '
        Me.i082.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i082.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i082.Location = New System.Drawing.Point(18, 2)
        Me.i082.Margin = New System.Windows.Forms.Padding(2)
        Me.i082.Name = "i082"
        Me.i082.Size = New System.Drawing.Size(12, 12)
        Me.i082.TabIndex = 1
        '
        'i083
        '
        Me.i083.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i083.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i083.Location = New System.Drawing.Point(34, 2)
        Me.i083.Margin = New System.Windows.Forms.Padding(2)
        Me.i083.Name = "i083"
        Me.i083.Size = New System.Drawing.Size(12, 12)
        Me.i083.TabIndex = 2
        '
        'i084
        '
        Me.i084.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i084.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i084.Location = New System.Drawing.Point(50, 2)
        Me.i084.Margin = New System.Windows.Forms.Padding(2)
        Me.i084.Name = "i084"
        Me.i084.Size = New System.Drawing.Size(12, 12)
        Me.i084.TabIndex = 3
        '
        'A_9
        '
        Me.A_9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_9.Location = New System.Drawing.Point(161, 47)
        Me.A_9.Margin = New System.Windows.Forms.Padding(1)
        Me.A_9.Name = "A_9"
        Me.A_9.Size = New System.Drawing.Size(78, 26)
        Me.A_9.TabIndex = 16
        Me.A_9.Text = "Unit 9"
        Me.A_9.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 4
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.i091, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.i092, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.i093, 2, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.i094, 3, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(160, 74)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel15.TabIndex = 17
        '
        'i091
        '
        Me.i091.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i091.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i091.Location = New System.Drawing.Point(2, 2)
        Me.i091.Margin = New System.Windows.Forms.Padding(2)
        Me.i091.Name = "i091"
        Me.i091.Size = New System.Drawing.Size(12, 12)
        Me.i091.TabIndex = 0
        '
        'i092
        '
        Me.i092.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i092.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i092.Location = New System.Drawing.Point(18, 2)
        Me.i092.Margin = New System.Windows.Forms.Padding(2)
        Me.i092.Name = "i092"
        Me.i092.Size = New System.Drawing.Size(12, 12)
        Me.i092.TabIndex = 1
        '
        'i093
        '
        Me.i093.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i093.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i093.Location = New System.Drawing.Point(34, 2)
        Me.i093.Margin = New System.Windows.Forms.Padding(2)
        Me.i093.Name = "i093"
        Me.i093.Size = New System.Drawing.Size(12, 12)
        Me.i093.TabIndex = 2
        '
        'i094
        '
        Me.i094.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i094.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i094.Location = New System.Drawing.Point(50, 2)
        Me.i094.Margin = New System.Windows.Forms.Padding(2)
        Me.i094.Name = "i094"
        Me.i094.Size = New System.Drawing.Size(12, 12)
        Me.i094.TabIndex = 3
        '
        'A_10
        '
        Me.A_10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_10.Location = New System.Drawing.Point(241, 47)
        Me.A_10.Margin = New System.Windows.Forms.Padding(1)
        Me.A_10.Name = "A_10"
        Me.A_10.Size = New System.Drawing.Size(78, 26)
        Me.A_10.TabIndex = 18
        Me.A_10.Text = "Unit 10"
        Me.A_10.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 4
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.i101, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.i102, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.i103, 2, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.i104, 3, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(240, 74)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel16.TabIndex = 19
        '
        'i101
        '
        Me.i101.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i101.Location = New System.Drawing.Point(2, 2)
        Me.i101.Margin = New System.Windows.Forms.Padding(2)
        Me.i101.Name = "i101"
        Me.i101.Size = New System.Drawing.Size(12, 12)
        Me.i101.TabIndex = 0
        '
        'i102
        '
        Me.i102.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i102.Location = New System.Drawing.Point(18, 2)
        Me.i102.Margin = New System.Windows.Forms.Padding(2)
        Me.i102.Name = "i102"
        Me.i102.Size = New System.Drawing.Size(12, 12)
        Me.i102.TabIndex = 1
        '
        'i103
        '
        Me.i103.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i103.Location = New System.Drawing.Point(34, 2)
        Me.i103.Margin = New System.Windows.Forms.Padding(2)
        Me.i103.Name = "i103"
        Me.i103.Size = New System.Drawing.Size(12, 12)
        Me.i103.TabIndex = 2
        '
        'i104
        '
        Me.i104.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i104.Location = New System.Drawing.Point(50, 2)
        Me.i104.Margin = New System.Windows.Forms.Padding(2)
        Me.i104.Name = "i104"
        Me.i104.Size = New System.Drawing.Size(12, 12)
        Me.i104.TabIndex = 3
        '
        'A_11
        '
        Me.A_11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_11.Location = New System.Drawing.Point(321, 47)
        Me.A_11.Margin = New System.Windows.Forms.Padding(1)
        Me.A_11.Name = "A_11"
        Me.A_11.Size = New System.Drawing.Size(78, 26)
        Me.A_11.TabIndex = 20
        Me.A_11.Text = "Unit 11"
        Me.A_11.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 4
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.i111, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.i112, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.i113, 2, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.i114, 3, 0)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(320, 74)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 1
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel17.TabIndex = 21
        '
        'i111
        '
        Me.i111.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i111.Location = New System.Drawing.Point(2, 2)
        Me.i111.Margin = New System.Windows.Forms.Padding(2)
        Me.i111.Name = "i111"
        Me.i111.Size = New System.Drawing.Size(12, 12)
        Me.i111.TabIndex = 0
        '
        'i112
        '
        Me.i112.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i112.Location = New System.Drawing.Point(18, 2)
        Me.i112.Margin = New System.Windows.Forms.Padding(2)
        Me.i112.Name = "i112"
        Me.i112.Size = New System.Drawing.Size(12, 12)
        Me.i112.TabIndex = 1
        '
        'i113
        '
        Me.i113.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i113.Location = New System.Drawing.Point(34, 2)
        Me.i113.Margin = New System.Windows.Forms.Padding(2)
        Me.i113.Name = "i113"
        Me.i113.Size = New System.Drawing.Size(12, 12)
        Me.i113.TabIndex = 2
        '
        'i114
        '
        Me.i114.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i114.Location = New System.Drawing.Point(50, 2)
        Me.i114.Margin = New System.Windows.Forms.Padding(2)
        Me.i114.Name = "i114"
        Me.i114.Size = New System.Drawing.Size(12, 12)
        Me.i114.TabIndex = 3
        '
        'A_12
        '
        Me.A_12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_12.Location = New System.Drawing.Point(401, 47)
        Me.A_12.Margin = New System.Windows.Forms.Padding(1)
        Me.A_12.Name = "A_12"
        Me.A_12.Size = New System.Drawing.Size(78, 26)
        Me.A_12.TabIndex = 22
        Me.A_12.Text = "Unit 12"
        Me.A_12.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 4
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.i121, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.i122, 1, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.i123, 2, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.i124, 3, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(400, 74)
        Me.TableLayoutPanel18.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel18.TabIndex = 23
        '
        'i121
        '
        Me.i121.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i121.Location = New System.Drawing.Point(2, 2)
        Me.i121.Margin = New System.Windows.Forms.Padding(2)
        Me.i121.Name = "i121"
        Me.i121.Size = New System.Drawing.Size(12, 12)
        Me.i121.TabIndex = 0
        '
        'i122
        '
        Me.i122.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i122.Location = New System.Drawing.Point(18, 2)
        Me.i122.Margin = New System.Windows.Forms.Padding(2)
        Me.i122.Name = "i122"
        Me.i122.Size = New System.Drawing.Size(12, 12)
        Me.i122.TabIndex = 1
        '
        'i123
        '
        Me.i123.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i123.Location = New System.Drawing.Point(34, 2)
        Me.i123.Margin = New System.Windows.Forms.Padding(2)
        Me.i123.Name = "i123"
        Me.i123.Size = New System.Drawing.Size(12, 12)
        Me.i123.TabIndex = 2
        '
        'i124
        '
        Me.i124.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i124.Location = New System.Drawing.Point(50, 2)
        Me.i124.Margin = New System.Windows.Forms.Padding(2)
        Me.i124.Name = "i124"
        Me.i124.Size = New System.Drawing.Size(12, 12)
        Me.i124.TabIndex = 3
        '
        'A_13
        '
        Me.A_13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_13.Location = New System.Drawing.Point(1, 93)
        Me.A_13.Margin = New System.Windows.Forms.Padding(1)
        Me.A_13.Name = "A_13"
        Me.A_13.Size = New System.Drawing.Size(78, 26)
        Me.A_13.TabIndex = 24
        Me.A_13.Text = "Unit 13"
        Me.A_13.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.ColumnCount = 4
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.i131, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.i132, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.i133, 2, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.i134, 3, 0)
        Me.TableLayoutPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(0, 120)
        Me.TableLayoutPanel19.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 1
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel19.TabIndex = 25
        '
        'i131
        '
        Me.i131.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i131.Location = New System.Drawing.Point(2, 2)
        Me.i131.Margin = New System.Windows.Forms.Padding(2)
        Me.i131.Name = "i131"
        Me.i131.Size = New System.Drawing.Size(12, 12)
        Me.i131.TabIndex = 0
        '
        'i132
        '
        Me.i132.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i132.Location = New System.Drawing.Point(18, 2)
        Me.i132.Margin = New System.Windows.Forms.Padding(2)
        Me.i132.Name = "i132"
        Me.i132.Size = New System.Drawing.Size(12, 12)
        Me.i132.TabIndex = 1
        '
        'i133
        '
        Me.i133.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i133.Location = New System.Drawing.Point(34, 2)
        Me.i133.Margin = New System.Windows.Forms.Padding(2)
        Me.i133.Name = "i133"
        Me.i133.Size = New System.Drawing.Size(12, 12)
        Me.i133.TabIndex = 2
        '
        'i134
        '
        Me.i134.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i134.Location = New System.Drawing.Point(50, 2)
        Me.i134.Margin = New System.Windows.Forms.Padding(2)
        Me.i134.Name = "i134"
        Me.i134.Size = New System.Drawing.Size(12, 12)
        Me.i134.TabIndex = 3
        '
        'A_14
        '
        Me.A_14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_14.Location = New System.Drawing.Point(81, 93)
        Me.A_14.Margin = New System.Windows.Forms.Padding(1)
        Me.A_14.Name = "A_14"
        Me.A_14.Size = New System.Drawing.Size(78, 26)
        Me.A_14.TabIndex = 26
        Me.A_14.Text = "Unit 14"
        Me.A_14.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 4
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.i141, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.i142, 1, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.i143, 2, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.i144, 3, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(80, 120)
        Me.TableLayoutPanel20.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 1
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel20.TabIndex = 27
        '
        'i141
        '
        Me.i141.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i141.Location = New System.Drawing.Point(2, 2)
        Me.i141.Margin = New System.Windows.Forms.Padding(2)
        Me.i141.Name = "i141"
        Me.i141.Size = New System.Drawing.Size(12, 12)
        Me.i141.TabIndex = 0
        '
        'i142
        '
        Me.i142.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i142.Location = New System.Drawing.Point(18, 2)
        Me.i142.Margin = New System.Windows.Forms.Padding(2)
        Me.i142.Name = "i142"
        Me.i142.Size = New System.Drawing.Size(12, 12)
        Me.i142.TabIndex = 1
        '
        'i143
        '
        Me.i143.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i143.Location = New System.Drawing.Point(34, 2)
        Me.i143.Margin = New System.Windows.Forms.Padding(2)
        Me.i143.Name = "i143"
        Me.i143.Size = New System.Drawing.Size(12, 12)
        Me.i143.TabIndex = 2
        '
        'i144
        '
        Me.i144.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i144.Location = New System.Drawing.Point(50, 2)
        Me.i144.Margin = New System.Windows.Forms.Padding(2)
        Me.i144.Name = "i144"
        Me.i144.Size = New System.Drawing.Size(12, 12)
        Me.i144.TabIndex = 3
        '
        'A_15
        '
        Me.A_15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_15.Location = New System.Drawing.Point(161, 93)
        Me.A_15.Margin = New System.Windows.Forms.Padding(1)
        Me.A_15.Name = "A_15"
        Me.A_15.Size = New System.Drawing.Size(78, 26)
        Me.A_15.TabIndex = 28
        Me.A_15.Text = "Unit 15"
        Me.A_15.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 4
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.i151, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.i152, 1, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.i153, 2, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.i154, 3, 0)
        Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(160, 120)
        Me.TableLayoutPanel21.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 1
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel21.TabIndex = 29
        '
        'i151
        '
        Me.i151.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i151.Location = New System.Drawing.Point(2, 2)
        Me.i151.Margin = New System.Windows.Forms.Padding(2)
        Me.i151.Name = "i151"
        Me.i151.Size = New System.Drawing.Size(12, 12)
        Me.i151.TabIndex = 0
        '
        'i152
        '
        Me.i152.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i152.Location = New System.Drawing.Point(18, 2)
        Me.i152.Margin = New System.Windows.Forms.Padding(2)
        Me.i152.Name = "i152"
        Me.i152.Size = New System.Drawing.Size(12, 12)
        Me.i152.TabIndex = 1
        '
        'i153
        '
        Me.i153.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i153.Location = New System.Drawing.Point(34, 2)
        Me.i153.Margin = New System.Windows.Forms.Padding(2)
        Me.i153.Name = "i153"
        Me.i153.Size = New System.Drawing.Size(12, 12)
        Me.i153.TabIndex = 2
        '
        'i154
        '
        Me.i154.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i154.Location = New System.Drawing.Point(50, 2)
        Me.i154.Margin = New System.Windows.Forms.Padding(2)
        Me.i154.Name = "i154"
        Me.i154.Size = New System.Drawing.Size(12, 12)
        Me.i154.TabIndex = 3
        '
        'A_16
        '
        Me.A_16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_16.Location = New System.Drawing.Point(241, 93)
        Me.A_16.Margin = New System.Windows.Forms.Padding(1)
        Me.A_16.Name = "A_16"
        Me.A_16.Size = New System.Drawing.Size(78, 26)
        Me.A_16.TabIndex = 30
        Me.A_16.Text = "Unit 16"
        Me.A_16.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.ColumnCount = 4
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.i161, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.i162, 1, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.i163, 2, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.i164, 3, 0)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(240, 120)
        Me.TableLayoutPanel22.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 1
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel22.TabIndex = 31
        '
        'i161
        '
        Me.i161.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i161.Location = New System.Drawing.Point(2, 2)
        Me.i161.Margin = New System.Windows.Forms.Padding(2)
        Me.i161.Name = "i161"
        Me.i161.Size = New System.Drawing.Size(12, 12)
        Me.i161.TabIndex = 0
        '
        'i162
        '
        Me.i162.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i162.Location = New System.Drawing.Point(18, 2)
        Me.i162.Margin = New System.Windows.Forms.Padding(2)
        Me.i162.Name = "i162"
        Me.i162.Size = New System.Drawing.Size(12, 12)
        Me.i162.TabIndex = 1
        '
        'i163
        '
        Me.i163.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i163.Location = New System.Drawing.Point(34, 2)
        Me.i163.Margin = New System.Windows.Forms.Padding(2)
        Me.i163.Name = "i163"
        Me.i163.Size = New System.Drawing.Size(12, 12)
        Me.i163.TabIndex = 2
        '
        'i164
        '
        Me.i164.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i164.Location = New System.Drawing.Point(50, 2)
        Me.i164.Margin = New System.Windows.Forms.Padding(2)
        Me.i164.Name = "i164"
        Me.i164.Size = New System.Drawing.Size(12, 12)
        Me.i164.TabIndex = 3
        '
        'A_17
        '
        Me.A_17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_17.Location = New System.Drawing.Point(321, 93)
        Me.A_17.Margin = New System.Windows.Forms.Padding(1)
        Me.A_17.Name = "A_17"
        Me.A_17.Size = New System.Drawing.Size(78, 26)
        Me.A_17.TabIndex = 32
        Me.A_17.Text = "Unit 17"
        Me.A_17.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 4
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.i171, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.i172, 1, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.i173, 2, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.i174, 3, 0)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(320, 120)
        Me.TableLayoutPanel23.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 1
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel23.TabIndex = 33
        '
        'i171
        '
        Me.i171.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i171.Location = New System.Drawing.Point(2, 2)
        Me.i171.Margin = New System.Windows.Forms.Padding(2)
        Me.i171.Name = "i171"
        Me.i171.Size = New System.Drawing.Size(12, 12)
        Me.i171.TabIndex = 0
        '
        'i172
        '
        Me.i172.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i172.Location = New System.Drawing.Point(18, 2)
        Me.i172.Margin = New System.Windows.Forms.Padding(2)
        Me.i172.Name = "i172"
        Me.i172.Size = New System.Drawing.Size(12, 12)
        Me.i172.TabIndex = 1
        '
        'i173
        '
        Me.i173.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i173.Location = New System.Drawing.Point(34, 2)
        Me.i173.Margin = New System.Windows.Forms.Padding(2)
        Me.i173.Name = "i173"
        Me.i173.Size = New System.Drawing.Size(12, 12)
        Me.i173.TabIndex = 2
        '
        'i174
        '
        Me.i174.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i174.Location = New System.Drawing.Point(50, 2)
        Me.i174.Margin = New System.Windows.Forms.Padding(2)
        Me.i174.Name = "i174"
        Me.i174.Size = New System.Drawing.Size(12, 12)
        Me.i174.TabIndex = 3
        '
        'A_18
        '
        Me.A_18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_18.Location = New System.Drawing.Point(401, 93)
        Me.A_18.Margin = New System.Windows.Forms.Padding(1)
        Me.A_18.Name = "A_18"
        Me.A_18.Size = New System.Drawing.Size(78, 26)
        Me.A_18.TabIndex = 34
        Me.A_18.Text = "Unit 18"
        Me.A_18.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 4
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.i181, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.i182, 1, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.i183, 2, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.i184, 3, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(400, 120)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel24.TabIndex = 35
        '
        'i181
        '
        Me.i181.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i181.Location = New System.Drawing.Point(2, 2)
        Me.i181.Margin = New System.Windows.Forms.Padding(2)
        Me.i181.Name = "i181"
        Me.i181.Size = New System.Drawing.Size(12, 12)
        Me.i181.TabIndex = 0
        '
        'i182
        '
        Me.i182.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i182.Location = New System.Drawing.Point(18, 2)
        Me.i182.Margin = New System.Windows.Forms.Padding(2)
        Me.i182.Name = "i182"
        Me.i182.Size = New System.Drawing.Size(12, 12)
        Me.i182.TabIndex = 1
        '
        'i183
        '
        Me.i183.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i183.Location = New System.Drawing.Point(34, 2)
        Me.i183.Margin = New System.Windows.Forms.Padding(2)
        Me.i183.Name = "i183"
        Me.i183.Size = New System.Drawing.Size(12, 12)
        Me.i183.TabIndex = 2
        '
        'i184
        '
        Me.i184.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i184.Location = New System.Drawing.Point(50, 2)
        Me.i184.Margin = New System.Windows.Forms.Padding(2)
        Me.i184.Name = "i184"
        Me.i184.Size = New System.Drawing.Size(12, 12)
        Me.i184.TabIndex = 3
        '
        'A_19
        '
        Me.A_19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_19.Location = New System.Drawing.Point(1, 139)
        Me.A_19.Margin = New System.Windows.Forms.Padding(1)
        Me.A_19.Name = "A_19"
        Me.A_19.Size = New System.Drawing.Size(78, 26)
        Me.A_19.TabIndex = 36
        Me.A_19.Text = "Unit 19"
        Me.A_19.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.ColumnCount = 4
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.i191, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.i192, 1, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.i193, 2, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.i194, 3, 0)
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(0, 166)
        Me.TableLayoutPanel25.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 1
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel25.TabIndex = 37
        '
        'i191
        '
        Me.i191.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i191.Location = New System.Drawing.Point(2, 2)
        Me.i191.Margin = New System.Windows.Forms.Padding(2)
        Me.i191.Name = "i191"
        Me.i191.Size = New System.Drawing.Size(12, 12)
        Me.i191.TabIndex = 0
        '
        'i192
        '
        Me.i192.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i192.Location = New System.Drawing.Point(18, 2)
        Me.i192.Margin = New System.Windows.Forms.Padding(2)
        Me.i192.Name = "i192"
        Me.i192.Size = New System.Drawing.Size(12, 12)
        Me.i192.TabIndex = 1
        '
        'i193
        '
        Me.i193.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i193.Location = New System.Drawing.Point(34, 2)
        Me.i193.Margin = New System.Windows.Forms.Padding(2)
        Me.i193.Name = "i193"
        Me.i193.Size = New System.Drawing.Size(12, 12)
        Me.i193.TabIndex = 2
        '
        'i194
        '
        Me.i194.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i194.Location = New System.Drawing.Point(50, 2)
        Me.i194.Margin = New System.Windows.Forms.Padding(2)
        Me.i194.Name = "i194"
        Me.i194.Size = New System.Drawing.Size(12, 12)
        Me.i194.TabIndex = 3
        '
        'A_20
        '
        Me.A_20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_20.Location = New System.Drawing.Point(81, 139)
        Me.A_20.Margin = New System.Windows.Forms.Padding(1)
        Me.A_20.Name = "A_20"
        Me.A_20.Size = New System.Drawing.Size(78, 26)
        Me.A_20.TabIndex = 38
        Me.A_20.Text = "Unit 20"
        Me.A_20.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.ColumnCount = 4
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.i201, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.i202, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.i203, 2, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.i204, 3, 0)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(80, 166)
        Me.TableLayoutPanel26.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 1
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel26.TabIndex = 39
        '
        'i201
        '
        Me.i201.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i201.Location = New System.Drawing.Point(2, 2)
        Me.i201.Margin = New System.Windows.Forms.Padding(2)
        Me.i201.Name = "i201"
        Me.i201.Size = New System.Drawing.Size(12, 12)
        Me.i201.TabIndex = 0
        '
        'i202
        '
        Me.i202.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i202.Location = New System.Drawing.Point(18, 2)
        Me.i202.Margin = New System.Windows.Forms.Padding(2)
        Me.i202.Name = "i202"
        Me.i202.Size = New System.Drawing.Size(12, 12)
        Me.i202.TabIndex = 1
        '
        'i203
        '
        Me.i203.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i203.Location = New System.Drawing.Point(34, 2)
        Me.i203.Margin = New System.Windows.Forms.Padding(2)
        Me.i203.Name = "i203"
        Me.i203.Size = New System.Drawing.Size(12, 12)
        Me.i203.TabIndex = 2
        '
        'i204
        '
        Me.i204.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i204.Location = New System.Drawing.Point(50, 2)
        Me.i204.Margin = New System.Windows.Forms.Padding(2)
        Me.i204.Name = "i204"
        Me.i204.Size = New System.Drawing.Size(12, 12)
        Me.i204.TabIndex = 3
        '
        'A_21
        '
        Me.A_21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_21.Location = New System.Drawing.Point(161, 139)
        Me.A_21.Margin = New System.Windows.Forms.Padding(1)
        Me.A_21.Name = "A_21"
        Me.A_21.Size = New System.Drawing.Size(78, 26)
        Me.A_21.TabIndex = 40
        Me.A_21.Text = "Unit 21"
        Me.A_21.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.ColumnCount = 4
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.i211, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.i212, 1, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.i213, 2, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.i214, 3, 0)
        Me.TableLayoutPanel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(160, 166)
        Me.TableLayoutPanel27.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 1
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel27.TabIndex = 41
        '
        'i211
        '
        Me.i211.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i211.Location = New System.Drawing.Point(2, 2)
        Me.i211.Margin = New System.Windows.Forms.Padding(2)
        Me.i211.Name = "i211"
        Me.i211.Size = New System.Drawing.Size(12, 12)
        Me.i211.TabIndex = 0
        '
        'i212
        '
        Me.i212.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i212.Location = New System.Drawing.Point(18, 2)
        Me.i212.Margin = New System.Windows.Forms.Padding(2)
        Me.i212.Name = "i212"
        Me.i212.Size = New System.Drawing.Size(12, 12)
        Me.i212.TabIndex = 1
        '
        'i213
        '
        Me.i213.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i213.Location = New System.Drawing.Point(34, 2)
        Me.i213.Margin = New System.Windows.Forms.Padding(2)
        Me.i213.Name = "i213"
        Me.i213.Size = New System.Drawing.Size(12, 12)
        Me.i213.TabIndex = 2
        '
        'i214
        '
        Me.i214.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i214.Location = New System.Drawing.Point(50, 2)
        Me.i214.Margin = New System.Windows.Forms.Padding(2)
        Me.i214.Name = "i214"
        Me.i214.Size = New System.Drawing.Size(12, 12)
        Me.i214.TabIndex = 3
        '
        'A_22
        '
        Me.A_22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_22.Location = New System.Drawing.Point(241, 139)
        Me.A_22.Margin = New System.Windows.Forms.Padding(1)
        Me.A_22.Name = "A_22"
        Me.A_22.Size = New System.Drawing.Size(78, 26)
        Me.A_22.TabIndex = 42
        Me.A_22.Text = "Unit 22"
        Me.A_22.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.ColumnCount = 4
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.i221, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.i222, 1, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.i223, 2, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.i224, 3, 0)
        Me.TableLayoutPanel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(240, 166)
        Me.TableLayoutPanel28.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 1
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel28.TabIndex = 43
        '
        'i221
        '
        Me.i221.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i221.Location = New System.Drawing.Point(2, 2)
        Me.i221.Margin = New System.Windows.Forms.Padding(2)
        Me.i221.Name = "i221"
        Me.i221.Size = New System.Drawing.Size(12, 12)
        Me.i221.TabIndex = 0
        '
        'i222
        '
        Me.i222.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i222.Location = New System.Drawing.Point(18, 2)
        Me.i222.Margin = New System.Windows.Forms.Padding(2)
        Me.i222.Name = "i222"
        Me.i222.Size = New System.Drawing.Size(12, 12)
        Me.i222.TabIndex = 1
        '
        'i223
        '
        Me.i223.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i223.Location = New System.Drawing.Point(34, 2)
        Me.i223.Margin = New System.Windows.Forms.Padding(2)
        Me.i223.Name = "i223"
        Me.i223.Size = New System.Drawing.Size(12, 12)
        Me.i223.TabIndex = 2
        '
        'i224
        '
        Me.i224.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i224.Location = New System.Drawing.Point(50, 2)
        Me.i224.Margin = New System.Windows.Forms.Padding(2)
        Me.i224.Name = "i224"
        Me.i224.Size = New System.Drawing.Size(12, 12)
        Me.i224.TabIndex = 3
        '
        'A_23
        '
        Me.A_23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_23.Location = New System.Drawing.Point(321, 139)
        Me.A_23.Margin = New System.Windows.Forms.Padding(1)
        Me.A_23.Name = "A_23"
        Me.A_23.Size = New System.Drawing.Size(78, 26)
        Me.A_23.TabIndex = 44
        Me.A_23.Text = "Unit 23"
        Me.A_23.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 4
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.i231, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.i232, 1, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.i233, 2, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.i234, 3, 0)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(320, 166)
        Me.TableLayoutPanel29.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 1
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel29.TabIndex = 45
        '
        'i231
        '
        Me.i231.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i231.Location = New System.Drawing.Point(2, 2)
        Me.i231.Margin = New System.Windows.Forms.Padding(2)
        Me.i231.Name = "i231"
        Me.i231.Size = New System.Drawing.Size(12, 12)
        Me.i231.TabIndex = 0
        '
        'i232
        '
        Me.i232.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i232.Location = New System.Drawing.Point(18, 2)
        Me.i232.Margin = New System.Windows.Forms.Padding(2)
        Me.i232.Name = "i232"
        Me.i232.Size = New System.Drawing.Size(12, 12)
        Me.i232.TabIndex = 1
        '
        'i233
        '
        Me.i233.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i233.Location = New System.Drawing.Point(34, 2)
        Me.i233.Margin = New System.Windows.Forms.Padding(2)
        Me.i233.Name = "i233"
        Me.i233.Size = New System.Drawing.Size(12, 12)
        Me.i233.TabIndex = 2
        '
        'i234
        '
        Me.i234.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i234.Location = New System.Drawing.Point(50, 2)
        Me.i234.Margin = New System.Windows.Forms.Padding(2)
        Me.i234.Name = "i234"
        Me.i234.Size = New System.Drawing.Size(12, 12)
        Me.i234.TabIndex = 3
        '
        'A_24
        '
        Me.A_24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_24.Location = New System.Drawing.Point(401, 139)
        Me.A_24.Margin = New System.Windows.Forms.Padding(1)
        Me.A_24.Name = "A_24"
        Me.A_24.Size = New System.Drawing.Size(78, 26)
        Me.A_24.TabIndex = 46
        Me.A_24.Text = "Unit 24"
        Me.A_24.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.ColumnCount = 4
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.i241, 0, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.i242, 1, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.i243, 2, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.i244, 3, 0)
        Me.TableLayoutPanel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(400, 166)
        Me.TableLayoutPanel30.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 1
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(80, 18)
        Me.TableLayoutPanel30.TabIndex = 47
        '
        'i241
        '
        Me.i241.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i241.Location = New System.Drawing.Point(2, 2)
        Me.i241.Margin = New System.Windows.Forms.Padding(2)
        Me.i241.Name = "i241"
        Me.i241.Size = New System.Drawing.Size(12, 12)
        Me.i241.TabIndex = 0
        '
        'i242
        '
        Me.i242.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i242.Location = New System.Drawing.Point(18, 2)
        Me.i242.Margin = New System.Windows.Forms.Padding(2)
        Me.i242.Name = "i242"
        Me.i242.Size = New System.Drawing.Size(12, 12)
        Me.i242.TabIndex = 1
        '
        'i243
        '
        Me.i243.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i243.Location = New System.Drawing.Point(34, 2)
        Me.i243.Margin = New System.Windows.Forms.Padding(2)
        Me.i243.Name = "i243"
        Me.i243.Size = New System.Drawing.Size(12, 12)
        Me.i243.TabIndex = 2
        '
        'i244
        '
        Me.i244.BackColor = System.Drawing.SystemColors.ControlLight
        Me.i244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i244.Location = New System.Drawing.Point(50, 2)
        Me.i244.Margin = New System.Windows.Forms.Padding(2)
        Me.i244.Name = "i244"
        Me.i244.Size = New System.Drawing.Size(12, 12)
        Me.i244.TabIndex = 3
        '
        'Legende1
        '
        Me.Legende1.BackColor = System.Drawing.Color.Red
        Me.Legende1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Legende1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Legende1.Location = New System.Drawing.Point(1, 185)
        Me.Legende1.Margin = New System.Windows.Forms.Padding(1)
        Me.Legende1.Name = "Legende1"
        Me.Legende1.Size = New System.Drawing.Size(78, 22)
        Me.Legende1.TabIndex = 48
        Me.Legende1.Text = "Fehler"
        Me.Legende1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legende2
        '
        Me.Legende2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Legende2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Legende2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Legende2.Location = New System.Drawing.Point(81, 185)
        Me.Legende2.Margin = New System.Windows.Forms.Padding(1)
        Me.Legende2.Name = "Legende2"
        Me.Legende2.Size = New System.Drawing.Size(78, 22)
        Me.Legende2.TabIndex = 49
        Me.Legende2.Text = "Aus"
        Me.Legende2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legende3
        '
        Me.Legende3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Legende3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Legende3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Legende3.ForeColor = System.Drawing.Color.White
        Me.Legende3.Location = New System.Drawing.Point(161, 185)
        Me.Legende3.Margin = New System.Windows.Forms.Padding(1)
        Me.Legende3.Name = "Legende3"
        Me.Legende3.Size = New System.Drawing.Size(78, 22)
        Me.Legende3.TabIndex = 50
        Me.Legende3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legende4
        '
        Me.Legende4.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Legende4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Legende4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Legende4.ForeColor = System.Drawing.Color.White
        Me.Legende4.Location = New System.Drawing.Point(241, 185)
        Me.Legende4.Margin = New System.Windows.Forms.Padding(1)
        Me.Legende4.Name = "Legende4"
        Me.Legende4.Size = New System.Drawing.Size(78, 22)
        Me.Legende4.TabIndex = 51
        Me.Legende4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legende5
        '
        Me.Legende5.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.Legende5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Legende5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Legende5.Location = New System.Drawing.Point(321, 185)
        Me.Legende5.Margin = New System.Windows.Forms.Padding(1)
        Me.Legende5.Name = "Legende5"
        Me.Legende5.Size = New System.Drawing.Size(78, 22)
        Me.Legende5.TabIndex = 52
        Me.Legende5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legende6
        '
        Me.Legende6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Legende6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Legende6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Legende6.Location = New System.Drawing.Point(401, 185)
        Me.Legende6.Margin = New System.Windows.Forms.Padding(1)
        Me.Legende6.Name = "Legende6"
        Me.Legende6.Size = New System.Drawing.Size(78, 22)
        Me.Legende6.TabIndex = 53
        Me.Legende6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel3, 2)
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox2, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button1, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 634)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(488, 28)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Auftrag / Stromprogramm"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(137, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(135, 20)
        Me.TextBox1.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Location = New System.Drawing.Point(278, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(135, 20)
        Me.TextBox2.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button1.AutoSize = True
        Me.Button1.Location = New System.Drawing.Point(419, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Suchen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.CB_Diagramm_Zeitraum)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.ProgressBar1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(503, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(694, 29)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Zeitraum"
        '
        'CB_Diagramm_Zeitraum
        '
        Me.CB_Diagramm_Zeitraum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Diagramm_Zeitraum.FormattingEnabled = True
        Me.CB_Diagramm_Zeitraum.Items.AddRange(New Object() {"1 Stunde", "1 Tag", "7 Tage", "1 Monat", "3 Monate", "1 Jahr"})
        Me.CB_Diagramm_Zeitraum.Location = New System.Drawing.Point(58, 3)
        Me.CB_Diagramm_Zeitraum.Name = "CB_Diagramm_Zeitraum"
        Me.CB_Diagramm_Zeitraum.Size = New System.Drawing.Size(121, 21)
        Me.CB_Diagramm_Zeitraum.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(185, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Daten laden"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ProgressBar1.Location = New System.Drawing.Point(253, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 21)
        Me.ProgressBar1.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.y1_label, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TrackBar2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Chart1, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(503, 38)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(694, 377)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'y1_label
        '
        Me.y1_label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.y1_label.Location = New System.Drawing.Point(3, 0)
        Me.y1_label.Name = "y1_label"
        Me.y1_label.Size = New System.Drawing.Size(54, 20)
        Me.y1_label.TabIndex = 0
        Me.y1_label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar2
        '
        Me.TrackBar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TrackBar2.Location = New System.Drawing.Point(7, 23)
        Me.TrackBar2.Maximum = 10
        Me.TrackBar2.Minimum = 0
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar2.Size = New System.Drawing.Size(45, 340)
        Me.TrackBar2.TabIndex = 1
        Me.TrackBar2.Value = 10
        '
        'Chart1
        '
        Me.TableLayoutPanel4.SetRowSpan(Me.Chart1, 2)
        StripLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(65, Byte), Integer))
        StripLine1.Interval = 10.0R
        StripLine1.StripWidth = 5.0R
        ChartArea1.AxisX2.StripLines.Add(StripLine1)
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(63, 3)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.IsXValueIndexed = True
        Series1.Legend = "Legend1"
        Series1.Name = "I-1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.IsXValueIndexed = True
        Series2.Legend = "Legend1"
        Series2.Name = "I-2"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.IsXValueIndexed = True
        Series3.Legend = "Legend1"
        Series3.Name = "I-3"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.IsXValueIndexed = True
        Series4.Legend = "Legend1"
        Series4.Name = "I-4"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Color = System.Drawing.Color.Transparent
        Series5.IsVisibleInLegend = False
        Series5.Legend = "Legend1"
        Series5.Name = "Legende"
        Series5.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.IsXValueIndexed = True
        Series6.Legend = "Legend1"
        Series6.Name = "NC"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Series.Add(Series5)
        Me.Chart1.Series.Add(Series6)
        Me.Chart1.Size = New System.Drawing.Size(628, 370)
        Me.Chart1.TabIndex = 2
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Y2_label, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TrackBar3, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Chart2, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(503, 421)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(694, 376)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'Y2_label
        '
        Me.Y2_label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Y2_label.Location = New System.Drawing.Point(3, 0)
        Me.Y2_label.Name = "Y2_label"
        Me.Y2_label.Size = New System.Drawing.Size(54, 20)
        Me.Y2_label.TabIndex = 0
        Me.Y2_label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar3
        '
        Me.TrackBar3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TrackBar3.Location = New System.Drawing.Point(7, 23)
        Me.TrackBar3.Maximum = 10
        Me.TrackBar3.Minimum = 0
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar3.Size = New System.Drawing.Size(45, 340)
        Me.TrackBar3.TabIndex = 1
        Me.TrackBar3.Value = 10
        '
        'Chart2
        '
        Me.TableLayoutPanel5.SetRowSpan(Me.Chart2, 2)
        StripLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(65, Byte), Integer))
        StripLine2.Interval = 10.0R
        StripLine2.StripWidth = 5.0R
        ChartArea2.AxisX2.StripLines.Add(StripLine2)
        ChartArea2.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(63, 3)
        Me.Chart2.Name = "Chart2"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.IsXValueIndexed = True
        Series7.Legend = "Legend1"
        Series7.Name = "V-1"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.IsXValueIndexed = True
        Series8.Legend = "Legend1"
        Series8.Name = "V-2"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.IsXValueIndexed = True
        Series9.Legend = "Legend1"
        Series9.Name = "V-3"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.IsXValueIndexed = True
        Series10.Legend = "Legend1"
        Series10.Name = "V-4"
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Color = System.Drawing.Color.Transparent
        Series11.IsVisibleInLegend = False
        Series11.Legend = "Legend1"
        Series11.Name = "Legende"
        Series11.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.IsXValueIndexed = True
        Series12.Legend = "Legend1"
        Series12.Name = "NC"
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.IsXValueIndexed = True
        Series13.Legend = "Legend1"
        Series13.Name = "LB1"
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.IsXValueIndexed = True
        Series14.Legend = "Legend1"
        Series14.Name = "LB2"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.IsXValueIndexed = True
        Series15.Legend = "Legend1"
        Series15.Name = "LB3"
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16.IsXValueIndexed = True
        Series16.Legend = "Legend1"
        Series16.Name = "LB4"
        Me.Chart2.Series.Add(Series7)
        Me.Chart2.Series.Add(Series8)
        Me.Chart2.Series.Add(Series9)
        Me.Chart2.Series.Add(Series10)
        Me.Chart2.Series.Add(Series11)
        Me.Chart2.Series.Add(Series12)
        Me.Chart2.Series.Add(Series13)
        Me.Chart2.Series.Add(Series14)
        Me.Chart2.Series.Add(Series15)
        Me.Chart2.Series.Add(Series16)
        Me.Chart2.Size = New System.Drawing.Size(628, 370)
        Me.Chart2.TabIndex = 2
        '
        'Diagramme1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Diagramme1"
        Me.Size = New System.Drawing.Size(1200, 800)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.TableLayoutPanel30.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Public WithEvents GroupBox6 As GroupBox
    Public WithEvents GroupBox2 As GroupBox
    Public WithEvents Strom_Kanal1 As TextBox
    Public WithEvents Strom_Kanal3 As TextBox
    Public WithEvents Strom_Kanal2 As TextBox
    Public WithEvents zeit_kanal_4 As TextBox
    Public WithEvents zeit_kanal_3 As TextBox
    Public WithEvents zeit_kanal_2 As TextBox
    Public WithEvents zeit_kanal_1 As TextBox
    Public WithEvents Label2 As Label
    Public WithEvents Strom_Kanal4 As TextBox
    Public WithEvents Spannung_Kanal4 As TextBox
    Public WithEvents Spannung_Kanal3 As TextBox
    Public WithEvents Spannung_Kanal2 As TextBox
    Public WithEvents Spannung_Kanal1 As TextBox
    Public WithEvents Label_Kanal3 As Label
    Public WithEvents Label_Kanal4 As Label
    Public WithEvents Label_Kanal1 As Label
    Public WithEvents Label57 As Label
    Public WithEvents Label58 As Label
    Public WithEvents Label_AH_Zaehler4 As Label
    Public WithEvents Label_AHZ_4 As Label
    Public WithEvents Label_AH_Zaehler1 As Label
    Public WithEvents Label_AH_Zaehler2 As Label
    Public WithEvents Label_AH_Zaehler3 As Label
    Public WithEvents Label_ahz_1 As Label
    Public WithEvents Label_ahz_2 As Label
    Public WithEvents Label_ahz_3 As Label
    Public WithEvents GroupBox5 As GroupBox
    Public WithEvents Spannungslimit As TextBox
    Public WithEvents Label_Schaltregler As Label
    Public WithEvents Label_Stromausfall As Label
    Public WithEvents Label_Temperatur As Label
    Public WithEvents Temperatur As Label
    Public WithEvents Button_Spannungslimit As Button
    Public WithEvents Schutzpotenzial As Label
    Public WithEvents Label_Beeper As Label
    Public WithEvents Steuerung As Label
    Public WithEvents Button_Steuerung As Button
    Public WithEvents Label_Spannungslimit As Label
    Public WithEvents Beeper_Status As Label
    Public WithEvents Button_Schutzpotenzial As Button
    Public WithEvents Button_Beeper As Button
    Public WithEvents Label_Schutzpotenzial As Label
    Public WithEvents stromausfall As Label
    Public WithEvents Schaltregler As Label
    Public WithEvents Label_Steuerung As Label
    Public WithEvents Chart2 As Chart
    Public WithEvents Chart1 As Chart
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Public WithEvents CB_Diagramm_Zeitraum As ComboBox
    Public WithEvents Label1 As Label
    Public WithEvents Label3 As Label
    Public WithEvents ProgressBar1 As ProgressBar
    Public WithEvents Kanalzustand4 As TextBox
    Public WithEvents Kanalzustand3 As TextBox
    Public WithEvents Kanalzustand2 As TextBox
    Public WithEvents Kanalzustand1 As TextBox
    Public WithEvents GroupBox1 As GroupBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Public WithEvents y1_label As Label
    Public WithEvents Y2_label As Label
    Public WithEvents TrackBar3 As TrackBar
    Public WithEvents TrackBar2 As TrackBar
    Public WithEvents Legende2 As Label
    Public WithEvents Legende3 As Label
    Public WithEvents Legende1 As Label
End Class

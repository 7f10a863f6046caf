<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Diagramme
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Reset_AHZ_4 = New System.Windows.Forms.Button()
        Me.Label_AH_Zaehler4 = New System.Windows.Forms.Label()
        Me.Label_AHZ_4 = New System.Windows.Forms.Label()
        Me.AH_warnmeldung = New System.Windows.Forms.Label()
        Me.Label_AH_Zaehler1 = New System.Windows.Forms.Label()
        Me.Label_AH_Zaehler2 = New System.Windows.Forms.Label()
        Me.Reset_AHZ_1 = New System.Windows.Forms.Button()
        Me.Label_AH_Zaehler3 = New System.Windows.Forms.Label()
        Me.Label_ahz_1 = New System.Windows.Forms.Label()
        Me.Label_ahz_2 = New System.Windows.Forms.Label()
        Me.Label_ahz_3 = New System.Windows.Forms.Label()
        Me.Reset_AHZ_2 = New System.Windows.Forms.Button()
        Me.Reset_AHZ_3 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Seriennummer_label = New System.Windows.Forms.Label()
        Me.zeit_kanal_4 = New System.Windows.Forms.TextBox()
        Me.zeit_kanal_3 = New System.Windows.Forms.TextBox()
        Me.zeit_kanal_2 = New System.Windows.Forms.TextBox()
        Me.zeit_kanal_1 = New System.Windows.Forms.TextBox()
        Me.set_zeit_kanal4 = New System.Windows.Forms.Button()
        Me.set_zeit_kanal3 = New System.Windows.Forms.Button()
        Me.set_zeit_kanal2 = New System.Windows.Forms.Button()
        Me.set_zeit_kanal1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.set_strom4 = New System.Windows.Forms.Button()
        Me.set_strom3 = New System.Windows.Forms.Button()
        Me.set_strom2 = New System.Windows.Forms.Button()
        Me.set_strom1 = New System.Windows.Forms.Button()
        Me.Strom_Kanal4 = New System.Windows.Forms.TextBox()
        Me.Strom_Kanal3 = New System.Windows.Forms.TextBox()
        Me.Strom_Kanal2 = New System.Windows.Forms.TextBox()
        Me.Strom_Kanal1 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal4 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal3 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal2 = New System.Windows.Forms.TextBox()
        Me.Spannung_Kanal1 = New System.Windows.Forms.TextBox()
        Me.Label_Kanal3 = New System.Windows.Forms.Label()
        Me.Label_Kanal2 = New System.Windows.Forms.Label()
        Me.Label_Kanal4 = New System.Windows.Forms.Label()
        Me.Label_Kanal1 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Typ_KSQ = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.66667!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 39.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.75!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1200, 800)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Reset_AHZ_4)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler4)
        Me.GroupBox2.Controls.Add(Me.Label_AHZ_4)
        Me.GroupBox2.Controls.Add(Me.AH_warnmeldung)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler1)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler2)
        Me.GroupBox2.Controls.Add(Me.Reset_AHZ_1)
        Me.GroupBox2.Controls.Add(Me.Label_AH_Zaehler3)
        Me.GroupBox2.Controls.Add(Me.Label_ahz_1)
        Me.GroupBox2.Controls.Add(Me.Label_ahz_2)
        Me.GroupBox2.Controls.Add(Me.Label_ahz_3)
        Me.GroupBox2.Controls.Add(Me.Reset_AHZ_2)
        Me.GroupBox2.Controls.Add(Me.Reset_AHZ_3)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 317)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(437, 187)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ah-Zähler"
        '
        'Reset_AHZ_4
        '
        Me.Reset_AHZ_4.AutoSize = True
        Me.Reset_AHZ_4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Reset_AHZ_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_AHZ_4.Location = New System.Drawing.Point(243, 124)
        Me.Reset_AHZ_4.Name = "Reset_AHZ_4"
        Me.Reset_AHZ_4.Size = New System.Drawing.Size(45, 23)
        Me.Reset_AHZ_4.TabIndex = 57
        Me.Reset_AHZ_4.Text = "Reset"
        Me.Reset_AHZ_4.UseVisualStyleBackColor = True
        '
        'Label_AH_Zaehler4
        '
        Me.Label_AH_Zaehler4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler4.Location = New System.Drawing.Point(6, 124)
        Me.Label_AH_Zaehler4.Name = "Label_AH_Zaehler4"
        Me.Label_AH_Zaehler4.Size = New System.Drawing.Size(121, 30)
        Me.Label_AH_Zaehler4.TabIndex = 56
        Me.Label_AH_Zaehler4.Text = "Ah-Zähler 4"
        '
        'Label_AHZ_4
        '
        Me.Label_AHZ_4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_AHZ_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AHZ_4.Location = New System.Drawing.Point(133, 124)
        Me.Label_AHZ_4.Name = "Label_AHZ_4"
        Me.Label_AHZ_4.Size = New System.Drawing.Size(84, 20)
        Me.Label_AHZ_4.TabIndex = 55
        Me.Label_AHZ_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'AH_warnmeldung
        '
        Me.AH_warnmeldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH_warnmeldung.ForeColor = System.Drawing.Color.Black
        Me.AH_warnmeldung.Location = New System.Drawing.Point(6, 154)
        Me.AH_warnmeldung.Name = "AH_warnmeldung"
        Me.AH_warnmeldung.Size = New System.Drawing.Size(226, 30)
        Me.AH_warnmeldung.TabIndex = 49
        Me.AH_warnmeldung.Text = "Ah-Interval Warnmeldung"
        '
        'Label_AH_Zaehler1
        '
        Me.Label_AH_Zaehler1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler1.Location = New System.Drawing.Point(7, 34)
        Me.Label_AH_Zaehler1.Name = "Label_AH_Zaehler1"
        Me.Label_AH_Zaehler1.Size = New System.Drawing.Size(121, 30)
        Me.Label_AH_Zaehler1.TabIndex = 3
        Me.Label_AH_Zaehler1.Text = "Ah-Zähler 1"
        '
        'Label_AH_Zaehler2
        '
        Me.Label_AH_Zaehler2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler2.Location = New System.Drawing.Point(6, 64)
        Me.Label_AH_Zaehler2.Name = "Label_AH_Zaehler2"
        Me.Label_AH_Zaehler2.Size = New System.Drawing.Size(121, 30)
        Me.Label_AH_Zaehler2.TabIndex = 4
        Me.Label_AH_Zaehler2.Text = "Ah-Zähler 2"
        '
        'Reset_AHZ_1
        '
        Me.Reset_AHZ_1.AutoSize = True
        Me.Reset_AHZ_1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Reset_AHZ_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_AHZ_1.Location = New System.Drawing.Point(243, 34)
        Me.Reset_AHZ_1.Name = "Reset_AHZ_1"
        Me.Reset_AHZ_1.Size = New System.Drawing.Size(45, 23)
        Me.Reset_AHZ_1.TabIndex = 2
        Me.Reset_AHZ_1.Text = "Reset"
        Me.Reset_AHZ_1.UseVisualStyleBackColor = True
        '
        'Label_AH_Zaehler3
        '
        Me.Label_AH_Zaehler3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AH_Zaehler3.Location = New System.Drawing.Point(7, 94)
        Me.Label_AH_Zaehler3.Name = "Label_AH_Zaehler3"
        Me.Label_AH_Zaehler3.Size = New System.Drawing.Size(121, 30)
        Me.Label_AH_Zaehler3.TabIndex = 5
        Me.Label_AH_Zaehler3.Text = "Ah-Zähler 3"
        '
        'Label_ahz_1
        '
        Me.Label_ahz_1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_ahz_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ahz_1.Location = New System.Drawing.Point(134, 34)
        Me.Label_ahz_1.Name = "Label_ahz_1"
        Me.Label_ahz_1.Size = New System.Drawing.Size(84, 20)
        Me.Label_ahz_1.TabIndex = 8
        Me.Label_ahz_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_ahz_2
        '
        Me.Label_ahz_2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_ahz_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ahz_2.Location = New System.Drawing.Point(133, 64)
        Me.Label_ahz_2.Name = "Label_ahz_2"
        Me.Label_ahz_2.Size = New System.Drawing.Size(84, 20)
        Me.Label_ahz_2.TabIndex = 6
        Me.Label_ahz_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_ahz_3
        '
        Me.Label_ahz_3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_ahz_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ahz_3.Location = New System.Drawing.Point(133, 94)
        Me.Label_ahz_3.Name = "Label_ahz_3"
        Me.Label_ahz_3.Size = New System.Drawing.Size(84, 20)
        Me.Label_ahz_3.TabIndex = 7
        Me.Label_ahz_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Reset_AHZ_2
        '
        Me.Reset_AHZ_2.AutoSize = True
        Me.Reset_AHZ_2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Reset_AHZ_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_AHZ_2.Location = New System.Drawing.Point(243, 64)
        Me.Reset_AHZ_2.Name = "Reset_AHZ_2"
        Me.Reset_AHZ_2.Size = New System.Drawing.Size(45, 23)
        Me.Reset_AHZ_2.TabIndex = 9
        Me.Reset_AHZ_2.Text = "Reset"
        Me.Reset_AHZ_2.UseVisualStyleBackColor = True
        '
        'Reset_AHZ_3
        '
        Me.Reset_AHZ_3.AutoSize = True
        Me.Reset_AHZ_3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Reset_AHZ_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_AHZ_3.Location = New System.Drawing.Point(243, 94)
        Me.Reset_AHZ_3.Name = "Reset_AHZ_3"
        Me.Reset_AHZ_3.Size = New System.Drawing.Size(45, 23)
        Me.Reset_AHZ_3.TabIndex = 1
        Me.Reset_AHZ_3.Text = "Reset"
        Me.Reset_AHZ_3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Seriennummer_label)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_4)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_3)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_2)
        Me.GroupBox6.Controls.Add(Me.zeit_kanal_1)
        Me.GroupBox6.Controls.Add(Me.set_zeit_kanal4)
        Me.GroupBox6.Controls.Add(Me.set_zeit_kanal3)
        Me.GroupBox6.Controls.Add(Me.set_zeit_kanal2)
        Me.GroupBox6.Controls.Add(Me.set_zeit_kanal1)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.set_strom4)
        Me.GroupBox6.Controls.Add(Me.set_strom3)
        Me.GroupBox6.Controls.Add(Me.set_strom2)
        Me.GroupBox6.Controls.Add(Me.set_strom1)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal4)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal3)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal2)
        Me.GroupBox6.Controls.Add(Me.Strom_Kanal1)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal4)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal3)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal2)
        Me.GroupBox6.Controls.Add(Me.Spannung_Kanal1)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal3)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal2)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal4)
        Me.GroupBox6.Controls.Add(Me.Label_Kanal1)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.Typ_KSQ)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(437, 211)
        Me.GroupBox6.TabIndex = 35
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "KSQ-Aktuell"
        '
        'Seriennummer_label
        '
        Me.Seriennummer_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seriennummer_label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Seriennummer_label.Location = New System.Drawing.Point(140, 26)
        Me.Seriennummer_label.Name = "Seriennummer_label"
        Me.Seriennummer_label.Size = New System.Drawing.Size(218, 30)
        Me.Seriennummer_label.TabIndex = 58
        Me.Seriennummer_label.Text = "Nr."
        '
        'zeit_kanal_4
        '
        Me.zeit_kanal_4.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_4.Location = New System.Drawing.Point(284, 167)
        Me.zeit_kanal_4.Name = "zeit_kanal_4"
        Me.zeit_kanal_4.Size = New System.Drawing.Size(74, 19)
        Me.zeit_kanal_4.TabIndex = 57
        Me.zeit_kanal_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zeit_kanal_3
        '
        Me.zeit_kanal_3.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_3.Location = New System.Drawing.Point(284, 137)
        Me.zeit_kanal_3.Name = "zeit_kanal_3"
        Me.zeit_kanal_3.Size = New System.Drawing.Size(74, 19)
        Me.zeit_kanal_3.TabIndex = 56
        Me.zeit_kanal_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zeit_kanal_2
        '
        Me.zeit_kanal_2.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_2.Location = New System.Drawing.Point(284, 107)
        Me.zeit_kanal_2.Name = "zeit_kanal_2"
        Me.zeit_kanal_2.Size = New System.Drawing.Size(74, 19)
        Me.zeit_kanal_2.TabIndex = 55
        Me.zeit_kanal_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zeit_kanal_1
        '
        Me.zeit_kanal_1.BackColor = System.Drawing.Color.LemonChiffon
        Me.zeit_kanal_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.zeit_kanal_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit_kanal_1.Location = New System.Drawing.Point(255, 75)
        Me.zeit_kanal_1.Name = "zeit_kanal_1"
        Me.zeit_kanal_1.Size = New System.Drawing.Size(74, 19)
        Me.zeit_kanal_1.TabIndex = 54
        Me.zeit_kanal_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'set_zeit_kanal4
        '
        Me.set_zeit_kanal4.AutoSize = True
        Me.set_zeit_kanal4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_zeit_kanal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_zeit_kanal4.Location = New System.Drawing.Point(364, 161)
        Me.set_zeit_kanal4.Name = "set_zeit_kanal4"
        Me.set_zeit_kanal4.Size = New System.Drawing.Size(33, 23)
        Me.set_zeit_kanal4.TabIndex = 52
        Me.set_zeit_kanal4.Text = "Set"
        Me.set_zeit_kanal4.UseVisualStyleBackColor = True
        '
        'set_zeit_kanal3
        '
        Me.set_zeit_kanal3.AutoSize = True
        Me.set_zeit_kanal3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_zeit_kanal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_zeit_kanal3.Location = New System.Drawing.Point(364, 130)
        Me.set_zeit_kanal3.Name = "set_zeit_kanal3"
        Me.set_zeit_kanal3.Size = New System.Drawing.Size(33, 23)
        Me.set_zeit_kanal3.TabIndex = 49
        Me.set_zeit_kanal3.Text = "Set"
        Me.set_zeit_kanal3.UseVisualStyleBackColor = True
        '
        'set_zeit_kanal2
        '
        Me.set_zeit_kanal2.AutoSize = True
        Me.set_zeit_kanal2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_zeit_kanal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_zeit_kanal2.Location = New System.Drawing.Point(364, 103)
        Me.set_zeit_kanal2.Name = "set_zeit_kanal2"
        Me.set_zeit_kanal2.Size = New System.Drawing.Size(33, 23)
        Me.set_zeit_kanal2.TabIndex = 51
        Me.set_zeit_kanal2.Text = "Set"
        Me.set_zeit_kanal2.UseVisualStyleBackColor = True
        '
        'set_zeit_kanal1
        '
        Me.set_zeit_kanal1.AutoSize = True
        Me.set_zeit_kanal1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_zeit_kanal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_zeit_kanal1.Location = New System.Drawing.Point(364, 75)
        Me.set_zeit_kanal1.Name = "set_zeit_kanal1"
        Me.set_zeit_kanal1.Size = New System.Drawing.Size(33, 23)
        Me.set_zeit_kanal1.TabIndex = 50
        Me.set_zeit_kanal1.Text = "Set"
        Me.set_zeit_kanal1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(280, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 30)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Zeit"
        '
        'set_strom4
        '
        Me.set_strom4.AutoSize = True
        Me.set_strom4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_strom4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_strom4.Location = New System.Drawing.Point(139, 167)
        Me.set_strom4.Name = "set_strom4"
        Me.set_strom4.Size = New System.Drawing.Size(33, 23)
        Me.set_strom4.TabIndex = 48
        Me.set_strom4.Text = "Set"
        Me.set_strom4.UseVisualStyleBackColor = True
        '
        'set_strom3
        '
        Me.set_strom3.AutoSize = True
        Me.set_strom3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_strom3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_strom3.Location = New System.Drawing.Point(139, 136)
        Me.set_strom3.Name = "set_strom3"
        Me.set_strom3.Size = New System.Drawing.Size(33, 23)
        Me.set_strom3.TabIndex = 47
        Me.set_strom3.Text = "Set"
        Me.set_strom3.UseVisualStyleBackColor = True
        '
        'set_strom2
        '
        Me.set_strom2.AutoSize = True
        Me.set_strom2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_strom2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_strom2.Location = New System.Drawing.Point(139, 107)
        Me.set_strom2.Name = "set_strom2"
        Me.set_strom2.Size = New System.Drawing.Size(33, 23)
        Me.set_strom2.TabIndex = 46
        Me.set_strom2.Text = "Set"
        Me.set_strom2.UseVisualStyleBackColor = True
        '
        'set_strom1
        '
        Me.set_strom1.AutoSize = True
        Me.set_strom1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.set_strom1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set_strom1.Location = New System.Drawing.Point(139, 76)
        Me.set_strom1.Name = "set_strom1"
        Me.set_strom1.Size = New System.Drawing.Size(33, 23)
        Me.set_strom1.TabIndex = 45
        Me.set_strom1.Text = "Set"
        Me.set_strom1.UseVisualStyleBackColor = True
        '
        'Strom_Kanal4
        '
        Me.Strom_Kanal4.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal4.Location = New System.Drawing.Point(83, 167)
        Me.Strom_Kanal4.Name = "Strom_Kanal4"
        Me.Strom_Kanal4.Size = New System.Drawing.Size(50, 19)
        Me.Strom_Kanal4.TabIndex = 44
        Me.Strom_Kanal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Strom_Kanal3
        '
        Me.Strom_Kanal3.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal3.Location = New System.Drawing.Point(83, 137)
        Me.Strom_Kanal3.Name = "Strom_Kanal3"
        Me.Strom_Kanal3.Size = New System.Drawing.Size(50, 19)
        Me.Strom_Kanal3.TabIndex = 43
        Me.Strom_Kanal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Strom_Kanal2
        '
        Me.Strom_Kanal2.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal2.Location = New System.Drawing.Point(83, 107)
        Me.Strom_Kanal2.Name = "Strom_Kanal2"
        Me.Strom_Kanal2.Size = New System.Drawing.Size(50, 19)
        Me.Strom_Kanal2.TabIndex = 42
        Me.Strom_Kanal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Strom_Kanal1
        '
        Me.Strom_Kanal1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Strom_Kanal1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Strom_Kanal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Strom_Kanal1.Location = New System.Drawing.Point(83, 77)
        Me.Strom_Kanal1.Name = "Strom_Kanal1"
        Me.Strom_Kanal1.Size = New System.Drawing.Size(50, 19)
        Me.Strom_Kanal1.TabIndex = 41
        Me.Strom_Kanal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal4
        '
        Me.Spannung_Kanal4.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal4.Location = New System.Drawing.Point(190, 166)
        Me.Spannung_Kanal4.Name = "Spannung_Kanal4"
        Me.Spannung_Kanal4.Size = New System.Drawing.Size(57, 19)
        Me.Spannung_Kanal4.TabIndex = 36
        Me.Spannung_Kanal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal3
        '
        Me.Spannung_Kanal3.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal3.Location = New System.Drawing.Point(190, 136)
        Me.Spannung_Kanal3.Name = "Spannung_Kanal3"
        Me.Spannung_Kanal3.Size = New System.Drawing.Size(57, 19)
        Me.Spannung_Kanal3.TabIndex = 35
        Me.Spannung_Kanal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal2
        '
        Me.Spannung_Kanal2.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal2.Location = New System.Drawing.Point(190, 106)
        Me.Spannung_Kanal2.Name = "Spannung_Kanal2"
        Me.Spannung_Kanal2.Size = New System.Drawing.Size(57, 19)
        Me.Spannung_Kanal2.TabIndex = 34
        Me.Spannung_Kanal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Spannung_Kanal1
        '
        Me.Spannung_Kanal1.BackColor = System.Drawing.Color.White
        Me.Spannung_Kanal1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spannung_Kanal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spannung_Kanal1.Location = New System.Drawing.Point(190, 77)
        Me.Spannung_Kanal1.Name = "Spannung_Kanal1"
        Me.Spannung_Kanal1.Size = New System.Drawing.Size(57, 19)
        Me.Spannung_Kanal1.TabIndex = 33
        Me.Spannung_Kanal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Kanal3
        '
        Me.Label_Kanal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal3.Location = New System.Drawing.Point(7, 136)
        Me.Label_Kanal3.Name = "Label_Kanal3"
        Me.Label_Kanal3.Size = New System.Drawing.Size(66, 30)
        Me.Label_Kanal3.TabIndex = 18
        Me.Label_Kanal3.Text = "Kanal 3"
        '
        'Label_Kanal2
        '
        Me.Label_Kanal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal2.Location = New System.Drawing.Point(7, 106)
        Me.Label_Kanal2.Name = "Label_Kanal2"
        Me.Label_Kanal2.Size = New System.Drawing.Size(66, 30)
        Me.Label_Kanal2.TabIndex = 17
        Me.Label_Kanal2.Text = "Kanal 2"
        '
        'Label_Kanal4
        '
        Me.Label_Kanal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal4.Location = New System.Drawing.Point(7, 166)
        Me.Label_Kanal4.Name = "Label_Kanal4"
        Me.Label_Kanal4.Size = New System.Drawing.Size(66, 30)
        Me.Label_Kanal4.TabIndex = 23
        Me.Label_Kanal4.Text = "Kanal 4"
        '
        'Label_Kanal1
        '
        Me.Label_Kanal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kanal1.Location = New System.Drawing.Point(7, 76)
        Me.Label_Kanal1.Name = "Label_Kanal1"
        Me.Label_Kanal1.Size = New System.Drawing.Size(66, 30)
        Me.Label_Kanal1.TabIndex = 16
        Me.Label_Kanal1.Text = "Kanal 1"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(186, 52)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(92, 30)
        Me.Label57.TabIndex = 32
        Me.Label57.Text = "Spannung"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(79, 52)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(118, 30)
        Me.Label58.TabIndex = 31
        Me.Label58.Text = "Strom"
        '
        'Typ_KSQ
        '
        Me.Typ_KSQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Typ_KSQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Typ_KSQ.Location = New System.Drawing.Point(7, 26)
        Me.Typ_KSQ.Name = "Typ_KSQ"
        Me.Typ_KSQ.Size = New System.Drawing.Size(127, 30)
        Me.Typ_KSQ.TabIndex = 30
        Me.Typ_KSQ.Text = "Typ"
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(450, 3)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Strom1"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Strom2"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Strom3"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "Strom4"
        Series5.ChartArea = "ChartArea1"
        Series5.Legend = "Legend1"
        Series5.Name = "NC"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Series.Add(Series5)
        Me.Chart1.Size = New System.Drawing.Size(300, 300)
        Me.Chart1.TabIndex = 37
        Me.Chart1.Text = "Chart1"
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(450, 317)
        Me.Chart2.Name = "Chart2"
        Series6.ChartArea = "ChartArea1"
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Me.Chart2.Series.Add(Series6)
        Me.Chart2.Size = New System.Drawing.Size(300, 300)
        Me.Chart2.TabIndex = 38
        Me.Chart2.Text = "Chart2"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'Diagramme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Diagramme"
        Me.Size = New System.Drawing.Size(1200, 800)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Reset_AHZ_4 As Button
    Friend WithEvents Label_AH_Zaehler4 As Label
    Friend WithEvents Label_AHZ_4 As Label
    Friend WithEvents AH_warnmeldung As Label
    Friend WithEvents Label_AH_Zaehler1 As Label
    Friend WithEvents Label_AH_Zaehler2 As Label
    Friend WithEvents Reset_AHZ_1 As Button
    Friend WithEvents Label_AH_Zaehler3 As Label
    Friend WithEvents Label_ahz_1 As Label
    Friend WithEvents Label_ahz_2 As Label
    Friend WithEvents Label_ahz_3 As Label
    Friend WithEvents Reset_AHZ_2 As Button
    Friend WithEvents Reset_AHZ_3 As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Seriennummer_label As Label
    Friend WithEvents zeit_kanal_4 As TextBox
    Friend WithEvents zeit_kanal_3 As TextBox
    Friend WithEvents zeit_kanal_2 As TextBox
    Friend WithEvents zeit_kanal_1 As TextBox
    Friend WithEvents set_zeit_kanal4 As Button
    Friend WithEvents set_zeit_kanal3 As Button
    Friend WithEvents set_zeit_kanal2 As Button
    Friend WithEvents set_zeit_kanal1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents set_strom4 As Button
    Friend WithEvents set_strom3 As Button
    Friend WithEvents set_strom2 As Button
    Friend WithEvents set_strom1 As Button
    Friend WithEvents Strom_Kanal4 As TextBox
    Friend WithEvents Strom_Kanal3 As TextBox
    Friend WithEvents Strom_Kanal2 As TextBox
    Friend WithEvents Strom_Kanal1 As TextBox
    Friend WithEvents Spannung_Kanal4 As TextBox
    Friend WithEvents Spannung_Kanal3 As TextBox
    Friend WithEvents Spannung_Kanal2 As TextBox
    Friend WithEvents Spannung_Kanal1 As TextBox
    Friend WithEvents Label_Kanal3 As Label
    Friend WithEvents Label_Kanal2 As Label
    Friend WithEvents Label_Kanal4 As Label
    Friend WithEvents Label_Kanal1 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Typ_KSQ As Label
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents Timer1 As Timer
End Class

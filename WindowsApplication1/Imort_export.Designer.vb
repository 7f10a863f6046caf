<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Imort_export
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
        Me.GB_Importexport = New System.Windows.Forms.GroupBox()
        Me.GB_Daten_import = New System.Windows.Forms.GroupBox()
        Me.CB_auto_loeschen = New System.Windows.Forms.CheckBox()
        Me.B_Import_Sofort = New System.Windows.Forms.Button()
        Me.TB_import_link = New System.Windows.Forms.TextBox()
        Me.B_Import_Link = New System.Windows.Forms.Button()
        Me.L_GB_Benennung = New System.Windows.Forms.Label()
        Me.L_datensaetze_importiert = New System.Windows.Forms.Label()
        Me.CB_autoimport = New System.Windows.Forms.CheckBox()
        Me.L_aktualisiert_um = New System.Windows.Forms.Label()
        Me.GB_Export = New System.Windows.Forms.GroupBox()
        Me.TB_Stromplan_selection = New System.Windows.Forms.TextBox()
        Me.CB_autoexport = New System.Windows.Forms.CheckBox()
        Me.B_export_link = New System.Windows.Forms.Button()
        Me.TB_export_link = New System.Windows.Forms.TextBox()
        Me.B_csv_datatable = New System.Windows.Forms.Button()
        Me.L_export_Stromplan = New System.Windows.Forms.Label()
        Me.L_export_fertigungsauftrag = New System.Windows.Forms.Label()
        Me.TB_fertigungsauftrag_selection = New System.Windows.Forms.TextBox()
        Me.RB_2 = New System.Windows.Forms.RadioButton()
        Me.L_Log_Daten_export = New System.Windows.Forms.Label()
        Me.RB_1 = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.L_export_Anzahl = New System.Windows.Forms.Label()
        Me.B_exportieren = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer_autoimport = New System.Windows.Forms.Timer(Me.components)
        Me.L_Hinweistext = New System.Windows.Forms.Label()
        Me.GB_Importexport.SuspendLayout()
        Me.GB_Daten_import.SuspendLayout()
        Me.GB_Export.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB_Importexport
        '
        Me.GB_Importexport.Controls.Add(Me.GB_Daten_import)
        Me.GB_Importexport.Controls.Add(Me.GB_Export)
        Me.GB_Importexport.Controls.Add(Me.DataGridView1)
        Me.GB_Importexport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GB_Importexport.Location = New System.Drawing.Point(0, 0)
        Me.GB_Importexport.Name = "GB_Importexport"
        Me.GB_Importexport.Size = New System.Drawing.Size(750, 624)
        Me.GB_Importexport.TabIndex = 0
        Me.GB_Importexport.TabStop = False
        Me.GB_Importexport.Text = "Import Export Modul (Beta positiv)"
        '
        'GB_Daten_import
        '
        Me.GB_Daten_import.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GB_Daten_import.Controls.Add(Me.L_Hinweistext)
        Me.GB_Daten_import.Controls.Add(Me.CB_auto_loeschen)
        Me.GB_Daten_import.Controls.Add(Me.B_Import_Sofort)
        Me.GB_Daten_import.Controls.Add(Me.TB_import_link)
        Me.GB_Daten_import.Controls.Add(Me.B_Import_Link)
        Me.GB_Daten_import.Controls.Add(Me.L_GB_Benennung)
        Me.GB_Daten_import.Controls.Add(Me.L_datensaetze_importiert)
        Me.GB_Daten_import.Controls.Add(Me.CB_autoimport)
        Me.GB_Daten_import.Controls.Add(Me.L_aktualisiert_um)
        Me.GB_Daten_import.Location = New System.Drawing.Point(6, 19)
        Me.GB_Daten_import.Name = "GB_Daten_import"
        Me.GB_Daten_import.Size = New System.Drawing.Size(540, 125)
        Me.GB_Daten_import.TabIndex = 65
        Me.GB_Daten_import.TabStop = False
        Me.GB_Daten_import.Text = "Datenimport"
        '
        'CB_auto_loeschen
        '
        Me.CB_auto_loeschen.AutoSize = True
        Me.CB_auto_loeschen.Location = New System.Drawing.Point(132, 91)
        Me.CB_auto_loeschen.Name = "CB_auto_loeschen"
        Me.CB_auto_loeschen.Size = New System.Drawing.Size(139, 17)
        Me.CB_auto_loeschen.TabIndex = 60
        Me.CB_auto_loeschen.Text = "Gelesene Datei löschen"
        Me.CB_auto_loeschen.UseVisualStyleBackColor = True
        '
        'B_Import_Sofort
        '
        Me.B_Import_Sofort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import_Sofort.Location = New System.Drawing.Point(9, 33)
        Me.B_Import_Sofort.Name = "B_Import_Sofort"
        Me.B_Import_Sofort.Size = New System.Drawing.Size(77, 23)
        Me.B_Import_Sofort.TabIndex = 59
        Me.B_Import_Sofort.Text = "Sofort Import"
        Me.B_Import_Sofort.UseVisualStyleBackColor = True
        '
        'TB_import_link
        '
        Me.TB_import_link.BackColor = System.Drawing.Color.Snow
        Me.TB_import_link.Location = New System.Drawing.Point(92, 62)
        Me.TB_import_link.Multiline = True
        Me.TB_import_link.Name = "TB_import_link"
        Me.TB_import_link.Size = New System.Drawing.Size(266, 20)
        Me.TB_import_link.TabIndex = 40
        '
        'B_Import_Link
        '
        Me.B_Import_Link.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import_Link.Location = New System.Drawing.Point(9, 62)
        Me.B_Import_Link.Name = "B_Import_Link"
        Me.B_Import_Link.Size = New System.Drawing.Size(77, 23)
        Me.B_Import_Link.TabIndex = 39
        Me.B_Import_Link.Text = "Import-Link"
        Me.B_Import_Link.UseVisualStyleBackColor = True
        '
        'L_GB_Benennung
        '
        Me.L_GB_Benennung.AutoSize = True
        Me.L_GB_Benennung.Location = New System.Drawing.Point(6, 16)
        Me.L_GB_Benennung.Name = "L_GB_Benennung"
        Me.L_GB_Benennung.Size = New System.Drawing.Size(108, 13)
        Me.L_GB_Benennung.TabIndex = 48
        Me.L_GB_Benennung.Text = "Stromplan importieren"
        '
        'L_datensaetze_importiert
        '
        Me.L_datensaetze_importiert.AutoSize = True
        Me.L_datensaetze_importiert.Location = New System.Drawing.Point(373, 69)
        Me.L_datensaetze_importiert.Name = "L_datensaetze_importiert"
        Me.L_datensaetze_importiert.Size = New System.Drawing.Size(124, 13)
        Me.L_datensaetze_importiert.TabIndex = 58
        Me.L_datensaetze_importiert.Text = "Datensätze importiert xxx"
        '
        'CB_autoimport
        '
        Me.CB_autoimport.AutoSize = True
        Me.CB_autoimport.Location = New System.Drawing.Point(9, 91)
        Me.CB_autoimport.Name = "CB_autoimport"
        Me.CB_autoimport.Size = New System.Drawing.Size(117, 17)
        Me.CB_autoimport.TabIndex = 49
        Me.CB_autoimport.Text = "Import 1 x stündlich"
        Me.CB_autoimport.UseVisualStyleBackColor = True
        '
        'L_aktualisiert_um
        '
        Me.L_aktualisiert_um.AutoSize = True
        Me.L_aktualisiert_um.Location = New System.Drawing.Point(92, 38)
        Me.L_aktualisiert_um.Name = "L_aktualisiert_um"
        Me.L_aktualisiert_um.Size = New System.Drawing.Size(125, 13)
        Me.L_aktualisiert_um.TabIndex = 56
        Me.L_aktualisiert_um.Text = "Datensatz aktualisiert um"
        '
        'GB_Export
        '
        Me.GB_Export.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GB_Export.Controls.Add(Me.TB_Stromplan_selection)
        Me.GB_Export.Controls.Add(Me.CB_autoexport)
        Me.GB_Export.Controls.Add(Me.B_export_link)
        Me.GB_Export.Controls.Add(Me.TB_export_link)
        Me.GB_Export.Controls.Add(Me.B_csv_datatable)
        Me.GB_Export.Controls.Add(Me.L_export_Stromplan)
        Me.GB_Export.Controls.Add(Me.L_export_fertigungsauftrag)
        Me.GB_Export.Controls.Add(Me.TB_fertigungsauftrag_selection)
        Me.GB_Export.Controls.Add(Me.RB_2)
        Me.GB_Export.Controls.Add(Me.L_Log_Daten_export)
        Me.GB_Export.Controls.Add(Me.RB_1)
        Me.GB_Export.Controls.Add(Me.ProgressBar1)
        Me.GB_Export.Controls.Add(Me.L_export_Anzahl)
        Me.GB_Export.Controls.Add(Me.B_exportieren)
        Me.GB_Export.Location = New System.Drawing.Point(6, 150)
        Me.GB_Export.Name = "GB_Export"
        Me.GB_Export.Size = New System.Drawing.Size(543, 186)
        Me.GB_Export.TabIndex = 64
        Me.GB_Export.TabStop = False
        Me.GB_Export.Text = "Datenexport"
        '
        'TB_Stromplan_selection
        '
        Me.TB_Stromplan_selection.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan_selection.Location = New System.Drawing.Point(152, 58)
        Me.TB_Stromplan_selection.Name = "TB_Stromplan_selection"
        Me.TB_Stromplan_selection.Size = New System.Drawing.Size(226, 20)
        Me.TB_Stromplan_selection.TabIndex = 46
        '
        'CB_autoexport
        '
        Me.CB_autoexport.AutoSize = True
        Me.CB_autoexport.Location = New System.Drawing.Point(9, 152)
        Me.CB_autoexport.Name = "CB_autoexport"
        Me.CB_autoexport.Size = New System.Drawing.Size(134, 17)
        Me.CB_autoexport.TabIndex = 63
        Me.CB_autoexport.Text = "Auto Export Log-Daten"
        Me.CB_autoexport.UseVisualStyleBackColor = True
        '
        'B_export_link
        '
        Me.B_export_link.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_export_link.Location = New System.Drawing.Point(9, 32)
        Me.B_export_link.Name = "B_export_link"
        Me.B_export_link.Size = New System.Drawing.Size(77, 23)
        Me.B_export_link.TabIndex = 41
        Me.B_export_link.Text = "Export-Link"
        Me.B_export_link.UseVisualStyleBackColor = True
        '
        'TB_export_link
        '
        Me.TB_export_link.BackColor = System.Drawing.Color.Snow
        Me.TB_export_link.Location = New System.Drawing.Point(92, 32)
        Me.TB_export_link.Name = "TB_export_link"
        Me.TB_export_link.Size = New System.Drawing.Size(266, 20)
        Me.TB_export_link.TabIndex = 42
        '
        'B_csv_datatable
        '
        Me.B_csv_datatable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_csv_datatable.Location = New System.Drawing.Point(399, 145)
        Me.B_csv_datatable.Name = "B_csv_datatable"
        Me.B_csv_datatable.Size = New System.Drawing.Size(77, 23)
        Me.B_csv_datatable.TabIndex = 61
        Me.B_csv_datatable.Text = "Import-Link"
        Me.B_csv_datatable.UseVisualStyleBackColor = True
        Me.B_csv_datatable.Visible = False
        '
        'L_export_Stromplan
        '
        Me.L_export_Stromplan.AutoSize = True
        Me.L_export_Stromplan.Location = New System.Drawing.Point(6, 65)
        Me.L_export_Stromplan.Name = "L_export_Stromplan"
        Me.L_export_Stromplan.Size = New System.Drawing.Size(54, 13)
        Me.L_export_Stromplan.TabIndex = 44
        Me.L_export_Stromplan.Text = "Stromplan"
        '
        'L_export_fertigungsauftrag
        '
        Me.L_export_fertigungsauftrag.AutoSize = True
        Me.L_export_fertigungsauftrag.Location = New System.Drawing.Point(6, 87)
        Me.L_export_fertigungsauftrag.Name = "L_export_fertigungsauftrag"
        Me.L_export_fertigungsauftrag.Size = New System.Drawing.Size(89, 13)
        Me.L_export_fertigungsauftrag.TabIndex = 45
        Me.L_export_fertigungsauftrag.Text = "Fertigungsauftrag"
        '
        'TB_fertigungsauftrag_selection
        '
        Me.TB_fertigungsauftrag_selection.BackColor = System.Drawing.Color.Snow
        Me.TB_fertigungsauftrag_selection.Location = New System.Drawing.Point(152, 84)
        Me.TB_fertigungsauftrag_selection.Name = "TB_fertigungsauftrag_selection"
        Me.TB_fertigungsauftrag_selection.Size = New System.Drawing.Size(226, 20)
        Me.TB_fertigungsauftrag_selection.TabIndex = 47
        '
        'RB_2
        '
        Me.RB_2.AutoSize = True
        Me.RB_2.Checked = True
        Me.RB_2.Location = New System.Drawing.Point(132, 86)
        Me.RB_2.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_2.Name = "RB_2"
        Me.RB_2.Size = New System.Drawing.Size(14, 13)
        Me.RB_2.TabIndex = 55
        Me.RB_2.TabStop = True
        Me.RB_2.UseVisualStyleBackColor = True
        '
        'L_Log_Daten_export
        '
        Me.L_Log_Daten_export.AutoSize = True
        Me.L_Log_Daten_export.Location = New System.Drawing.Point(6, 16)
        Me.L_Log_Daten_export.Name = "L_Log_Daten_export"
        Me.L_Log_Daten_export.Size = New System.Drawing.Size(112, 13)
        Me.L_Log_Daten_export.TabIndex = 50
        Me.L_Log_Daten_export.Text = "Log Daten exportieren"
        '
        'RB_1
        '
        Me.RB_1.AutoSize = True
        Me.RB_1.Location = New System.Drawing.Point(132, 58)
        Me.RB_1.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_1.Name = "RB_1"
        Me.RB_1.Size = New System.Drawing.Size(14, 13)
        Me.RB_1.TabIndex = 54
        Me.RB_1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(112, 123)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(266, 23)
        Me.ProgressBar1.TabIndex = 51
        Me.ProgressBar1.Visible = False
        '
        'L_export_Anzahl
        '
        Me.L_export_Anzahl.AutoSize = True
        Me.L_export_Anzahl.Location = New System.Drawing.Point(6, 107)
        Me.L_export_Anzahl.Name = "L_export_Anzahl"
        Me.L_export_Anzahl.Size = New System.Drawing.Size(161, 13)
        Me.L_export_Anzahl.TabIndex = 53
        Me.L_export_Anzahl.Text = "Anzahl exp. Daten letzter Export:"
        '
        'B_exportieren
        '
        Me.B_exportieren.Location = New System.Drawing.Point(9, 123)
        Me.B_exportieren.Name = "B_exportieren"
        Me.B_exportieren.Size = New System.Drawing.Size(77, 23)
        Me.B_exportieren.TabIndex = 52
        Me.B_exportieren.Text = "Exportieren"
        Me.B_exportieren.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(660, 310)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(68, 150)
        Me.DataGridView1.TabIndex = 62
        Me.DataGridView1.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "export.csv"
        Me.SaveFileDialog1.Filter = "CVS-Dateien (*.csv)|*.csv"
        Me.SaveFileDialog1.Title = "Export-Datei"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer_autoimport
        '
        Me.Timer_autoimport.Enabled = True
        Me.Timer_autoimport.Interval = 3600000
        '
        'L_Hinweistext
        '
        Me.L_Hinweistext.AutoSize = True
        Me.L_Hinweistext.ForeColor = System.Drawing.Color.Red
        Me.L_Hinweistext.Location = New System.Drawing.Point(233, 38)
        Me.L_Hinweistext.Name = "L_Hinweistext"
        Me.L_Hinweistext.Size = New System.Drawing.Size(13, 13)
        Me.L_Hinweistext.TabIndex = 61
        Me.L_Hinweistext.Text = "_"
        '
        'Imort_export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GB_Importexport)
        Me.Name = "Imort_export"
        Me.Size = New System.Drawing.Size(750, 624)
        Me.GB_Importexport.ResumeLayout(False)
        Me.GB_Daten_import.ResumeLayout(False)
        Me.GB_Daten_import.PerformLayout()
        Me.GB_Export.ResumeLayout(False)
        Me.GB_Export.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_export_link As TextBox
    Friend WithEvents B_export_link As Button
    Friend WithEvents TB_import_link As TextBox
    Friend WithEvents B_Import_Link As Button
    Friend WithEvents L_Log_Daten_export As Label
    Friend WithEvents CB_autoimport As CheckBox
    Friend WithEvents L_GB_Benennung As Label
    Friend WithEvents TB_fertigungsauftrag_selection As TextBox
    Friend WithEvents TB_Stromplan_selection As TextBox
    Friend WithEvents L_export_fertigungsauftrag As Label
    Friend WithEvents L_export_Stromplan As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents B_exportieren As Button
    Public WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Public WithEvents L_export_Anzahl As Label
    Friend WithEvents RB_2 As RadioButton
    Friend WithEvents RB_1 As RadioButton
    Friend WithEvents L_datensaetze_importiert As Label
    Friend WithEvents L_aktualisiert_um As Label
    Friend WithEvents Timer_autoimport As Timer
    Friend WithEvents B_csv_datatable As Button
    Friend WithEvents DataGridView1 As DataGridView
    Public WithEvents GB_Importexport As GroupBox
    Public WithEvents GB_Daten_import As GroupBox
    Public WithEvents GB_Export As GroupBox
    Public WithEvents CB_autoexport As CheckBox
    Friend WithEvents CB_auto_loeschen As CheckBox
    Friend WithEvents B_Import_Sofort As Button
    Friend WithEvents L_Hinweistext As Label
End Class

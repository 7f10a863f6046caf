<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cc_comport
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
        Me.GroupBox_cc_comport = New System.Windows.Forms.GroupBox()
        Me.L_Comports = New System.Windows.Forms.Label()
        Me.L_Baudrate = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Comports = New System.Windows.Forms.ComboBox()
        Me.CB_Baudrate = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Lizenz = New System.Windows.Forms.Label()
        Me.Softwareversion = New System.Windows.Forms.Label()
        Me.Start = New Start_Knopf()
        Me.Stopp = New System.Windows.Forms.Button()
        Me.B_Refresh = New System.Windows.Forms.Button()
        Me.B_maueller_Betrieb = New System.Windows.Forms.Button()
        Me.B_KSQ_Betrieb = New System.Windows.Forms.Button()
        Me.TB_Messages = New System.Windows.Forms.TextBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox_cc_comport.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_cc_comport
        '
        Me.GroupBox_cc_comport.BackColor = System.Drawing.Color.RosyBrown
        Me.GroupBox_cc_comport.Controls.Add(Me.L_Comports)
        Me.GroupBox_cc_comport.Controls.Add(Me.L_Baudrate)
        Me.GroupBox_cc_comport.Controls.Add(Me.Label4)
        Me.GroupBox_cc_comport.Controls.Add(Me.CB_Comports)
        Me.GroupBox_cc_comport.Controls.Add(Me.CB_Baudrate)
        Me.GroupBox_cc_comport.Controls.Add(Me.TextBox2)
        Me.GroupBox_cc_comport.Controls.Add(Me.Lizenz)
        Me.GroupBox_cc_comport.Controls.Add(Me.Softwareversion)
        Me.GroupBox_cc_comport.Controls.Add(Me.Start)
        Me.GroupBox_cc_comport.Controls.Add(Me.Stopp)
        Me.GroupBox_cc_comport.Controls.Add(Me.B_Refresh)
        Me.GroupBox_cc_comport.Controls.Add(Me.B_maueller_Betrieb)
        Me.GroupBox_cc_comport.Controls.Add(Me.B_KSQ_Betrieb)
        Me.GroupBox_cc_comport.Controls.Add(Me.TB_Messages)
        Me.GroupBox_cc_comport.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_cc_comport.Name = "GroupBox_cc_comport"
        Me.GroupBox_cc_comport.Size = New System.Drawing.Size(494, 114)
        Me.GroupBox_cc_comport.TabIndex = 0
        Me.GroupBox_cc_comport.TabStop = False
        Me.GroupBox_cc_comport.Text = "KSQ"
        '
        'L_Comports
        '
        Me.L_Comports.AutoSize = True
        Me.L_Comports.Location = New System.Drawing.Point(6, 16)
        Me.L_Comports.Name = "L_Comports"
        Me.L_Comports.Size = New System.Drawing.Size(49, 13)
        Me.L_Comports.TabIndex = 0
        Me.L_Comports.Text = "Comport"
        '
        'L_Baudrate
        '
        Me.L_Baudrate.AutoSize = True
        Me.L_Baudrate.Location = New System.Drawing.Point(112, 16)
        Me.L_Baudrate.Name = "L_Baudrate"
        Me.L_Baudrate.Size = New System.Drawing.Size(50, 13)
        Me.L_Baudrate.TabIndex = 1
        Me.L_Baudrate.Text = "Baudrate"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(190, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Bezeichnung"
        '
        'CB_Comports
        '
        Me.CB_Comports.BackColor = System.Drawing.Color.Snow
        Me.CB_Comports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CB_Comports.FormattingEnabled = True
        Me.CB_Comports.Location = New System.Drawing.Point(6, 32)
        Me.CB_Comports.Name = "CB_Comports"
        Me.CB_Comports.Size = New System.Drawing.Size(100, 21)
        Me.CB_Comports.TabIndex = 3
        '
        'CB_Baudrate
        '
        Me.CB_Baudrate.BackColor = System.Drawing.Color.Snow
        Me.CB_Baudrate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CB_Baudrate.FormattingEnabled = True
        Me.CB_Baudrate.Items.AddRange(New Object() {"115200", "57600", "38400", "19200", "9600"})
        Me.CB_Baudrate.Location = New System.Drawing.Point(112, 32)
        Me.CB_Baudrate.Name = "CB_Baudrate"
        Me.CB_Baudrate.Size = New System.Drawing.Size(72, 21)
        Me.CB_Baudrate.TabIndex = 4
        Me.CB_Baudrate.Text = "115200"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(190, 32)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(130, 20)
        Me.TextBox2.TabIndex = 5
        '
        'Lizenz
        '
        Me.Lizenz.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Lizenz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lizenz.Location = New System.Drawing.Point(326, 32)
        Me.Lizenz.Name = "Lizenz"
        Me.Lizenz.Size = New System.Drawing.Size(56, 21)
        Me.Lizenz.TabIndex = 6
        Me.Lizenz.Text = "Lizenz"
        Me.Lizenz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Softwareversion
        '
        Me.Softwareversion.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Softwareversion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Softwareversion.Location = New System.Drawing.Point(388, 32)
        Me.Softwareversion.Name = "Softwareversion"
        Me.Softwareversion.Size = New System.Drawing.Size(98, 21)
        Me.Softwareversion.TabIndex = 7
        Me.Softwareversion.Text = "Softwareversion"
        Me.Softwareversion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Start
        '
        Me.Start.Location = New System.Drawing.Point(6, 59)
        Me.Start.Name = "Start"
        Me.Start.Size = New System.Drawing.Size(60, 23)
        Me.Start.TabIndex = 8
        Me.Start.Text = "Start"
        Me.Start.UseVisualStyleBackColor = True
        '
        'Stopp
        '
        Me.Stopp.Enabled = False
        Me.Stopp.Location = New System.Drawing.Point(72, 59)
        Me.Stopp.Name = "Stopp"
        Me.Stopp.Size = New System.Drawing.Size(60, 23)
        Me.Stopp.TabIndex = 9
        Me.Stopp.Text = "Stopp"
        Me.Stopp.UseVisualStyleBackColor = True
        '
        'B_Refresh
        '
        Me.B_Refresh.Location = New System.Drawing.Point(138, 59)
        Me.B_Refresh.Name = "B_Refresh"
        Me.B_Refresh.Size = New System.Drawing.Size(65, 23)
        Me.B_Refresh.TabIndex = 10
        Me.B_Refresh.Text = "Refresh"
        Me.B_Refresh.UseVisualStyleBackColor = True
        '
        'B_maueller_Betrieb
        '
        Me.B_maueller_Betrieb.BackColor = System.Drawing.SystemColors.ControlLight
        Me.B_maueller_Betrieb.Location = New System.Drawing.Point(209, 59)
        Me.B_maueller_Betrieb.Name = "B_maueller_Betrieb"
        Me.B_maueller_Betrieb.Size = New System.Drawing.Size(136, 23)
        Me.B_maueller_Betrieb.TabIndex = 11
        Me.B_maueller_Betrieb.Text = "manueller Betrieb"
        Me.B_maueller_Betrieb.UseVisualStyleBackColor = False
        '
        'B_KSQ_Betrieb
        '
        Me.B_KSQ_Betrieb.BackColor = System.Drawing.SystemColors.ControlLight
        Me.B_KSQ_Betrieb.Location = New System.Drawing.Point(351, 59)
        Me.B_KSQ_Betrieb.Name = "B_KSQ_Betrieb"
        Me.B_KSQ_Betrieb.Size = New System.Drawing.Size(135, 23)
        Me.B_KSQ_Betrieb.TabIndex = 12
        Me.B_KSQ_Betrieb.Text = "KSQ Betrieb"
        Me.B_KSQ_Betrieb.UseVisualStyleBackColor = False
        '
        'TB_Messages
        '
        Me.TB_Messages.Location = New System.Drawing.Point(6, 87)
        Me.TB_Messages.Name = "TB_Messages"
        Me.TB_Messages.ReadOnly = True
        Me.TB_Messages.Size = New System.Drawing.Size(480, 20)
        Me.TB_Messages.TabIndex = 13
        Me.TB_Messages.TabStop = False
        '
        'cc_comport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox_cc_comport)
        Me.Name = "cc_comport"
        Me.Size = New System.Drawing.Size(500, 120)
        Me.GroupBox_cc_comport.ResumeLayout(False)
        Me.GroupBox_cc_comport.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_cc_comport As System.Windows.Forms.GroupBox
    Public WithEvents L_Comports As System.Windows.Forms.Label
    Public WithEvents L_Baudrate As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents CB_Comports As System.Windows.Forms.ComboBox
    Public WithEvents CB_Baudrate As System.Windows.Forms.ComboBox
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents Lizenz As System.Windows.Forms.Label
    Public WithEvents Softwareversion As System.Windows.Forms.Label
    Public WithEvents Start As Start_Knopf
    Public WithEvents Stopp As System.Windows.Forms.Button
    Friend WithEvents B_Refresh As System.Windows.Forms.Button
    Public WithEvents B_maueller_Betrieb As System.Windows.Forms.Button
    Public WithEvents B_KSQ_Betrieb As System.Windows.Forms.Button
    Friend WithEvents TB_Messages As System.Windows.Forms.TextBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einzeluebersicht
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_Strom1 = New System.Windows.Forms.TextBox()
        Me.TB_Strom2 = New System.Windows.Forms.TextBox()
        Me.TB_Strom3 = New System.Windows.Forms.TextBox()
        Me.TB_Strom4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_Spannung1 = New System.Windows.Forms.TextBox()
        Me.TB_Spannung2 = New System.Windows.Forms.TextBox()
        Me.TB_Spannung3 = New System.Windows.Forms.TextBox()
        Me.TB_Spannung4 = New System.Windows.Forms.TextBox()
        Me.TB_Restzeit1 = New System.Windows.Forms.TextBox()
        Me.TB_Restzeit2 = New System.Windows.Forms.TextBox()
        Me.TB_Restzeit3 = New System.Windows.Forms.TextBox()
        Me.TB_Restzeit4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L_Typnummer = New System.Windows.Forms.Label()
        Me.L_Seriennummer = New System.Windows.Forms.Label()
        Me.TB_Stromplan1 = New System.Windows.Forms.TextBox()
        Me.TB_Stromplan2 = New System.Windows.Forms.TextBox()
        Me.TB_Stromplan3 = New System.Windows.Forms.TextBox()
        Me.TB_Stromplan4 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.L_Bezeichnung = New System.Windows.Forms.Label()
        Me.Kanalzustand1 = New System.Windows.Forms.Label()
        Me.Kanalzustand2 = New System.Windows.Forms.Label()
        Me.Kanalzustand3 = New System.Windows.Forms.Label()
        Me.Kanalzustand4 = New System.Windows.Forms.Label()
        Me.KSQ1225_verdecker = New System.Windows.Forms.Label()
        Me.B_Startbutton1 = New System.Windows.Forms.Button()
        Me.B_Startbutton2 = New System.Windows.Forms.Button()
        Me.B_Startbutton3 = New System.Windows.Forms.Button()
        Me.B_Startbutton4 = New System.Windows.Forms.Button()
        Me.B_Hopp_4 = New System.Windows.Forms.Button()
        Me.B_Hopp_3 = New System.Windows.Forms.Button()
        Me.B_Hopp_2 = New System.Windows.Forms.Button()
        Me.B_Hopp_1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 51)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "K1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Strom1
        '
        Me.TB_Strom1.BackColor = System.Drawing.Color.Snow
        Me.TB_Strom1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Strom1.Location = New System.Drawing.Point(31, 51)
        Me.TB_Strom1.Name = "TB_Strom1"
        Me.TB_Strom1.Size = New System.Drawing.Size(39, 20)
        Me.TB_Strom1.TabIndex = 9
        '
        'TB_Strom2
        '
        Me.TB_Strom2.BackColor = System.Drawing.Color.Snow
        Me.TB_Strom2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Strom2.Location = New System.Drawing.Point(31, 80)
        Me.TB_Strom2.Name = "TB_Strom2"
        Me.TB_Strom2.Size = New System.Drawing.Size(39, 20)
        Me.TB_Strom2.TabIndex = 10
        '
        'TB_Strom3
        '
        Me.TB_Strom3.BackColor = System.Drawing.Color.Snow
        Me.TB_Strom3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Strom3.Location = New System.Drawing.Point(31, 109)
        Me.TB_Strom3.Name = "TB_Strom3"
        Me.TB_Strom3.Size = New System.Drawing.Size(39, 20)
        Me.TB_Strom3.TabIndex = 12
        '
        'TB_Strom4
        '
        Me.TB_Strom4.BackColor = System.Drawing.Color.Snow
        Me.TB_Strom4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Strom4.Location = New System.Drawing.Point(31, 139)
        Me.TB_Strom4.Name = "TB_Strom4"
        Me.TB_Strom4.Size = New System.Drawing.Size(39, 20)
        Me.TB_Strom4.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(0, 80)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "K2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(0, 109)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "K3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(0, 139)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "K4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Spannung1
        '
        Me.TB_Spannung1.BackColor = System.Drawing.Color.Snow
        Me.TB_Spannung1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Spannung1.Location = New System.Drawing.Point(76, 51)
        Me.TB_Spannung1.Name = "TB_Spannung1"
        Me.TB_Spannung1.Size = New System.Drawing.Size(37, 20)
        Me.TB_Spannung1.TabIndex = 19
        '
        'TB_Spannung2
        '
        Me.TB_Spannung2.BackColor = System.Drawing.Color.Snow
        Me.TB_Spannung2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Spannung2.Location = New System.Drawing.Point(76, 80)
        Me.TB_Spannung2.Name = "TB_Spannung2"
        Me.TB_Spannung2.Size = New System.Drawing.Size(37, 20)
        Me.TB_Spannung2.TabIndex = 18
        '
        'TB_Spannung3
        '
        Me.TB_Spannung3.BackColor = System.Drawing.Color.Snow
        Me.TB_Spannung3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Spannung3.Location = New System.Drawing.Point(76, 109)
        Me.TB_Spannung3.Name = "TB_Spannung3"
        Me.TB_Spannung3.Size = New System.Drawing.Size(37, 20)
        Me.TB_Spannung3.TabIndex = 17
        '
        'TB_Spannung4
        '
        Me.TB_Spannung4.BackColor = System.Drawing.Color.Snow
        Me.TB_Spannung4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Spannung4.Location = New System.Drawing.Point(76, 139)
        Me.TB_Spannung4.Name = "TB_Spannung4"
        Me.TB_Spannung4.Size = New System.Drawing.Size(37, 20)
        Me.TB_Spannung4.TabIndex = 16
        '
        'TB_Restzeit1
        '
        Me.TB_Restzeit1.BackColor = System.Drawing.Color.Snow
        Me.TB_Restzeit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Restzeit1.Location = New System.Drawing.Point(223, 51)
        Me.TB_Restzeit1.Name = "TB_Restzeit1"
        Me.TB_Restzeit1.Size = New System.Drawing.Size(74, 20)
        Me.TB_Restzeit1.TabIndex = 23
        '
        'TB_Restzeit2
        '
        Me.TB_Restzeit2.BackColor = System.Drawing.Color.Snow
        Me.TB_Restzeit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Restzeit2.Location = New System.Drawing.Point(223, 81)
        Me.TB_Restzeit2.Name = "TB_Restzeit2"
        Me.TB_Restzeit2.Size = New System.Drawing.Size(74, 20)
        Me.TB_Restzeit2.TabIndex = 22
        '
        'TB_Restzeit3
        '
        Me.TB_Restzeit3.BackColor = System.Drawing.Color.Snow
        Me.TB_Restzeit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Restzeit3.Location = New System.Drawing.Point(223, 110)
        Me.TB_Restzeit3.Name = "TB_Restzeit3"
        Me.TB_Restzeit3.Size = New System.Drawing.Size(74, 20)
        Me.TB_Restzeit3.TabIndex = 21
        '
        'TB_Restzeit4
        '
        Me.TB_Restzeit4.BackColor = System.Drawing.Color.Snow
        Me.TB_Restzeit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Restzeit4.Location = New System.Drawing.Point(223, 139)
        Me.TB_Restzeit4.Name = "TB_Restzeit4"
        Me.TB_Restzeit4.Size = New System.Drawing.Size(74, 20)
        Me.TB_Restzeit4.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(26, 35)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "I"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(78, 35)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "V"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(220, 34)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "R.-Zeit"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Typnummer
        '
        Me.L_Typnummer.BackColor = System.Drawing.SystemColors.Control
        Me.L_Typnummer.Location = New System.Drawing.Point(116, 7)
        Me.L_Typnummer.Margin = New System.Windows.Forms.Padding(0)
        Me.L_Typnummer.Name = "L_Typnummer"
        Me.L_Typnummer.Size = New System.Drawing.Size(101, 21)
        Me.L_Typnummer.TabIndex = 27
        Me.L_Typnummer.Text = "KSQ-Typ"
        Me.L_Typnummer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Seriennummer
        '
        Me.L_Seriennummer.BackColor = System.Drawing.SystemColors.Control
        Me.L_Seriennummer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Seriennummer.Location = New System.Drawing.Point(220, 7)
        Me.L_Seriennummer.Margin = New System.Windows.Forms.Padding(0)
        Me.L_Seriennummer.Name = "L_Seriennummer"
        Me.L_Seriennummer.Size = New System.Drawing.Size(77, 21)
        Me.L_Seriennummer.TabIndex = 29
        Me.L_Seriennummer.Text = "Ser.Nr."
        Me.L_Seriennummer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Stromplan1
        '
        Me.TB_Stromplan1.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan1.Location = New System.Drawing.Point(119, 51)
        Me.TB_Stromplan1.Name = "TB_Stromplan1"
        Me.TB_Stromplan1.Size = New System.Drawing.Size(98, 20)
        Me.TB_Stromplan1.TabIndex = 30
        '
        'TB_Stromplan2
        '
        Me.TB_Stromplan2.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan2.Location = New System.Drawing.Point(119, 80)
        Me.TB_Stromplan2.Name = "TB_Stromplan2"
        Me.TB_Stromplan2.Size = New System.Drawing.Size(98, 20)
        Me.TB_Stromplan2.TabIndex = 31
        '
        'TB_Stromplan3
        '
        Me.TB_Stromplan3.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan3.Location = New System.Drawing.Point(119, 109)
        Me.TB_Stromplan3.Name = "TB_Stromplan3"
        Me.TB_Stromplan3.Size = New System.Drawing.Size(98, 20)
        Me.TB_Stromplan3.TabIndex = 32
        '
        'TB_Stromplan4
        '
        Me.TB_Stromplan4.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan4.Location = New System.Drawing.Point(119, 139)
        Me.TB_Stromplan4.Name = "TB_Stromplan4"
        Me.TB_Stromplan4.Size = New System.Drawing.Size(98, 20)
        Me.TB_Stromplan4.TabIndex = 33
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(116, 34)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 14)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Stromplan"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Bezeichnung
        '
        Me.L_Bezeichnung.BackColor = System.Drawing.SystemColors.Control
        Me.L_Bezeichnung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_Bezeichnung.Location = New System.Drawing.Point(29, 7)
        Me.L_Bezeichnung.Margin = New System.Windows.Forms.Padding(0)
        Me.L_Bezeichnung.Name = "L_Bezeichnung"
        Me.L_Bezeichnung.Size = New System.Drawing.Size(84, 21)
        Me.L_Bezeichnung.TabIndex = 40
        Me.L_Bezeichnung.Text = "Bezeichnung"
        Me.L_Bezeichnung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kanalzustand1
        '
        Me.Kanalzustand1.BackColor = System.Drawing.Color.Red
        Me.Kanalzustand1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Kanalzustand1.Location = New System.Drawing.Point(29, 51)
        Me.Kanalzustand1.Margin = New System.Windows.Forms.Padding(0)
        Me.Kanalzustand1.Name = "Kanalzustand1"
        Me.Kanalzustand1.Size = New System.Drawing.Size(84, 21)
        Me.Kanalzustand1.TabIndex = 41
        Me.Kanalzustand1.Text = "Bezeichnung"
        Me.Kanalzustand1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Kanalzustand1.Visible = False
        '
        'Kanalzustand2
        '
        Me.Kanalzustand2.BackColor = System.Drawing.Color.Red
        Me.Kanalzustand2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Kanalzustand2.Location = New System.Drawing.Point(29, 80)
        Me.Kanalzustand2.Margin = New System.Windows.Forms.Padding(0)
        Me.Kanalzustand2.Name = "Kanalzustand2"
        Me.Kanalzustand2.Size = New System.Drawing.Size(84, 21)
        Me.Kanalzustand2.TabIndex = 42
        Me.Kanalzustand2.Text = "Bezeichnung"
        Me.Kanalzustand2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Kanalzustand2.Visible = False
        '
        'Kanalzustand3
        '
        Me.Kanalzustand3.BackColor = System.Drawing.Color.Red
        Me.Kanalzustand3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Kanalzustand3.Location = New System.Drawing.Point(29, 109)
        Me.Kanalzustand3.Margin = New System.Windows.Forms.Padding(0)
        Me.Kanalzustand3.Name = "Kanalzustand3"
        Me.Kanalzustand3.Size = New System.Drawing.Size(84, 21)
        Me.Kanalzustand3.TabIndex = 43
        Me.Kanalzustand3.Text = "Bezeichnung"
        Me.Kanalzustand3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Kanalzustand3.Visible = False
        '
        'Kanalzustand4
        '
        Me.Kanalzustand4.BackColor = System.Drawing.Color.Red
        Me.Kanalzustand4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Kanalzustand4.Location = New System.Drawing.Point(29, 139)
        Me.Kanalzustand4.Margin = New System.Windows.Forms.Padding(0)
        Me.Kanalzustand4.Name = "Kanalzustand4"
        Me.Kanalzustand4.Size = New System.Drawing.Size(84, 21)
        Me.Kanalzustand4.TabIndex = 44
        Me.Kanalzustand4.Text = "Bezeichnung"
        Me.Kanalzustand4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Kanalzustand4.Visible = False
        '
        'KSQ1225_verdecker
        '
        Me.KSQ1225_verdecker.BackColor = System.Drawing.SystemColors.Control
        Me.KSQ1225_verdecker.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KSQ1225_verdecker.Location = New System.Drawing.Point(2, 80)
        Me.KSQ1225_verdecker.Margin = New System.Windows.Forms.Padding(0)
        Me.KSQ1225_verdecker.Name = "KSQ1225_verdecker"
        Me.KSQ1225_verdecker.Size = New System.Drawing.Size(297, 83)
        Me.KSQ1225_verdecker.TabIndex = 45
        Me.KSQ1225_verdecker.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.KSQ1225_verdecker.Visible = False
        '
        'B_Startbutton1
        '
        Me.B_Startbutton1.BackColor = System.Drawing.SystemColors.Control
        Me.B_Startbutton1.Location = New System.Drawing.Point(263, 50)
        Me.B_Startbutton1.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Startbutton1.Name = "B_Startbutton1"
        Me.B_Startbutton1.Size = New System.Drawing.Size(34, 21)
        Me.B_Startbutton1.TabIndex = 54
        Me.B_Startbutton1.Text = "GO"
        Me.B_Startbutton1.UseVisualStyleBackColor = False
        '
        'B_Startbutton2
        '
        Me.B_Startbutton2.BackColor = System.Drawing.SystemColors.Control
        Me.B_Startbutton2.Location = New System.Drawing.Point(263, 81)
        Me.B_Startbutton2.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Startbutton2.Name = "B_Startbutton2"
        Me.B_Startbutton2.Size = New System.Drawing.Size(34, 21)
        Me.B_Startbutton2.TabIndex = 55
        Me.B_Startbutton2.Text = "GO"
        Me.B_Startbutton2.UseVisualStyleBackColor = False
        '
        'B_Startbutton3
        '
        Me.B_Startbutton3.BackColor = System.Drawing.SystemColors.Control
        Me.B_Startbutton3.Location = New System.Drawing.Point(263, 110)
        Me.B_Startbutton3.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Startbutton3.Name = "B_Startbutton3"
        Me.B_Startbutton3.Size = New System.Drawing.Size(34, 21)
        Me.B_Startbutton3.TabIndex = 56
        Me.B_Startbutton3.Text = "GO"
        Me.B_Startbutton3.UseVisualStyleBackColor = False
        '
        'B_Startbutton4
        '
        Me.B_Startbutton4.BackColor = System.Drawing.SystemColors.Control
        Me.B_Startbutton4.Location = New System.Drawing.Point(263, 139)
        Me.B_Startbutton4.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Startbutton4.Name = "B_Startbutton4"
        Me.B_Startbutton4.Size = New System.Drawing.Size(34, 21)
        Me.B_Startbutton4.TabIndex = 57
        Me.B_Startbutton4.Text = "GO"
        Me.B_Startbutton4.UseVisualStyleBackColor = False
        '
        'B_Hopp_4
        '
        Me.B_Hopp_4.BackColor = System.Drawing.SystemColors.Control
        Me.B_Hopp_4.Location = New System.Drawing.Point(223, 139)
        Me.B_Hopp_4.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Hopp_4.Name = "B_Hopp_4"
        Me.B_Hopp_4.Size = New System.Drawing.Size(34, 21)
        Me.B_Hopp_4.TabIndex = 61
        Me.B_Hopp_4.Text = "HOP"
        Me.B_Hopp_4.UseVisualStyleBackColor = False
        '
        'B_Hopp_3
        '
        Me.B_Hopp_3.BackColor = System.Drawing.SystemColors.Control
        Me.B_Hopp_3.Location = New System.Drawing.Point(223, 110)
        Me.B_Hopp_3.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Hopp_3.Name = "B_Hopp_3"
        Me.B_Hopp_3.Size = New System.Drawing.Size(34, 21)
        Me.B_Hopp_3.TabIndex = 60
        Me.B_Hopp_3.Text = "HOP"
        Me.B_Hopp_3.UseVisualStyleBackColor = False
        '
        'B_Hopp_2
        '
        Me.B_Hopp_2.BackColor = System.Drawing.SystemColors.Control
        Me.B_Hopp_2.Location = New System.Drawing.Point(223, 81)
        Me.B_Hopp_2.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Hopp_2.Name = "B_Hopp_2"
        Me.B_Hopp_2.Size = New System.Drawing.Size(34, 21)
        Me.B_Hopp_2.TabIndex = 59
        Me.B_Hopp_2.Text = "HOP"
        Me.B_Hopp_2.UseVisualStyleBackColor = False
        '
        'B_Hopp_1
        '
        Me.B_Hopp_1.BackColor = System.Drawing.SystemColors.Control
        Me.B_Hopp_1.Location = New System.Drawing.Point(223, 50)
        Me.B_Hopp_1.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Hopp_1.Name = "B_Hopp_1"
        Me.B_Hopp_1.Size = New System.Drawing.Size(34, 21)
        Me.B_Hopp_1.TabIndex = 58
        Me.B_Hopp_1.Text = "HOP"
        Me.B_Hopp_1.UseVisualStyleBackColor = False
        '
        'Einzeluebersicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.KSQ1225_verdecker)
        Me.Controls.Add(Me.B_Hopp_4)
        Me.Controls.Add(Me.B_Hopp_3)
        Me.Controls.Add(Me.B_Hopp_2)
        Me.Controls.Add(Me.B_Hopp_1)
        Me.Controls.Add(Me.B_Startbutton4)
        Me.Controls.Add(Me.B_Startbutton3)
        Me.Controls.Add(Me.B_Startbutton2)
        Me.Controls.Add(Me.B_Startbutton1)
        Me.Controls.Add(Me.Kanalzustand4)
        Me.Controls.Add(Me.Kanalzustand3)
        Me.Controls.Add(Me.Kanalzustand2)
        Me.Controls.Add(Me.Kanalzustand1)
        Me.Controls.Add(Me.L_Bezeichnung)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TB_Stromplan4)
        Me.Controls.Add(Me.TB_Stromplan3)
        Me.Controls.Add(Me.TB_Stromplan2)
        Me.Controls.Add(Me.TB_Stromplan1)
        Me.Controls.Add(Me.L_Seriennummer)
        Me.Controls.Add(Me.L_Typnummer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TB_Restzeit1)
        Me.Controls.Add(Me.TB_Restzeit2)
        Me.Controls.Add(Me.TB_Restzeit3)
        Me.Controls.Add(Me.TB_Restzeit4)
        Me.Controls.Add(Me.TB_Spannung1)
        Me.Controls.Add(Me.TB_Spannung2)
        Me.Controls.Add(Me.TB_Spannung3)
        Me.Controls.Add(Me.TB_Spannung4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_Strom3)
        Me.Controls.Add(Me.TB_Strom4)
        Me.Controls.Add(Me.TB_Strom2)
        Me.Controls.Add(Me.TB_Strom1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Einzeluebersicht"
        Me.Size = New System.Drawing.Size(298, 168)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TB_Strom1 As System.Windows.Forms.TextBox
    Public WithEvents TB_Strom2 As System.Windows.Forms.TextBox
    Public WithEvents TB_Strom3 As System.Windows.Forms.TextBox
    Public WithEvents TB_Strom4 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents TB_Spannung1 As System.Windows.Forms.TextBox
    Public WithEvents TB_Spannung2 As System.Windows.Forms.TextBox
    Public WithEvents TB_Spannung3 As System.Windows.Forms.TextBox
    Public WithEvents TB_Spannung4 As System.Windows.Forms.TextBox
    Public WithEvents TB_Restzeit1 As System.Windows.Forms.TextBox
    Public WithEvents TB_Restzeit2 As System.Windows.Forms.TextBox
    Public WithEvents TB_Restzeit3 As System.Windows.Forms.TextBox
    Public WithEvents TB_Restzeit4 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents L_Typnummer As System.Windows.Forms.Label
    Public WithEvents L_Seriennummer As System.Windows.Forms.Label
    Public WithEvents TB_Stromplan1 As System.Windows.Forms.TextBox
    Public WithEvents TB_Stromplan2 As System.Windows.Forms.TextBox
    Public WithEvents TB_Stromplan3 As System.Windows.Forms.TextBox
    Public WithEvents TB_Stromplan4 As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents L_Bezeichnung As System.Windows.Forms.Label
    Public WithEvents Kanalzustand1 As System.Windows.Forms.Label
    Public WithEvents Kanalzustand2 As System.Windows.Forms.Label
    Public WithEvents Kanalzustand3 As System.Windows.Forms.Label
    Public WithEvents Kanalzustand4 As System.Windows.Forms.Label
    Public WithEvents KSQ1225_verdecker As System.Windows.Forms.Label
    Public WithEvents B_Startbutton1 As System.Windows.Forms.Button
    Public WithEvents B_Startbutton2 As System.Windows.Forms.Button
    Public WithEvents B_Startbutton3 As System.Windows.Forms.Button
    Public WithEvents B_Startbutton4 As System.Windows.Forms.Button
    Public WithEvents B_Hopp_4 As System.Windows.Forms.Button
    Public WithEvents B_Hopp_3 As System.Windows.Forms.Button
    Public WithEvents B_Hopp_2 As System.Windows.Forms.Button
    Public WithEvents B_Hopp_1 As System.Windows.Forms.Button
End Class

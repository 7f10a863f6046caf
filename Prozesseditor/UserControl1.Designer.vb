<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl1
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Strom_Start = New System.Windows.Forms.TextBox()
        Me.Dauer = New System.Windows.Forms.TextBox()
        Me.Strom_Ende = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TB_Strom_maximum = New System.Windows.Forms.TextBox()
        Me.L_Strom_maximum = New System.Windows.Forms.Label()
        Me.Rampe = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Adm² Start"
        '
        'Strom_Start
        '
        Me.Strom_Start.BackColor = System.Drawing.Color.Snow
        Me.Strom_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Strom_Start.Location = New System.Drawing.Point(9, 54)
        Me.Strom_Start.Name = "Strom_Start"
        Me.Strom_Start.Size = New System.Drawing.Size(70, 20)
        Me.Strom_Start.TabIndex = 1
        '
        'Dauer
        '
        Me.Dauer.BackColor = System.Drawing.Color.Snow
        Me.Dauer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dauer.Location = New System.Drawing.Point(85, 54)
        Me.Dauer.Name = "Dauer"
        Me.Dauer.Size = New System.Drawing.Size(85, 20)
        Me.Dauer.TabIndex = 2
        '
        'Strom_Ende
        '
        Me.Strom_Ende.BackColor = System.Drawing.Color.Snow
        Me.Strom_Ende.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Strom_Ende.Location = New System.Drawing.Point(176, 54)
        Me.Strom_Ende.Name = "Strom_Ende"
        Me.Strom_Ende.Size = New System.Drawing.Size(70, 20)
        Me.Strom_Ende.TabIndex = 3
        Me.Strom_Ende.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(85, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Bearbeitungszeit"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(173, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Adm² Ende"
        Me.Label3.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TB_Strom_maximum)
        Me.GroupBox1.Controls.Add(Me.L_Strom_maximum)
        Me.GroupBox1.Controls.Add(Me.Rampe)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Strom_Ende)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Dauer)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Strom_Start)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 89)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Schritt"
        '
        'TB_Strom_maximum
        '
        Me.TB_Strom_maximum.BackColor = System.Drawing.Color.Snow
        Me.TB_Strom_maximum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Strom_maximum.Location = New System.Drawing.Point(85, 19)
        Me.TB_Strom_maximum.Name = "TB_Strom_maximum"
        Me.TB_Strom_maximum.Size = New System.Drawing.Size(85, 20)
        Me.TB_Strom_maximum.TabIndex = 7
        Me.TB_Strom_maximum.Text = "1"
        Me.TB_Strom_maximum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_Strom_maximum.Visible = False
        '
        'L_Strom_maximum
        '
        Me.L_Strom_maximum.AutoSize = True
        Me.L_Strom_maximum.Location = New System.Drawing.Point(173, 21)
        Me.L_Strom_maximum.Name = "L_Strom_maximum"
        Me.L_Strom_maximum.Size = New System.Drawing.Size(51, 13)
        Me.L_Strom_maximum.TabIndex = 8
        Me.L_Strom_maximum.Text = "Stromlimit"
        Me.L_Strom_maximum.Visible = False
        '
        'Rampe
        '
        Me.Rampe.AutoSize = True
        Me.Rampe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Rampe.Location = New System.Drawing.Point(9, 19)
        Me.Rampe.Name = "Rampe"
        Me.Rampe.Size = New System.Drawing.Size(57, 17)
        Me.Rampe.TabIndex = 6
        Me.Rampe.Text = "Rampe"
        Me.Rampe.UseVisualStyleBackColor = True
        '
        'UserControl1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "UserControl1"
        Me.Size = New System.Drawing.Size(264, 89)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Strom_Start As Windows.Forms.TextBox
    Friend WithEvents Dauer As Windows.Forms.TextBox
    Friend WithEvents Strom_Ende As Windows.Forms.TextBox
    Public WithEvents Label1 As Windows.Forms.Label
    Public WithEvents Label2 As Windows.Forms.Label
    Public WithEvents Label3 As Windows.Forms.Label
    Public WithEvents GroupBox1 As Windows.Forms.GroupBox
    Public WithEvents Rampe As Windows.Forms.CheckBox
    Public WithEvents L_Strom_maximum As Windows.Forms.Label
    Public WithEvents TB_Strom_maximum As Windows.Forms.TextBox
End Class

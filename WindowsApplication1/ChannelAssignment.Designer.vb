<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChannelAssignment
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.L_Zuordnung_Bezeichnung = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.L_Zuordnung_NR = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.L_Zuordnung_Bezeichnung)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.L_Zuordnung_NR)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(171, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'L_Zuordnung_Bezeichnung
        '
        Me.L_Zuordnung_Bezeichnung.AutoSize = True
        Me.L_Zuordnung_Bezeichnung.Location = New System.Drawing.Point(6, 21)
        Me.L_Zuordnung_Bezeichnung.Name = "L_Zuordnung_Bezeichnung"
        Me.L_Zuordnung_Bezeichnung.Size = New System.Drawing.Size(39, 13)
        Me.L_Zuordnung_Bezeichnung.TabIndex = 2
        Me.L_Zuordnung_Bezeichnung.Text = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(95, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'L_Zuordnung_NR
        '
        Me.L_Zuordnung_NR.AutoSize = True
        Me.L_Zuordnung_NR.Location = New System.Drawing.Point(6, 40)
        Me.L_Zuordnung_NR.Name = "L_Zuordnung_NR"
        Me.L_Zuordnung_NR.Size = New System.Drawing.Size(39, 13)
        Me.L_Zuordnung_NR.TabIndex = 0
        Me.L_Zuordnung_NR.Text = "Label1"
        Me.L_Zuordnung_NR.Visible = False
        '
        'ChannelAssignment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ChannelAssignment"
        Me.Size = New System.Drawing.Size(171, 46)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents L_Zuordnung_NR As System.Windows.Forms.Label
    Public WithEvents L_Zuordnung_Bezeichnung As System.Windows.Forms.Label

End Class

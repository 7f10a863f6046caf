<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl2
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
        Me.GroupBox_Zuordnung = New System.Windows.Forms.GroupBox()
        Me.SuspendLayout()
        '
        'GroupBox_Zuordnung
        '
        Me.GroupBox_Zuordnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Zuordnung.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Zuordnung.Name = "GroupBox_Zuordnung"
        Me.GroupBox_Zuordnung.Size = New System.Drawing.Size(423, 114)
        Me.GroupBox_Zuordnung.TabIndex = 0
        Me.GroupBox_Zuordnung.TabStop = False
        Me.GroupBox_Zuordnung.Text = "GroupBox1"
        '
        'UserControl2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox_Zuordnung)
        Me.Name = "UserControl2"
        Me.Size = New System.Drawing.Size(423, 114)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Zuordnung As System.Windows.Forms.GroupBox

End Class

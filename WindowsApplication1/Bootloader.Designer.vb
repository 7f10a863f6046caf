<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bootloader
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
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Stopp_Update = New System.Windows.Forms.Button()
        Me.TB_Comport = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Softwareversion = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'B_Update
        '
        Me.B_Update.Location = New System.Drawing.Point(3, 11)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(75, 23)
        Me.B_Update.TabIndex = 0
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = True
        '
        'Stopp_Update
        '
        Me.Stopp_Update.Location = New System.Drawing.Point(84, 11)
        Me.Stopp_Update.Name = "Stopp_Update"
        Me.Stopp_Update.Size = New System.Drawing.Size(75, 23)
        Me.Stopp_Update.TabIndex = 1
        Me.Stopp_Update.Text = "Abbruch"
        Me.Stopp_Update.UseVisualStyleBackColor = True
        '
        'TB_Comport
        '
        Me.TB_Comport.Location = New System.Drawing.Point(3, 40)
        Me.TB_Comport.Name = "TB_Comport"
        Me.TB_Comport.Size = New System.Drawing.Size(75, 20)
        Me.TB_Comport.TabIndex = 2
        Me.TB_Comport.Text = "COM6"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 66)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(161, 23)
        Me.ProgressBar1.TabIndex = 3
        '
        'Softwareversion
        '
        Me.Softwareversion.AutoSize = True
        Me.Softwareversion.Location = New System.Drawing.Point(81, 47)
        Me.Softwareversion.Name = "Softwareversion"
        Me.Softwareversion.Size = New System.Drawing.Size(83, 13)
        Me.Softwareversion.TabIndex = 4
        Me.Softwareversion.Text = "Softwareversion"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Bootloader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Softwareversion)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TB_Comport)
        Me.Controls.Add(Me.Stopp_Update)
        Me.Controls.Add(Me.B_Update)
        Me.Name = "Bootloader"
        Me.Size = New System.Drawing.Size(369, 130)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Public WithEvents B_Update As System.Windows.Forms.Button
    Public WithEvents Stopp_Update As System.Windows.Forms.Button
    Public WithEvents TB_Comport As System.Windows.Forms.TextBox
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents Softwareversion As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class

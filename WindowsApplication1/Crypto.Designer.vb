<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Crypto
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
        B_Code_datei_erzeugen = New Button()
        B_Encrypt = New Button()
        TB2 = New TextBox()
        TB1 = New TextBox()
        TextBox1 = New TextBox()
        SuspendLayout()
        ' 
        ' B_Code_datei_erzeugen
        ' 
        B_Code_datei_erzeugen.Location = New Point(254, 138)
        B_Code_datei_erzeugen.Margin = New Padding(7)
        B_Code_datei_erzeugen.Name = "B_Code_datei_erzeugen"
        B_Code_datei_erzeugen.Size = New Size(348, 51)
        B_Code_datei_erzeugen.TabIndex = 8
        B_Code_datei_erzeugen.Text = "Code_Datei erzeugen"
        B_Code_datei_erzeugen.UseVisualStyleBackColor = True
        ' 
        ' B_Encrypt
        ' 
        B_Encrypt.Location = New Point(462, 2)
        B_Encrypt.Margin = New Padding(7)
        B_Encrypt.Name = "B_Encrypt"
        B_Encrypt.Size = New Size(140, 51)
        B_Encrypt.TabIndex = 7
        B_Encrypt.Text = "Encrypt"
        B_Encrypt.UseVisualStyleBackColor = True
        ' 
        ' TB2
        ' 
        TB2.Location = New Point(7, 65)
        TB2.Margin = New Padding(7)
        TB2.Multiline = True
        TB2.Name = "TB2"
        TB2.Size = New Size(436, 40)
        TB2.TabIndex = 6
        ' 
        ' TB1
        ' 
        TB1.Location = New Point(7, 7)
        TB1.Margin = New Padding(7)
        TB1.Multiline = True
        TB1.Name = "TB1"
        TB1.Size = New Size(436, 40)
        TB1.TabIndex = 5
        ' 
        ' TextBox1
        ' 
        TextBox1.Location = New Point(7, 143)
        TextBox1.Margin = New Padding(7)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(228, 406)
        TextBox1.TabIndex = 9
        ' 
        ' Crypto
        ' 
        AutoScaleDimensions = New SizeF(14F, 29F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(TextBox1)
        Controls.Add(B_Code_datei_erzeugen)
        Controls.Add(B_Encrypt)
        Controls.Add(TB2)
        Controls.Add(TB1)
        Margin = New Padding(7)
        Name = "Crypto"
        Size = New Size(618, 582)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents B_Code_datei_erzeugen As Button
    Friend WithEvents B_Encrypt As Button
    Friend WithEvents TB2 As TextBox
    Friend WithEvents TB1 As TextBox
    Friend WithEvents TextBox1 As TextBox

End Class

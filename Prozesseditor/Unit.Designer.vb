<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_Schritt1 = New System.Windows.Forms.TextBox()
        Me.TB_Schritt2 = New System.Windows.Forms.TextBox()
        Me.TB_Schritt3 = New System.Windows.Forms.TextBox()
        Me.TB_Schritt4 = New System.Windows.Forms.TextBox()
        Me.TB_Stromplan4 = New System.Windows.Forms.TextBox()
        Me.TB_Stromplan3 = New System.Windows.Forms.TextBox()
        Me.TB_Stromplan2 = New System.Windows.Forms.TextBox()
        Me.TB_Stromplan1 = New System.Windows.Forms.TextBox()
        Me.K1 = New System.Windows.Forms.CheckBox()
        Me.K2 = New System.Windows.Forms.CheckBox()
        Me.K3 = New System.Windows.Forms.CheckBox()
        Me.K4 = New System.Windows.Forms.CheckBox()
        Me.B_Label_1 = New System.Windows.Forms.Button()
        Me.B_Label_2 = New System.Windows.Forms.Button()
        Me.B_Label_3 = New System.Windows.Forms.Button()
        Me.B_Label_4 = New System.Windows.Forms.Button()
        Me.B_GO_1 = New System.Windows.Forms.Button()
        Me.B_GO_2 = New System.Windows.Forms.Button()
        Me.B_GO_3 = New System.Windows.Forms.Button()
        Me.B_GO_4 = New System.Windows.Forms.Button()
        Me.B_loeschen1 = New System.Windows.Forms.Button()
        Me.B_loeschen2 = New System.Windows.Forms.Button()
        Me.B_loeschen3 = New System.Windows.Forms.Button()
        Me.B_loeschen4 = New System.Windows.Forms.Button()
        Me.L_KSQproduction_verdecker = New System.Windows.Forms.Label()
        Me.KSQ1225_verdecker = New System.Windows.Forms.Label()
        Me.B_HOPP_4 = New System.Windows.Forms.Button()
        Me.B_HOPP_3 = New System.Windows.Forms.Button()
        Me.B_HOPP_2 = New System.Windows.Forms.Button()
        Me.B_HOPP_1 = New System.Windows.Forms.Button()
        Me.B_Anpassen_1 = New System.Windows.Forms.Button()
        Me.B_Anpassen_2 = New System.Windows.Forms.Button()
        Me.B_Anpassen_3 = New System.Windows.Forms.Button()
        Me.B_Anpassen_4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Fertigungsauftrag"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Stromplan"
        '
        'TB_Schritt1
        '
        Me.TB_Schritt1.BackColor = System.Drawing.Color.Snow
        Me.TB_Schritt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Schritt1.Location = New System.Drawing.Point(3, 53)
        Me.TB_Schritt1.Name = "TB_Schritt1"
        Me.TB_Schritt1.Size = New System.Drawing.Size(70, 20)
        Me.TB_Schritt1.TabIndex = 7
        '
        'TB_Schritt2
        '
        Me.TB_Schritt2.BackColor = System.Drawing.Color.Snow
        Me.TB_Schritt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Schritt2.Location = New System.Drawing.Point(77, 53)
        Me.TB_Schritt2.Name = "TB_Schritt2"
        Me.TB_Schritt2.Size = New System.Drawing.Size(70, 20)
        Me.TB_Schritt2.TabIndex = 6
        '
        'TB_Schritt3
        '
        Me.TB_Schritt3.BackColor = System.Drawing.Color.Snow
        Me.TB_Schritt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Schritt3.Location = New System.Drawing.Point(151, 53)
        Me.TB_Schritt3.Name = "TB_Schritt3"
        Me.TB_Schritt3.Size = New System.Drawing.Size(70, 20)
        Me.TB_Schritt3.TabIndex = 5
        '
        'TB_Schritt4
        '
        Me.TB_Schritt4.BackColor = System.Drawing.Color.Snow
        Me.TB_Schritt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Schritt4.Location = New System.Drawing.Point(225, 53)
        Me.TB_Schritt4.Name = "TB_Schritt4"
        Me.TB_Schritt4.Size = New System.Drawing.Size(70, 20)
        Me.TB_Schritt4.TabIndex = 4
        '
        'TB_Stromplan4
        '
        Me.TB_Stromplan4.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan4.Location = New System.Drawing.Point(225, 15)
        Me.TB_Stromplan4.Name = "TB_Stromplan4"
        Me.TB_Stromplan4.Size = New System.Drawing.Size(70, 20)
        Me.TB_Stromplan4.TabIndex = 3
        '
        'TB_Stromplan3
        '
        Me.TB_Stromplan3.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan3.Location = New System.Drawing.Point(151, 15)
        Me.TB_Stromplan3.Name = "TB_Stromplan3"
        Me.TB_Stromplan3.Size = New System.Drawing.Size(70, 20)
        Me.TB_Stromplan3.TabIndex = 2
        '
        'TB_Stromplan2
        '
        Me.TB_Stromplan2.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan2.Location = New System.Drawing.Point(77, 15)
        Me.TB_Stromplan2.Name = "TB_Stromplan2"
        Me.TB_Stromplan2.Size = New System.Drawing.Size(70, 20)
        Me.TB_Stromplan2.TabIndex = 1
        '
        'TB_Stromplan1
        '
        Me.TB_Stromplan1.BackColor = System.Drawing.Color.Snow
        Me.TB_Stromplan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Stromplan1.Location = New System.Drawing.Point(3, 15)
        Me.TB_Stromplan1.Name = "TB_Stromplan1"
        Me.TB_Stromplan1.Size = New System.Drawing.Size(70, 20)
        Me.TB_Stromplan1.TabIndex = 0
        '
        'K1
        '
        Me.K1.AutoSize = True
        Me.K1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.K1.Location = New System.Drawing.Point(3, 76)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(36, 17)
        Me.K1.TabIndex = 14
        Me.K1.Text = "K1"
        Me.K1.UseVisualStyleBackColor = True
        '
        'K2
        '
        Me.K2.AutoSize = True
        Me.K2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.K2.Location = New System.Drawing.Point(77, 76)
        Me.K2.Name = "K2"
        Me.K2.Size = New System.Drawing.Size(36, 17)
        Me.K2.TabIndex = 15
        Me.K2.Text = "K2"
        Me.K2.UseVisualStyleBackColor = True
        '
        'K3
        '
        Me.K3.AutoSize = True
        Me.K3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.K3.Location = New System.Drawing.Point(151, 76)
        Me.K3.Name = "K3"
        Me.K3.Size = New System.Drawing.Size(36, 17)
        Me.K3.TabIndex = 16
        Me.K3.Text = "K3"
        Me.K3.UseVisualStyleBackColor = True
        '
        'K4
        '
        Me.K4.AutoSize = True
        Me.K4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.K4.Location = New System.Drawing.Point(225, 76)
        Me.K4.Name = "K4"
        Me.K4.Size = New System.Drawing.Size(36, 17)
        Me.K4.TabIndex = 17
        Me.K4.Text = "K4"
        Me.K4.UseVisualStyleBackColor = True
        '
        'B_Label_1
        '
        Me.B_Label_1.Enabled = False
        Me.B_Label_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Label_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Label_1.Location = New System.Drawing.Point(3, 15)
        Me.B_Label_1.Name = "B_Label_1"
        Me.B_Label_1.Size = New System.Drawing.Size(70, 20)
        Me.B_Label_1.TabIndex = 18
        Me.B_Label_1.Text = "Transmit"
        Me.B_Label_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.B_Label_1.UseVisualStyleBackColor = True
        '
        'B_Label_2
        '
        Me.B_Label_2.Enabled = False
        Me.B_Label_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Label_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Label_2.Location = New System.Drawing.Point(77, 15)
        Me.B_Label_2.Name = "B_Label_2"
        Me.B_Label_2.Size = New System.Drawing.Size(71, 20)
        Me.B_Label_2.TabIndex = 19
        Me.B_Label_2.Text = "Transmit"
        Me.B_Label_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.B_Label_2.UseVisualStyleBackColor = True
        '
        'B_Label_3
        '
        Me.B_Label_3.Enabled = False
        Me.B_Label_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Label_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Label_3.Location = New System.Drawing.Point(151, 15)
        Me.B_Label_3.Name = "B_Label_3"
        Me.B_Label_3.Size = New System.Drawing.Size(70, 20)
        Me.B_Label_3.TabIndex = 20
        Me.B_Label_3.Text = "Transmit"
        Me.B_Label_3.UseVisualStyleBackColor = True
        '
        'B_Label_4
        '
        Me.B_Label_4.Enabled = False
        Me.B_Label_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Label_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Label_4.Location = New System.Drawing.Point(225, 15)
        Me.B_Label_4.Name = "B_Label_4"
        Me.B_Label_4.Size = New System.Drawing.Size(70, 20)
        Me.B_Label_4.TabIndex = 21
        Me.B_Label_4.Text = "Transmit"
        Me.B_Label_4.UseVisualStyleBackColor = True
        '
        'B_GO_1
        '
        Me.B_GO_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_GO_1.Location = New System.Drawing.Point(39, 76)
        Me.B_GO_1.Name = "B_GO_1"
        Me.B_GO_1.Size = New System.Drawing.Size(34, 21)
        Me.B_GO_1.TabIndex = 22
        Me.B_GO_1.Text = "GO"
        Me.B_GO_1.UseVisualStyleBackColor = True
        '
        'B_GO_2
        '
        Me.B_GO_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_GO_2.Location = New System.Drawing.Point(114, 76)
        Me.B_GO_2.Name = "B_GO_2"
        Me.B_GO_2.Size = New System.Drawing.Size(34, 21)
        Me.B_GO_2.TabIndex = 23
        Me.B_GO_2.Text = "GO"
        Me.B_GO_2.UseVisualStyleBackColor = True
        '
        'B_GO_3
        '
        Me.B_GO_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_GO_3.Location = New System.Drawing.Point(186, 76)
        Me.B_GO_3.Name = "B_GO_3"
        Me.B_GO_3.Size = New System.Drawing.Size(34, 21)
        Me.B_GO_3.TabIndex = 24
        Me.B_GO_3.Text = "GO"
        Me.B_GO_3.UseVisualStyleBackColor = True
        '
        'B_GO_4
        '
        Me.B_GO_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_GO_4.Location = New System.Drawing.Point(260, 76)
        Me.B_GO_4.Name = "B_GO_4"
        Me.B_GO_4.Size = New System.Drawing.Size(34, 21)
        Me.B_GO_4.TabIndex = 25
        Me.B_GO_4.Text = "GO"
        Me.B_GO_4.UseVisualStyleBackColor = True
        '
        'B_loeschen1
        '
        Me.B_loeschen1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_loeschen1.Location = New System.Drawing.Point(3, 37)
        Me.B_loeschen1.MaximumSize = New System.Drawing.Size(30, 8)
        Me.B_loeschen1.MinimumSize = New System.Drawing.Size(20, 15)
        Me.B_loeschen1.Name = "B_loeschen1"
        Me.B_loeschen1.Size = New System.Drawing.Size(30, 15)
        Me.B_loeschen1.TabIndex = 26
        Me.B_loeschen1.UseVisualStyleBackColor = True
        '
        'B_loeschen2
        '
        Me.B_loeschen2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_loeschen2.Location = New System.Drawing.Point(77, 37)
        Me.B_loeschen2.MaximumSize = New System.Drawing.Size(14, 8)
        Me.B_loeschen2.MinimumSize = New System.Drawing.Size(30, 15)
        Me.B_loeschen2.Name = "B_loeschen2"
        Me.B_loeschen2.Size = New System.Drawing.Size(30, 15)
        Me.B_loeschen2.TabIndex = 27
        Me.B_loeschen2.UseVisualStyleBackColor = True
        '
        'B_loeschen3
        '
        Me.B_loeschen3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_loeschen3.Location = New System.Drawing.Point(151, 37)
        Me.B_loeschen3.MaximumSize = New System.Drawing.Size(14, 8)
        Me.B_loeschen3.MinimumSize = New System.Drawing.Size(30, 15)
        Me.B_loeschen3.Name = "B_loeschen3"
        Me.B_loeschen3.Size = New System.Drawing.Size(30, 15)
        Me.B_loeschen3.TabIndex = 28
        Me.B_loeschen3.UseVisualStyleBackColor = True
        '
        'B_loeschen4
        '
        Me.B_loeschen4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_loeschen4.Location = New System.Drawing.Point(225, 37)
        Me.B_loeschen4.MaximumSize = New System.Drawing.Size(14, 8)
        Me.B_loeschen4.MinimumSize = New System.Drawing.Size(30, 15)
        Me.B_loeschen4.Name = "B_loeschen4"
        Me.B_loeschen4.Size = New System.Drawing.Size(30, 15)
        Me.B_loeschen4.TabIndex = 29
        Me.B_loeschen4.UseVisualStyleBackColor = True
        '
        'L_KSQproduction_verdecker
        '
        Me.L_KSQproduction_verdecker.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.L_KSQproduction_verdecker.Location = New System.Drawing.Point(3, 76)
        Me.L_KSQproduction_verdecker.Name = "L_KSQproduction_verdecker"
        Me.L_KSQproduction_verdecker.Size = New System.Drawing.Size(298, 62)
        Me.L_KSQproduction_verdecker.TabIndex = 30
        Me.L_KSQproduction_verdecker.Text = "Label3"
        Me.L_KSQproduction_verdecker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_KSQproduction_verdecker.Visible = False
        '
        'KSQ1225_verdecker
        '
        Me.KSQ1225_verdecker.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KSQ1225_verdecker.Location = New System.Drawing.Point(78, 15)
        Me.KSQ1225_verdecker.Name = "KSQ1225_verdecker"
        Me.KSQ1225_verdecker.Size = New System.Drawing.Size(223, 85)
        Me.KSQ1225_verdecker.TabIndex = 31
        Me.KSQ1225_verdecker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.KSQ1225_verdecker.Visible = False
        '
        'B_HOPP_4
        '
        Me.B_HOPP_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_HOPP_4.Location = New System.Drawing.Point(225, 76)
        Me.B_HOPP_4.Name = "B_HOPP_4"
        Me.B_HOPP_4.Size = New System.Drawing.Size(34, 21)
        Me.B_HOPP_4.TabIndex = 35
        Me.B_HOPP_4.Text = "HOPP"
        Me.B_HOPP_4.UseVisualStyleBackColor = True
        Me.B_HOPP_4.Visible = False
        '
        'B_HOPP_3
        '
        Me.B_HOPP_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_HOPP_3.Location = New System.Drawing.Point(151, 76)
        Me.B_HOPP_3.Name = "B_HOPP_3"
        Me.B_HOPP_3.Size = New System.Drawing.Size(34, 21)
        Me.B_HOPP_3.TabIndex = 34
        Me.B_HOPP_3.Text = "HOPP"
        Me.B_HOPP_3.UseVisualStyleBackColor = True
        Me.B_HOPP_3.Visible = False
        '
        'B_HOPP_2
        '
        Me.B_HOPP_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_HOPP_2.Location = New System.Drawing.Point(77, 76)
        Me.B_HOPP_2.Name = "B_HOPP_2"
        Me.B_HOPP_2.Size = New System.Drawing.Size(34, 21)
        Me.B_HOPP_2.TabIndex = 33
        Me.B_HOPP_2.Text = "HOPP"
        Me.B_HOPP_2.UseVisualStyleBackColor = True
        Me.B_HOPP_2.Visible = False
        '
        'B_HOPP_1
        '
        Me.B_HOPP_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_HOPP_1.Location = New System.Drawing.Point(3, 76)
        Me.B_HOPP_1.Name = "B_HOPP_1"
        Me.B_HOPP_1.Size = New System.Drawing.Size(34, 21)
        Me.B_HOPP_1.TabIndex = 32
        Me.B_HOPP_1.Text = "HOPP"
        Me.B_HOPP_1.UseVisualStyleBackColor = True
        Me.B_HOPP_1.Visible = False
        '
        'B_Anpassen_1
        '
        Me.B_Anpassen_1.BackColor = System.Drawing.Color.DarkOrange
        Me.B_Anpassen_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Anpassen_1.Location = New System.Drawing.Point(43, 37)
        Me.B_Anpassen_1.MaximumSize = New System.Drawing.Size(30, 8)
        Me.B_Anpassen_1.MinimumSize = New System.Drawing.Size(20, 15)
        Me.B_Anpassen_1.Name = "B_Anpassen_1"
        Me.B_Anpassen_1.Size = New System.Drawing.Size(30, 15)
        Me.B_Anpassen_1.TabIndex = 36
        Me.B_Anpassen_1.UseVisualStyleBackColor = False
        '
        'B_Anpassen_2
        '
        Me.B_Anpassen_2.BackColor = System.Drawing.Color.DarkOrange
        Me.B_Anpassen_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Anpassen_2.Location = New System.Drawing.Point(118, 37)
        Me.B_Anpassen_2.MaximumSize = New System.Drawing.Size(14, 8)
        Me.B_Anpassen_2.MinimumSize = New System.Drawing.Size(30, 15)
        Me.B_Anpassen_2.Name = "B_Anpassen_2"
        Me.B_Anpassen_2.Size = New System.Drawing.Size(30, 15)
        Me.B_Anpassen_2.TabIndex = 37
        Me.B_Anpassen_2.UseVisualStyleBackColor = False
        '
        'B_Anpassen_3
        '
        Me.B_Anpassen_3.BackColor = System.Drawing.Color.DarkOrange
        Me.B_Anpassen_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Anpassen_3.Location = New System.Drawing.Point(191, 37)
        Me.B_Anpassen_3.MaximumSize = New System.Drawing.Size(14, 8)
        Me.B_Anpassen_3.MinimumSize = New System.Drawing.Size(30, 15)
        Me.B_Anpassen_3.Name = "B_Anpassen_3"
        Me.B_Anpassen_3.Size = New System.Drawing.Size(30, 15)
        Me.B_Anpassen_3.TabIndex = 38
        Me.B_Anpassen_3.UseVisualStyleBackColor = False
        '
        'B_Anpassen_4
        '
        Me.B_Anpassen_4.BackColor = System.Drawing.Color.DarkOrange
        Me.B_Anpassen_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Anpassen_4.Location = New System.Drawing.Point(265, 37)
        Me.B_Anpassen_4.MaximumSize = New System.Drawing.Size(14, 8)
        Me.B_Anpassen_4.MinimumSize = New System.Drawing.Size(30, 15)
        Me.B_Anpassen_4.Name = "B_Anpassen_4"
        Me.B_Anpassen_4.Size = New System.Drawing.Size(30, 15)
        Me.B_Anpassen_4.TabIndex = 39
        Me.B_Anpassen_4.UseVisualStyleBackColor = False
        '
        'Unit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.KSQ1225_verdecker)
        Me.Controls.Add(Me.B_Anpassen_4)
        Me.Controls.Add(Me.B_Anpassen_3)
        Me.Controls.Add(Me.B_Anpassen_2)
        Me.Controls.Add(Me.B_Anpassen_1)
        Me.Controls.Add(Me.B_HOPP_4)
        Me.Controls.Add(Me.B_HOPP_3)
        Me.Controls.Add(Me.B_HOPP_2)
        Me.Controls.Add(Me.B_HOPP_1)
        Me.Controls.Add(Me.L_KSQproduction_verdecker)
        Me.Controls.Add(Me.B_loeschen4)
        Me.Controls.Add(Me.B_loeschen3)
        Me.Controls.Add(Me.B_loeschen2)
        Me.Controls.Add(Me.B_loeschen1)
        Me.Controls.Add(Me.B_GO_4)
        Me.Controls.Add(Me.B_GO_3)
        Me.Controls.Add(Me.B_GO_2)
        Me.Controls.Add(Me.B_GO_1)
        Me.Controls.Add(Me.B_Label_4)
        Me.Controls.Add(Me.B_Label_3)
        Me.Controls.Add(Me.B_Label_2)
        Me.Controls.Add(Me.B_Label_1)
        Me.Controls.Add(Me.K4)
        Me.Controls.Add(Me.K3)
        Me.Controls.Add(Me.K2)
        Me.Controls.Add(Me.K1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_Stromplan1)
        Me.Controls.Add(Me.TB_Stromplan2)
        Me.Controls.Add(Me.TB_Stromplan3)
        Me.Controls.Add(Me.TB_Stromplan4)
        Me.Controls.Add(Me.TB_Schritt1)
        Me.Controls.Add(Me.TB_Schritt2)
        Me.Controls.Add(Me.TB_Schritt3)
        Me.Controls.Add(Me.TB_Schritt4)
        Me.Name = "Unit"
        Me.Size = New System.Drawing.Size(300, 100)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TB_Stromplan4 As System.Windows.Forms.TextBox
    Public WithEvents TB_Stromplan3 As System.Windows.Forms.TextBox
    Public WithEvents TB_Stromplan2 As System.Windows.Forms.TextBox
    Public WithEvents TB_Stromplan1 As System.Windows.Forms.TextBox
    Public WithEvents TB_Schritt1 As System.Windows.Forms.TextBox
    Public WithEvents TB_Schritt2 As System.Windows.Forms.TextBox
    Public WithEvents TB_Schritt3 As System.Windows.Forms.TextBox
    Public WithEvents TB_Schritt4 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents K1 As System.Windows.Forms.CheckBox
    Public WithEvents K2 As System.Windows.Forms.CheckBox
    Public WithEvents K3 As System.Windows.Forms.CheckBox
    Public WithEvents K4 As System.Windows.Forms.CheckBox
    Public WithEvents B_Label_1 As System.Windows.Forms.Button
    Public WithEvents B_Label_2 As System.Windows.Forms.Button
    Public WithEvents B_Label_3 As System.Windows.Forms.Button
    Public WithEvents B_Label_4 As System.Windows.Forms.Button
    Public WithEvents B_GO_1 As System.Windows.Forms.Button
    Public WithEvents B_GO_2 As System.Windows.Forms.Button
    Public WithEvents B_GO_3 As System.Windows.Forms.Button
    Public WithEvents B_GO_4 As System.Windows.Forms.Button
    Public WithEvents B_loeschen1 As System.Windows.Forms.Button
    Public WithEvents B_loeschen2 As System.Windows.Forms.Button
    Public WithEvents B_loeschen3 As System.Windows.Forms.Button
    Public WithEvents B_loeschen4 As System.Windows.Forms.Button
    Public WithEvents L_KSQproduction_verdecker As System.Windows.Forms.Label
    Public WithEvents KSQ1225_verdecker As System.Windows.Forms.Label
    Public WithEvents B_HOPP_4 As System.Windows.Forms.Button
    Public WithEvents B_HOPP_3 As System.Windows.Forms.Button
    Public WithEvents B_HOPP_2 As System.Windows.Forms.Button
    Public WithEvents B_HOPP_1 As System.Windows.Forms.Button
    Public WithEvents B_Anpassen_1 As System.Windows.Forms.Button
    Public WithEvents B_Anpassen_2 As System.Windows.Forms.Button
    Public WithEvents B_Anpassen_3 As System.Windows.Forms.Button
    Public WithEvents B_Anpassen_4 As System.Windows.Forms.Button
End Class

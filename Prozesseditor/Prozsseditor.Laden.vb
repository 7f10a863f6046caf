' Loads the process editor and keeps its sixteen step controls in line with the chosen step count.
' load prepares both grids and works out the decimal separator that the current culture does not
' use. It then picks a grid and a table from the radio buttons, raises db_aktion with a query and
' a tag, and clicks B_Prozess_anlegen_uebergeben. The step-count handler enables the first N step
' controls, greys and zeroes the rest up to twelve, and hides the last four. It then runs
' Button1_Click on every control.
Imports Microsoft.VisualBasic

''' <summary>
''' es wird das Usercontrol geladen und nach den Änderungen des Anwenders alle Usercontrol auf diese Darstellung gebracht. Änderungen, die auf einem Usercontrol gemacht werden, erscheinen gleichzeitig auf auf allen Usercontrols 
''' </summary>
Partial Public Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    Public Sub load()

        Dim writable_DGV1 As DataGridView = DataGridView1
        Dim writable_DGV2 As DataGridView = DataGridView2
        writable_DGV1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        writable_DGV2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        initialwert_setzen = 1

        Try
            ' number_separator_nicht gets the other one of comma and point. For any other
            ' separator it keeps its old value, and any error here is swallowed.
            Dim Arbeitstrenn As String = culture_number_separator
            Select Case Arbeitstrenn
                Case ","

                    number_separator_nicht = "."
                Case "."

                    number_separator_nicht = ","
            End Select

        Catch ex As Exception
        End Try

        ' Negative or Spannung mode reads table Prozesseditor into DataGridView1 with tag
        ' PE_auslesen. Otherwise table Programm_positiv goes into DataGridView2 with tag
        ' PE_auslesen1.
        If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then
            DataGridView1.Visible = True
            DataGridView2.Visible = False
            db_command = "Begin;SELECT * FROM `Prozesseditor`; End;"
            RaiseEvent db_aktion(db_command, "PE_auslesen", EventArgs.Empty)
            ' The click comes after RaiseEvent, so the db_aktion handlers have already returned
            ' when it runs.
            Me.B_Prozess_anlegen_uebergeben.PerformClick()
        Else
            DataGridView1.Visible = False
            DataGridView2.Visible = True
            db_command = "Begin;SELECT * FROM `Programm_positiv`; End;"
            RaiseEvent db_aktion(db_command, "PE_auslesen1", EventArgs.Empty)
            Me.B_Prozess_anlegen_uebergeben.PerformClick()
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuD_Anzahl_Schritte.ValueChanged
        Dim UserController(15) As UserControl1
        UserController(0) = UserControl11
        UserController(1) = UserControl12
        UserController(2) = UserControl13
        UserController(3) = UserControl14
        UserController(4) = UserControl15
        UserController(5) = UserControl16
        UserController(6) = UserControl17
        UserController(7) = UserControl18
        UserController(8) = UserControl19
        UserController(9) = UserControl110
        UserController(10) = UserControl111
        UserController(11) = UserControl112
        UserController(12) = UserControl113
        UserController(13) = UserControl114
        UserController(14) = UserControl115
        UserController(15) = UserControl116

        ' Clamps the count to 1..12. Writing Value here raises ValueChanged again, and that second
        ' pass sees a value in range.
        If NuD_Anzahl_Schritte.Value < 1 Then
            NuD_Anzahl_Schritte.Value = 1
        ElseIf NuD_Anzahl_Schritte.Value > 12 Then
            NuD_Anzahl_Schritte.Value = 12
        End If

        Dim i As Integer

        For i = 0 To CInt(NuD_Anzahl_Schritte.Value - 1) Step 1
            UserController(i).GroupBox1.Visible = True
            UserController(i).GroupBox1.Enabled = True

            UserController(i).BackColor = SystemColors.Control

        Next



        ' Example: with 5 steps, controls 0 to 4 are active, while 5 to 11 stay visible but are
        ' disabled, zeroed and dark. With 12 steps this loop runs zero times.
        For i = CInt(NuD_Anzahl_Schritte.Value) To 11 Step 1
            UserController(i).GroupBox1.Enabled = False

            UserController(i).GroupBox1.Visible = True

            UserController(i).Strom_Start.Text = "0"
            UserController(i).Strom_Ende.Text = "0"
            UserController(i).Dauer.Text = "0"
            UserController(i).BackColor = SystemColors.ControlDark
        Next

        ' Controls 12 to 15 are always hidden and zeroed, whatever the step count.
        For i = 12 To 15 Step 1
            UserController(i).GroupBox1.Visible = False
            UserController(i).Strom_Start.Text = "0"
            UserController(i).Strom_Ende.Text = "0"
            UserController(i).Dauer.Text = "0"

        Next

        ' Button1_Click runs on all sixteen controls, hidden ones included, with an empty string
        ' as sender.
        For i = 0 To 15 Step 1
            UserController(i).Button1_Click("", EventArgs.Empty)
        Next i
    End Sub

    ''Die Nachkommatrenner


End Class

''' <summary>
''' Re-raises each ComboBox1 selection change as Zuordnung_Combobox1, passing only the fixed string
''' "change" rather than the selected item.
''' </summary>
Public Class ChannelAssignment

    Public Event Zuordnung_Combobox1(ByVal event_data As String)

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        RaiseEvent Zuordnung_Combobox1("change")
    End Sub

End Class

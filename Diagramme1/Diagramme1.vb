' Designer-marked partial user control that declares a component container, three layout panels
' bound through WithEvents, a public two-dimensional string array, four events and two private
' integers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Diagramme1
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel16 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel15 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel14 As TableLayoutPanel

    ''' <summary>
    ''' Public field, so any holder of the control can replace or edit it directly; it stays Nothing
    ''' until assigned.
    ''' </summary>
    Public daten_splitt(,) As String

    Event zeitraum As zeitraumEventHandler
    Event trackbar_2_event As trackbar_2_eventEventHandler
    Event trackbar_3_event As trackbar_3_eventEventHandler
    Event suchen As suchenEventHandler

    Private y_axis_max1 As Integer
    Private y_axis_max2 As Integer

End Class

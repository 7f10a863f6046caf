Partial Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel_negativ_Prozess As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents NuD_Anzahl_Schritte As NumericUpDown
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents TB_AH_DM2 As TextBox
    Friend WithEvents TB_dauer As TextBox
    Friend WithEvents TB_vorraussichtliches_ende As TextBox
    Friend WithEvents TB_SChichtdicke As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel_Uebergeben As TableLayoutPanel
    Public WithEvents Unit1 As Unit
    Public WithEvents Unit2 As Unit
    Public WithEvents Unit3 As Unit
    Public WithEvents Unit4 As Unit
    Public WithEvents Unit5 As Unit
    Public WithEvents Unit6 As Unit
    Public WithEvents Unit7 As Unit
    Public WithEvents Unit8 As Unit
    Public WithEvents Unit9 As Unit
    Public WithEvents Unit10 As Unit
    Public WithEvents Unit11 As Unit
    Public WithEvents Unit12 As Unit
    Public WithEvents Unit13 As Unit
    Public WithEvents Unit14 As Unit
    Public WithEvents Unit15 As Unit
    Public WithEvents Unit16 As Unit
    Public WithEvents Unit17 As Unit
    Public WithEvents Unit18 As Unit
End Class

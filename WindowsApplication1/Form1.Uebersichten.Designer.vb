Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Einzeluebersicht1 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht2 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht3 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht4 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht5 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht6 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht7 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht8 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht9 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht10 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht11 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht12 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht13 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht14 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht15 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht16 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht17 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht18 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht19 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht20 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht21 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht22 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht23 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents Einzeluebersicht24 As Einzeluebersicht.Einzeluebersicht
    Friend WithEvents FlowLayoutPanel12 As FlowLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox_gruen As TextBox
    Friend WithEvents Label6 As Label
End Class

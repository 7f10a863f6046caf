Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Hauptmenue As MenuStrip
    Friend WithEvents TSI_Status As ToolStripMenuItem
    Friend WithEvents TSI_Prozess As ToolStripMenuItem
    Friend WithEvents TSI_Diagramme As ToolStripMenuItem
    Friend WithEvents TSI_Com As ToolStripMenuItem
    Friend WithEvents Status As Panel
    Friend WithEvents Unit_1 As ToolStripMenuItem
    Friend WithEvents Unit_2 As ToolStripMenuItem
    Friend WithEvents Unit_3 As ToolStripMenuItem
    Friend WithEvents Unit_4 As ToolStripMenuItem
    Friend WithEvents Unit_5 As ToolStripMenuItem
    Friend WithEvents Unit_7 As ToolStripMenuItem
    Friend WithEvents TSI_Settings As ToolStripMenuItem
    Friend WithEvents Com_Verbindungen As TableLayoutPanel
    Friend WithEvents Cc_comport1 As comport3.cc_comport
    Friend WithEvents Cc_comport2 As comport3.cc_comport
    Friend WithEvents Cc_comport4 As comport3.cc_comport
    Friend WithEvents Cc_comport3 As comport3.cc_comport
    Friend WithEvents Cc_comport5 As comport3.cc_comport
    Friend WithEvents Cc_comport6 As comport3.cc_comport
    Friend WithEvents Cc_comport7 As comport3.cc_comport
    Friend WithEvents Cc_comport8 As comport3.cc_comport
    Friend WithEvents Cc_comport9 As comport3.cc_comport
    Friend WithEvents Cc_comport10 As comport3.cc_comport
    Friend WithEvents Cc_comport11 As comport3.cc_comport
    Friend WithEvents Cc_comport12 As comport3.cc_comport
    Friend WithEvents Cc_comport13 As comport3.cc_comport
    Friend WithEvents Cc_comport14 As comport3.cc_comport
    Friend WithEvents Cc_comport15 As comport3.cc_comport
    Friend WithEvents Cc_comport16 As comport3.cc_comport
    Friend WithEvents Raltedor_PRE_Table As TableLayoutPanel
    Friend WithEvents Prozess_anlegen As TableLayoutPanel
    Friend WithEvents Settings As TableLayoutPanel
    Friend WithEvents Prozsseditor2 As Prozesseditor.Prozsseditor
    Friend WithEvents Diagramme As TableLayoutPanel
    Friend WithEvents Diagramme1 As Diagramme
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Diagramme11 As Diagramme1.Diagramme1
    Friend WithEvents Unit_8 As ToolStripMenuItem
End Class

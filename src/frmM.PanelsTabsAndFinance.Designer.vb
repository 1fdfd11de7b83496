Partial Class frmM
    Inherits System.Windows.Forms.Form

    Friend WithEvents panelCalcA1 As System.Windows.Forms.Panel
    Friend WithEvents panelCalcA2 As System.Windows.Forms.Panel
    Friend WithEvents panelConv1 As System.Windows.Forms.Panel
    Friend WithEvents panelConv2 As System.Windows.Forms.Panel
    Friend WithEvents panelFin1 As System.Windows.Forms.Panel
    Friend WithEvents tcCalcs As System.Windows.Forms.TabControl
    Friend WithEvents tpStringCalc As System.Windows.Forms.TabPage
    Friend WithEvents tpAdvancedCalc As System.Windows.Forms.TabPage
    Friend WithEvents FinanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelGeo1 As System.Windows.Forms.Panel
    Friend WithEvents panelGeo2 As System.Windows.Forms.Panel
    Friend WithEvents mnuResult As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerProcessFinance As System.Windows.Forms.Timer
End Class

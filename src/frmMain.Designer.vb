Partial Class frmM
    Inherits System.Windows.Forms.Form

    Friend WithEvents ResultName32 As System.Windows.Forms.Label
    Friend WithEvents ResultName12 As System.Windows.Forms.Label
    Friend WithEvents Result32 As System.Windows.Forms.TextBox
    Friend WithEvents Result22 As System.Windows.Forms.TextBox
    Friend WithEvents Result12 As System.Windows.Forms.TextBox
    Friend WithEvents ValueName3 As System.Windows.Forms.Label
    Friend WithEvents ValueName2 As System.Windows.Forms.Label
    Friend WithEvents ValueName1 As System.Windows.Forms.Label
    Friend WithEvents Value32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Value22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Value12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConverterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeometryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerProcess As System.Windows.Forms.Timer
    Friend WithEvents TimerProcessGeo As System.Windows.Forms.Timer
    Friend WithEvents TimerProcessConv As System.Windows.Forms.Timer
    Friend WithEvents lblFormalName As System.Windows.Forms.Label
    Friend WithEvents cbFormalList As System.Windows.Forms.ComboBox
    Friend WithEvents lblFormalName2 As System.Windows.Forms.Label
    Friend WithEvents cbFormalList2 As System.Windows.Forms.ComboBox
    Friend WithEvents Result52 As System.Windows.Forms.TextBox
    Friend WithEvents Result42 As System.Windows.Forms.TextBox
    Friend WithEvents ResultName52 As System.Windows.Forms.Label
    Friend WithEvents ResultName42 As System.Windows.Forms.Label
    Friend WithEvents BugReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureGeo As System.Windows.Forms.PictureBox
    Friend WithEvents TimerConverter As System.Windows.Forms.Timer
    Friend WithEvents lblPicGeo3 As System.Windows.Forms.Label
    Friend WithEvents lblPicGeo2 As System.Windows.Forms.Label
    Friend WithEvents lblPicGeo1 As System.Windows.Forms.Label
    Friend WithEvents ToolsCalc As System.Windows.Forms.ToolStrip
    Friend WithEvents txtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnApply As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnErase As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCheckUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbFilterConv As System.Windows.Forms.ComboBox

End Class

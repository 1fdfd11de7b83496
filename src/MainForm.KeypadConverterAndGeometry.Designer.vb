Partial Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Designer"
    Friend WithEvents cmdXY As Button
    Friend WithEvents cmdMinus As Button
    Friend WithEvents cmd6 As Button
    Friend WithEvents cmd5 As Button
    Friend WithEvents cmd4 As Button
    Friend WithEvents cmdCos As Button
    Friend WithEvents cmdSqr3 As Button
    Friend WithEvents cmdX3 As Button
    Friend WithEvents cmdPlus As Button
    Friend WithEvents cmd9 As Button
    Friend WithEvents cmd8 As Button
    Friend WithEvents cmd7 As Button
    Friend WithEvents cmdErase As Button
    Friend WithEvents txtResult As TextBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Value1 As NumericUpDown
    Friend WithEvents cbConv As ComboBox
    Friend WithEvents cmdResultConv As Button
    Friend WithEvents cmdEraseConv As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Result10 As TextBox
    Friend WithEvents Result9 As TextBox
    Friend WithEvents Result8 As TextBox
    Friend WithEvents Result7 As TextBox
    Friend WithEvents Result6 As TextBox
    Friend WithEvents Result5 As TextBox
    Friend WithEvents Result4 As TextBox
    Friend WithEvents Result3 As TextBox
    Friend WithEvents Result2 As TextBox
    Friend WithEvents Result1 As TextBox
    Friend WithEvents ResultName1 As Label
    Friend WithEvents ResultName6 As Label
    Friend WithEvents ResultName10 As Label
    Friend WithEvents ResultName9 As Label
    Friend WithEvents ResultName8 As Label
    Friend WithEvents ResultName7 As Label
    Friend WithEvents ResultName5 As Label
    Friend WithEvents ResultName4 As Label
    Friend WithEvents ResultName3 As Label
    Friend WithEvents ResultName2 As Label
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents GroupBox32 As GroupBox
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents ResultName22 As Label
    Friend WithEvents ResultName32 As Label
    Friend WithEvents ResultName12 As Label
    Friend WithEvents Result32 As TextBox
    Friend WithEvents Result22 As TextBox
    Friend WithEvents Result12 As TextBox
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents ValueName3 As Label
    Friend WithEvents ValueName2 As Label
    Friend WithEvents ValueName1 As Label
    Friend WithEvents cmdResultGeo As Button
    Friend WithEvents cmdEraseGeo As Button
    Friend WithEvents Value32 As NumericUpDown
    Friend WithEvents Value22 As NumericUpDown
    Friend WithEvents Value12 As NumericUpDown
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConverterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GeometryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As ToolStripMenuItem
#End Region

End Class

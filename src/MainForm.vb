' Windows Forms main window whose constructor builds its controls and whose Dispose releases the
' component container before the base form. Private fields keep per-instance state for the form's
' handlers, and every control and timer is declared WithEvents so handlers can attach to it with
' Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are created here, so the WithEvents fields stay Nothing until InitializeComponent
    ''' returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the container
        ' throws.
        Try
            ' The container is released only on explicit disposal (disposing True); the finalizer
            ' path passes False and skips it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Combining with String.Empty appends nothing, so this is the current user's roaming
    ''' ApplicationData folder, set when the instance is created, before the constructor body runs.
    ''' </summary>
    Dim sPath5 As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), String.Empty)
    Dim v1 As Double
    Dim op As Char
    ''' <summary>
    ''' The only field here given a non-default start value; op stays Nothing and v1 zero.
    ''' </summary>
    Dim mode As Char = "r"
    Dim sep As String
    ''' <summary>
    ''' These Byte fields hold values 0 to 255 and all start at 0.
    ''' </summary>
    Dim VRound As Byte
    Dim VRound2 As Byte
    Dim VRound3 As Byte
    Dim SaveIn As Byte
    Dim SaveGeo As Byte
    Dim SaveConv As Byte
    Dim SaveCbConv0 As Byte
    Dim SaveCbConv1 As Byte
    Dim SaveCbConv2 As Byte
    Dim SaveCbConv3 As Byte
    Dim SaveCbConv4 As Byte
    Dim SaveCbConv5 As Byte
    Dim SaveCbConv6 As Byte
    Dim SaveCbConv7 As Byte
    Dim SaveCbConv8 As Byte
    Dim SaveCbConv9 As Byte
    Dim SaveCbConv10 As Byte
    Dim SaveCbConv11 As Byte
    Friend WithEvents TimerProcess As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TimerProcessGeo As System.Windows.Forms.Timer
    Friend WithEvents TimerProcessConv As System.Windows.Forms.Timer
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents lblFormalName As Label
    Friend WithEvents cbFormalList As ComboBox
    Friend WithEvents lblFormalName2 As Label
    Friend WithEvents cbFormalList2 As ComboBox
    Friend WithEvents Result52 As TextBox
    Friend WithEvents Result42 As TextBox
    Friend WithEvents ResultName52 As Label
    Friend WithEvents ResultName42 As Label
    Friend WithEvents lblMess As Label
    Friend WithEvents BugReportToolStripMenuItem As ToolStripMenuItem
End Class

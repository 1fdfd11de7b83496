<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtLicense = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtLicense
        '
        Me.txtLicense.Location = New System.Drawing.Point(12, 12)
        Me.txtLicense.Multiline = True
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.ReadOnly = True
        Me.txtLicense.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLicense.Size = New System.Drawing.Size(460, 260)
        Me.txtLicense.Text = "CalcExcess использует компонент System.Resources.Extensions (Microsoft Corporation), " & _
            "распространяемый по лицензии MIT." & vbCrLf & vbCrLf & _
            "Разрешение предоставляется бесплатно любому лицу, получившему копию данного программного " & _
            "обеспечения, использовать его без ограничений при условии сохранения уведомления об авторских правах. " & _
            "Программное обеспечение предоставляется «как есть», без каких-либо гарантий."
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(387, 282)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 25)
        Me.btnClose.Text = "Закрыть"
        '
        'frmLicense
        '
        Me.AcceptButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(484, 317)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtLicense)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Лицензии на компоненты"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button

End Class

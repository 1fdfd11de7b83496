<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckUpdate
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckUpdate))
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdDownload = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblThisVersion = New System.Windows.Forms.Label()
        Me.lblCurVersion = New System.Windows.Forms.Label()
        Me.txtInfoUpdate = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.tips3updates = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(285, 349)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(130, 30)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Закрыть"
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'cmdDownload
        '
        Me.cmdDownload.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdDownload.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cmdDownload.Location = New System.Drawing.Point(12, 349)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.Size = New System.Drawing.Size(263, 30)
        Me.cmdDownload.TabIndex = 0
        Me.cmdDownload.Text = "Установить обновление - 1.5.0"
        Me.cmdDownload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDownload.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ваша версия:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Последняя версия:"
        '
        'lblThisVersion
        '
        Me.lblThisVersion.AutoSize = True
        Me.lblThisVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblThisVersion.Location = New System.Drawing.Point(179, 23)
        Me.lblThisVersion.Name = "lblThisVersion"
        Me.lblThisVersion.Size = New System.Drawing.Size(43, 18)
        Me.lblThisVersion.TabIndex = 3
        Me.lblThisVersion.Text = "1.8.1"
        '
        'lblCurVersion
        '
        Me.lblCurVersion.AutoSize = True
        Me.lblCurVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCurVersion.Location = New System.Drawing.Point(179, 52)
        Me.lblCurVersion.Name = "lblCurVersion"
        Me.lblCurVersion.Size = New System.Drawing.Size(90, 18)
        Me.lblCurVersion.TabIndex = 4
        Me.lblCurVersion.Text = "неизвестно"
        '
        'txtInfoUpdate
        '
        Me.txtInfoUpdate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInfoUpdate.Location = New System.Drawing.Point(12, 116)
        Me.txtInfoUpdate.Multiline = True
        Me.txtInfoUpdate.Name = "txtInfoUpdate"
        Me.txtInfoUpdate.ReadOnly = True
        Me.txtInfoUpdate.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfoUpdate.Size = New System.Drawing.Size(403, 227)
        Me.txtInfoUpdate.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(241, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Информация об обновлении"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDate.Location = New System.Drawing.Point(259, 86)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(108, 18)
        Me.lblDate.TabIndex = 6
        Me.lblDate.Text = "от 03.02.2016"
        '
        'tips3updates
        '
        Me.tips3updates.IsBalloon = True
        Me.tips3updates.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tips3updates.ToolTipTitle = "Подсказка"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 349)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(263, 30)
        Me.ProgressBar1.TabIndex = 7
        Me.ProgressBar1.Visible = False
        '
        'Timer2
        '
        '
        'CheckUpdate
        '
        Me.AcceptButton = Me.cmdDownload
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(426, 394)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.cmdDownload)
        Me.Controls.Add(Me.txtInfoUpdate)
        Me.Controls.Add(Me.lblCurVersion)
        Me.Controls.Add(Me.lblThisVersion)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckUpdate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CalcExcess - Проверка обновления"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdDownload As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblThisVersion As System.Windows.Forms.Label
    Friend WithEvents lblCurVersion As System.Windows.Forms.Label
    Friend WithEvents txtInfoUpdate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents tips3updates As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCECreditMaster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCECreditMaster))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblq1 = New System.Windows.Forms.Label()
        Me.lblq10 = New System.Windows.Forms.Label()
        Me.lblq9 = New System.Windows.Forms.Label()
        Me.pans2 = New System.Windows.Forms.Panel()
        Me.lblCreditVal1 = New System.Windows.Forms.Label()
        Me.txtCreditSum = New System.Windows.Forms.TextBox()
        Me.pans7 = New System.Windows.Forms.Panel()
        Me.rbDifference = New System.Windows.Forms.RadioButton()
        Me.rbAnnuitent = New System.Windows.Forms.RadioButton()
        Me.pans6 = New System.Windows.Forms.Panel()
        Me.lblCreditVal3 = New System.Windows.Forms.Label()
        Me.txtCreditPrePay = New System.Windows.Forms.TextBox()
        Me.rbYesPrePay = New System.Windows.Forms.RadioButton()
        Me.rbNoPrePay = New System.Windows.Forms.RadioButton()
        Me.pans5 = New System.Windows.Forms.Panel()
        Me.nudCreditMonth = New System.Windows.Forms.NumericUpDown()
        Me.lblCreditMonth = New System.Windows.Forms.Label()
        Me.lblCreditYears = New System.Windows.Forms.Label()
        Me.nudCreditYears = New System.Windows.Forms.NumericUpDown()
        Me.pans1 = New System.Windows.Forms.Panel()
        Me.rbEUR = New System.Windows.Forms.RadioButton()
        Me.rbUSD = New System.Windows.Forms.RadioButton()
        Me.rbRUR = New System.Windows.Forms.RadioButton()
        Me.lblq8 = New System.Windows.Forms.Label()
        Me.lblq7 = New System.Windows.Forms.Label()
        Me.pans4 = New System.Windows.Forms.Panel()
        Me.dtpCreditDate = New System.Windows.Forms.DateTimePicker()
        Me.lblq6 = New System.Windows.Forms.Label()
        Me.pans3 = New System.Windows.Forms.Panel()
        Me.lblCreditVal2 = New System.Windows.Forms.Label()
        Me.txtCreditFirstPaidVal = New System.Windows.Forms.TextBox()
        Me.lblq5 = New System.Windows.Forms.Label()
        Me.lblq4 = New System.Windows.Forms.Label()
        Me.lblq3 = New System.Windows.Forms.Label()
        Me.lblq2 = New System.Windows.Forms.Label()
        Me.pans8 = New System.Windows.Forms.Panel()
        Me.lblPer4 = New System.Windows.Forms.Label()
        Me.txtCreditPercent = New System.Windows.Forms.TextBox()
        Me.pans9 = New System.Windows.Forms.Panel()
        Me.lblPer2 = New System.Windows.Forms.Label()
        Me.txtCreditOneComVal = New System.Windows.Forms.TextBox()
        Me.txtCreditOneComPer = New System.Windows.Forms.TextBox()
        Me.lblCreditVal5 = New System.Windows.Forms.Label()
        Me.pans10 = New System.Windows.Forms.Panel()
        Me.lblPer3 = New System.Windows.Forms.Label()
        Me.txtCreditRegComVal = New System.Windows.Forms.TextBox()
        Me.txtCreditRegComPer = New System.Windows.Forms.TextBox()
        Me.lblCreditVal6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.pans2.SuspendLayout()
        Me.pans7.SuspendLayout()
        Me.pans6.SuspendLayout()
        Me.pans5.SuspendLayout()
        CType(Me.nudCreditMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCreditYears, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pans1.SuspendLayout()
        Me.pans4.SuspendLayout()
        Me.pans3.SuspendLayout()
        Me.pans8.SuspendLayout()
        Me.pans9.SuspendLayout()
        Me.pans10.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(408, 561)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(262, 47)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(5, 6)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(120, 35)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Рассчитать"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(136, 6)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(120, 35)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Отмена"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblq1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq10, 0, 18)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq9, 0, 16)
        Me.TableLayoutPanel3.Controls.Add(Me.pans2, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.pans7, 0, 13)
        Me.TableLayoutPanel3.Controls.Add(Me.pans6, 0, 11)
        Me.TableLayoutPanel3.Controls.Add(Me.pans5, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.pans1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq8, 0, 14)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq7, 0, 12)
        Me.TableLayoutPanel3.Controls.Add(Me.pans4, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq6, 0, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.pans3, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq5, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq4, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq3, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblq2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.pans8, 0, 15)
        Me.TableLayoutPanel3.Controls.Add(Me.pans9, 0, 17)
        Me.TableLayoutPanel3.Controls.Add(Me.pans10, 0, 19)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 21
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(663, 546)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'lblq1
        '
        Me.lblq1.AutoSize = True
        Me.lblq1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq1.Location = New System.Drawing.Point(3, 0)
        Me.lblq1.Name = "lblq1"
        Me.lblq1.Size = New System.Drawing.Size(240, 19)
        Me.lblq1.TabIndex = 0
        Me.lblq1.Text = "1. В какой валюте Ваш кредит?"
        '
        'lblq10
        '
        Me.lblq10.AutoSize = True
        Me.lblq10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq10.Location = New System.Drawing.Point(3, 486)
        Me.lblq10.Name = "lblq10"
        Me.lblq10.Size = New System.Drawing.Size(656, 19)
        Me.lblq10.TabIndex = 0
        Me.lblq10.Text = "10. Сколько комиссионных сборов поверх самого кредита нужно платить ежемесячно?"
        '
        'lblq9
        '
        Me.lblq9.AutoSize = True
        Me.lblq9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq9.Location = New System.Drawing.Point(3, 432)
        Me.lblq9.Name = "lblq9"
        Me.lblq9.Size = New System.Drawing.Size(409, 19)
        Me.lblq9.TabIndex = 0
        Me.lblq9.Text = "9. Сколько нужно заплатить за оформление кредита?"
        '
        'pans2
        '
        Me.pans2.Controls.Add(Me.lblCreditVal1)
        Me.pans2.Controls.Add(Me.txtCreditSum)
        Me.pans2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans2.Location = New System.Drawing.Point(3, 77)
        Me.pans2.Name = "pans2"
        Me.pans2.Size = New System.Drawing.Size(657, 28)
        Me.pans2.TabIndex = 3
        '
        'lblCreditVal1
        '
        Me.lblCreditVal1.AutoSize = True
        Me.lblCreditVal1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCreditVal1.Location = New System.Drawing.Point(246, 3)
        Me.lblCreditVal1.Name = "lblCreditVal1"
        Me.lblCreditVal1.Size = New System.Drawing.Size(17, 18)
        Me.lblCreditVal1.TabIndex = 3
        Me.lblCreditVal1.Text = "R"
        '
        'txtCreditSum
        '
        Me.txtCreditSum.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCreditSum.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditSum.Location = New System.Drawing.Point(0, 0)
        Me.txtCreditSum.Name = "txtCreditSum"
        Me.txtCreditSum.Size = New System.Drawing.Size(240, 26)
        Me.txtCreditSum.TabIndex = 2
        '
        'pans7
        '
        Me.pans7.Controls.Add(Me.rbDifference)
        Me.pans7.Controls.Add(Me.rbAnnuitent)
        Me.pans7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans7.Location = New System.Drawing.Point(3, 347)
        Me.pans7.Name = "pans7"
        Me.pans7.Size = New System.Drawing.Size(657, 28)
        Me.pans7.TabIndex = 1
        '
        'rbDifference
        '
        Me.rbDifference.AutoSize = True
        Me.rbDifference.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbDifference.Location = New System.Drawing.Point(119, 3)
        Me.rbDifference.Name = "rbDifference"
        Me.rbDifference.Size = New System.Drawing.Size(319, 22)
        Me.rbDifference.TabIndex = 0
        Me.rbDifference.TabStop = True
        Me.rbDifference.Text = "С каждым месяцем всё меньше и меньше"
        Me.rbDifference.UseVisualStyleBackColor = True
        '
        'rbAnnuitent
        '
        Me.rbAnnuitent.AutoSize = True
        Me.rbAnnuitent.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbAnnuitent.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbAnnuitent.Location = New System.Drawing.Point(0, 0)
        Me.rbAnnuitent.Name = "rbAnnuitent"
        Me.rbAnnuitent.Size = New System.Drawing.Size(111, 28)
        Me.rbAnnuitent.TabIndex = 0
        Me.rbAnnuitent.TabStop = True
        Me.rbAnnuitent.Text = "Одинаковую"
        Me.rbAnnuitent.UseVisualStyleBackColor = True
        '
        'pans6
        '
        Me.pans6.Controls.Add(Me.lblCreditVal3)
        Me.pans6.Controls.Add(Me.txtCreditPrePay)
        Me.pans6.Controls.Add(Me.rbYesPrePay)
        Me.pans6.Controls.Add(Me.rbNoPrePay)
        Me.pans6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans6.Location = New System.Drawing.Point(3, 293)
        Me.pans6.Name = "pans6"
        Me.pans6.Size = New System.Drawing.Size(657, 28)
        Me.pans6.TabIndex = 1
        '
        'lblCreditVal3
        '
        Me.lblCreditVal3.AutoSize = True
        Me.lblCreditVal3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCreditVal3.Location = New System.Drawing.Point(478, 5)
        Me.lblCreditVal3.Name = "lblCreditVal3"
        Me.lblCreditVal3.Size = New System.Drawing.Size(17, 18)
        Me.lblCreditVal3.TabIndex = 3
        Me.lblCreditVal3.Text = "R"
        '
        'txtCreditPrePay
        '
        Me.txtCreditPrePay.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditPrePay.Location = New System.Drawing.Point(350, 2)
        Me.txtCreditPrePay.Name = "txtCreditPrePay"
        Me.txtCreditPrePay.Size = New System.Drawing.Size(122, 26)
        Me.txtCreditPrePay.TabIndex = 1
        '
        'rbYesPrePay
        '
        Me.rbYesPrePay.AutoSize = True
        Me.rbYesPrePay.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbYesPrePay.Location = New System.Drawing.Point(119, 3)
        Me.rbYesPrePay.Name = "rbYesPrePay"
        Me.rbYesPrePay.Size = New System.Drawing.Size(225, 22)
        Me.rbYesPrePay.TabIndex = 0
        Me.rbYesPrePay.TabStop = True
        Me.rbYesPrePay.Text = "Да, а именно выплачивая по"
        Me.rbYesPrePay.UseVisualStyleBackColor = True
        '
        'rbNoPrePay
        '
        Me.rbNoPrePay.AutoSize = True
        Me.rbNoPrePay.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbNoPrePay.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbNoPrePay.Location = New System.Drawing.Point(0, 0)
        Me.rbNoPrePay.Name = "rbNoPrePay"
        Me.rbNoPrePay.Size = New System.Drawing.Size(52, 28)
        Me.rbNoPrePay.TabIndex = 0
        Me.rbNoPrePay.TabStop = True
        Me.rbNoPrePay.Text = "Нет"
        Me.rbNoPrePay.UseVisualStyleBackColor = True
        '
        'pans5
        '
        Me.pans5.Controls.Add(Me.nudCreditMonth)
        Me.pans5.Controls.Add(Me.lblCreditMonth)
        Me.pans5.Controls.Add(Me.lblCreditYears)
        Me.pans5.Controls.Add(Me.nudCreditYears)
        Me.pans5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans5.Location = New System.Drawing.Point(3, 239)
        Me.pans5.Name = "pans5"
        Me.pans5.Size = New System.Drawing.Size(657, 28)
        Me.pans5.TabIndex = 1
        '
        'nudCreditMonth
        '
        Me.nudCreditMonth.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nudCreditMonth.Location = New System.Drawing.Point(119, 0)
        Me.nudCreditMonth.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.nudCreditMonth.Name = "nudCreditMonth"
        Me.nudCreditMonth.Size = New System.Drawing.Size(79, 26)
        Me.nudCreditMonth.TabIndex = 2
        '
        'lblCreditMonth
        '
        Me.lblCreditMonth.AutoSize = True
        Me.lblCreditMonth.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCreditMonth.Location = New System.Drawing.Point(204, 4)
        Me.lblCreditMonth.Name = "lblCreditMonth"
        Me.lblCreditMonth.Size = New System.Drawing.Size(66, 18)
        Me.lblCreditMonth.TabIndex = 1
        Me.lblCreditMonth.Text = "месяцев"
        '
        'lblCreditYears
        '
        Me.lblCreditYears.AutoSize = True
        Me.lblCreditYears.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCreditYears.Location = New System.Drawing.Point(75, 4)
        Me.lblCreditYears.Name = "lblCreditYears"
        Me.lblCreditYears.Size = New System.Drawing.Size(32, 18)
        Me.lblCreditYears.TabIndex = 1
        Me.lblCreditYears.Text = "лет"
        '
        'nudCreditYears
        '
        Me.nudCreditYears.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudCreditYears.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nudCreditYears.Location = New System.Drawing.Point(0, 0)
        Me.nudCreditYears.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudCreditYears.Name = "nudCreditYears"
        Me.nudCreditYears.Size = New System.Drawing.Size(69, 26)
        Me.nudCreditYears.TabIndex = 0
        '
        'pans1
        '
        Me.pans1.Controls.Add(Me.rbEUR)
        Me.pans1.Controls.Add(Me.rbUSD)
        Me.pans1.Controls.Add(Me.rbRUR)
        Me.pans1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans1.Location = New System.Drawing.Point(3, 23)
        Me.pans1.Name = "pans1"
        Me.pans1.Size = New System.Drawing.Size(657, 28)
        Me.pans1.TabIndex = 1
        '
        'rbEUR
        '
        Me.rbEUR.AutoSize = True
        Me.rbEUR.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbEUR.Location = New System.Drawing.Point(205, 3)
        Me.rbEUR.Name = "rbEUR"
        Me.rbEUR.Size = New System.Drawing.Size(58, 22)
        Me.rbEUR.TabIndex = 0
        Me.rbEUR.TabStop = True
        Me.rbEUR.Text = "Евро"
        Me.rbEUR.UseVisualStyleBackColor = True
        '
        'rbUSD
        '
        Me.rbUSD.AutoSize = True
        Me.rbUSD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbUSD.Location = New System.Drawing.Point(94, 3)
        Me.rbUSD.Name = "rbUSD"
        Me.rbUSD.Size = New System.Drawing.Size(86, 22)
        Me.rbUSD.TabIndex = 0
        Me.rbUSD.TabStop = True
        Me.rbUSD.Text = "Доллары"
        Me.rbUSD.UseVisualStyleBackColor = True
        '
        'rbRUR
        '
        Me.rbRUR.AutoSize = True
        Me.rbRUR.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbRUR.Location = New System.Drawing.Point(3, 3)
        Me.rbRUR.Name = "rbRUR"
        Me.rbRUR.Size = New System.Drawing.Size(66, 22)
        Me.rbRUR.TabIndex = 0
        Me.rbRUR.TabStop = True
        Me.rbRUR.Text = "Рубли"
        Me.rbRUR.UseVisualStyleBackColor = True
        '
        'lblq8
        '
        Me.lblq8.AutoSize = True
        Me.lblq8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq8.Location = New System.Drawing.Point(3, 378)
        Me.lblq8.Name = "lblq8"
        Me.lblq8.Size = New System.Drawing.Size(392, 19)
        Me.lblq8.TabIndex = 0
        Me.lblq8.Text = "8. На какой процент по кредиту вы рассчитываете?"
        '
        'lblq7
        '
        Me.lblq7.AutoSize = True
        Me.lblq7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq7.Location = New System.Drawing.Point(3, 324)
        Me.lblq7.Name = "lblq7"
        Me.lblq7.Size = New System.Drawing.Size(515, 19)
        Me.lblq7.TabIndex = 0
        Me.lblq7.Text = "7. Вы хотите платить каждый месяц одинаковую сумму или разные?"
        '
        'pans4
        '
        Me.pans4.Controls.Add(Me.dtpCreditDate)
        Me.pans4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans4.Location = New System.Drawing.Point(3, 185)
        Me.pans4.Name = "pans4"
        Me.pans4.Size = New System.Drawing.Size(657, 28)
        Me.pans4.TabIndex = 1
        '
        'dtpCreditDate
        '
        Me.dtpCreditDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.dtpCreditDate.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.dtpCreditDate.Location = New System.Drawing.Point(0, 0)
        Me.dtpCreditDate.Name = "dtpCreditDate"
        Me.dtpCreditDate.Size = New System.Drawing.Size(240, 26)
        Me.dtpCreditDate.TabIndex = 0
        '
        'lblq6
        '
        Me.lblq6.AutoSize = True
        Me.lblq6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq6.Location = New System.Drawing.Point(3, 270)
        Me.lblq6.Name = "lblq6"
        Me.lblq6.Size = New System.Drawing.Size(312, 19)
        Me.lblq6.TabIndex = 0
        Me.lblq6.Text = "6. Вы хотите погасить кредит досрочно?"
        '
        'pans3
        '
        Me.pans3.Controls.Add(Me.lblCreditVal2)
        Me.pans3.Controls.Add(Me.txtCreditFirstPaidVal)
        Me.pans3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans3.Location = New System.Drawing.Point(3, 131)
        Me.pans3.Name = "pans3"
        Me.pans3.Size = New System.Drawing.Size(657, 28)
        Me.pans3.TabIndex = 1
        '
        'lblCreditVal2
        '
        Me.lblCreditVal2.AutoSize = True
        Me.lblCreditVal2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCreditVal2.Location = New System.Drawing.Point(105, 3)
        Me.lblCreditVal2.Name = "lblCreditVal2"
        Me.lblCreditVal2.Size = New System.Drawing.Size(17, 18)
        Me.lblCreditVal2.TabIndex = 3
        Me.lblCreditVal2.Text = "R"
        '
        'txtCreditFirstPaidVal
        '
        Me.txtCreditFirstPaidVal.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCreditFirstPaidVal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditFirstPaidVal.Location = New System.Drawing.Point(0, 0)
        Me.txtCreditFirstPaidVal.Name = "txtCreditFirstPaidVal"
        Me.txtCreditFirstPaidVal.Size = New System.Drawing.Size(99, 26)
        Me.txtCreditFirstPaidVal.TabIndex = 1
        '
        'lblq5
        '
        Me.lblq5.AutoSize = True
        Me.lblq5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq5.Location = New System.Drawing.Point(3, 216)
        Me.lblq5.Name = "lblq5"
        Me.lblq5.Size = New System.Drawing.Size(338, 19)
        Me.lblq5.TabIndex = 0
        Me.lblq5.Text = "5. За какое время нужно выплатить кредит?"
        '
        'lblq4
        '
        Me.lblq4.AutoSize = True
        Me.lblq4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq4.Location = New System.Drawing.Point(3, 162)
        Me.lblq4.Name = "lblq4"
        Me.lblq4.Size = New System.Drawing.Size(447, 19)
        Me.lblq4.TabIndex = 0
        Me.lblq4.Text = "4. Когда Вы оформили или собираетесь оформить кредит?"
        '
        'lblq3
        '
        Me.lblq3.AutoSize = True
        Me.lblq3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq3.Location = New System.Drawing.Point(3, 108)
        Me.lblq3.Name = "lblq3"
        Me.lblq3.Size = New System.Drawing.Size(245, 19)
        Me.lblq3.TabIndex = 0
        Me.lblq3.Text = "3. Сколько Вы заплатите сразу?"
        '
        'lblq2
        '
        Me.lblq2.AutoSize = True
        Me.lblq2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblq2.Location = New System.Drawing.Point(3, 54)
        Me.lblq2.Name = "lblq2"
        Me.lblq2.Size = New System.Drawing.Size(249, 19)
        Me.lblq2.TabIndex = 0
        Me.lblq2.Text = "2. Сколько стоит Ваша покупка?"
        '
        'pans8
        '
        Me.pans8.Controls.Add(Me.lblPer4)
        Me.pans8.Controls.Add(Me.txtCreditPercent)
        Me.pans8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans8.Location = New System.Drawing.Point(3, 401)
        Me.pans8.Name = "pans8"
        Me.pans8.Size = New System.Drawing.Size(657, 28)
        Me.pans8.TabIndex = 1
        '
        'lblPer4
        '
        Me.lblPer4.AutoSize = True
        Me.lblPer4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPer4.Location = New System.Drawing.Point(105, 3)
        Me.lblPer4.Name = "lblPer4"
        Me.lblPer4.Size = New System.Drawing.Size(23, 18)
        Me.lblPer4.TabIndex = 3
        Me.lblPer4.Text = "%"
        '
        'txtCreditPercent
        '
        Me.txtCreditPercent.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCreditPercent.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditPercent.Location = New System.Drawing.Point(0, 0)
        Me.txtCreditPercent.Name = "txtCreditPercent"
        Me.txtCreditPercent.Size = New System.Drawing.Size(99, 26)
        Me.txtCreditPercent.TabIndex = 1
        '
        'pans9
        '
        Me.pans9.Controls.Add(Me.lblPer2)
        Me.pans9.Controls.Add(Me.txtCreditOneComVal)
        Me.pans9.Controls.Add(Me.txtCreditOneComPer)
        Me.pans9.Controls.Add(Me.lblCreditVal5)
        Me.pans9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans9.Location = New System.Drawing.Point(3, 455)
        Me.pans9.Name = "pans9"
        Me.pans9.Size = New System.Drawing.Size(657, 28)
        Me.pans9.TabIndex = 1
        '
        'lblPer2
        '
        Me.lblPer2.AutoSize = True
        Me.lblPer2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPer2.Location = New System.Drawing.Point(218, 6)
        Me.lblPer2.Name = "lblPer2"
        Me.lblPer2.Size = New System.Drawing.Size(23, 18)
        Me.lblPer2.TabIndex = 3
        Me.lblPer2.Text = "%"
        '
        'txtCreditOneComVal
        '
        Me.txtCreditOneComVal.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCreditOneComVal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditOneComVal.Location = New System.Drawing.Point(0, 0)
        Me.txtCreditOneComVal.Name = "txtCreditOneComVal"
        Me.txtCreditOneComVal.Size = New System.Drawing.Size(99, 26)
        Me.txtCreditOneComVal.TabIndex = 1
        '
        'txtCreditOneComPer
        '
        Me.txtCreditOneComPer.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditOneComPer.Location = New System.Drawing.Point(152, 0)
        Me.txtCreditOneComPer.Name = "txtCreditOneComPer"
        Me.txtCreditOneComPer.Size = New System.Drawing.Size(60, 26)
        Me.txtCreditOneComPer.TabIndex = 1
        '
        'lblCreditVal5
        '
        Me.lblCreditVal5.AutoSize = True
        Me.lblCreditVal5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCreditVal5.Location = New System.Drawing.Point(105, 6)
        Me.lblCreditVal5.Name = "lblCreditVal5"
        Me.lblCreditVal5.Size = New System.Drawing.Size(51, 18)
        Me.lblCreditVal5.TabIndex = 3
        Me.lblCreditVal5.Text = "R или "
        '
        'pans10
        '
        Me.pans10.Controls.Add(Me.lblPer3)
        Me.pans10.Controls.Add(Me.txtCreditRegComVal)
        Me.pans10.Controls.Add(Me.txtCreditRegComPer)
        Me.pans10.Controls.Add(Me.lblCreditVal6)
        Me.pans10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pans10.Location = New System.Drawing.Point(3, 509)
        Me.pans10.Name = "pans10"
        Me.pans10.Size = New System.Drawing.Size(657, 28)
        Me.pans10.TabIndex = 1
        '
        'lblPer3
        '
        Me.lblPer3.AutoSize = True
        Me.lblPer3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPer3.Location = New System.Drawing.Point(218, 5)
        Me.lblPer3.Name = "lblPer3"
        Me.lblPer3.Size = New System.Drawing.Size(23, 18)
        Me.lblPer3.TabIndex = 3
        Me.lblPer3.Text = "%"
        '
        'txtCreditRegComVal
        '
        Me.txtCreditRegComVal.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCreditRegComVal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditRegComVal.Location = New System.Drawing.Point(0, 0)
        Me.txtCreditRegComVal.Name = "txtCreditRegComVal"
        Me.txtCreditRegComVal.Size = New System.Drawing.Size(99, 26)
        Me.txtCreditRegComVal.TabIndex = 1
        '
        'txtCreditRegComPer
        '
        Me.txtCreditRegComPer.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCreditRegComPer.Location = New System.Drawing.Point(152, 2)
        Me.txtCreditRegComPer.Name = "txtCreditRegComPer"
        Me.txtCreditRegComPer.Size = New System.Drawing.Size(60, 26)
        Me.txtCreditRegComPer.TabIndex = 1
        '
        'lblCreditVal6
        '
        Me.lblCreditVal6.AutoSize = True
        Me.lblCreditVal6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCreditVal6.Location = New System.Drawing.Point(105, 5)
        Me.lblCreditVal6.Name = "lblCreditVal6"
        Me.lblCreditVal6.Size = New System.Drawing.Size(51, 18)
        Me.lblCreditVal6.TabIndex = 3
        Me.lblCreditVal6.Text = "R или "
        '
        'frmCECreditMaster
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(682, 620)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCECreditMaster"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Помощник по расчету кредита - CalcExcess"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.pans2.ResumeLayout(False)
        Me.pans2.PerformLayout()
        Me.pans7.ResumeLayout(False)
        Me.pans7.PerformLayout()
        Me.pans6.ResumeLayout(False)
        Me.pans6.PerformLayout()
        Me.pans5.ResumeLayout(False)
        Me.pans5.PerformLayout()
        CType(Me.nudCreditMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCreditYears, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pans1.ResumeLayout(False)
        Me.pans1.PerformLayout()
        Me.pans4.ResumeLayout(False)
        Me.pans3.ResumeLayout(False)
        Me.pans3.PerformLayout()
        Me.pans8.ResumeLayout(False)
        Me.pans8.PerformLayout()
        Me.pans9.ResumeLayout(False)
        Me.pans9.PerformLayout()
        Me.pans10.ResumeLayout(False)
        Me.pans10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblq1 As System.Windows.Forms.Label
    Friend WithEvents lblq2 As System.Windows.Forms.Label
    Friend WithEvents lblq3 As System.Windows.Forms.Label
    Friend WithEvents lblq4 As System.Windows.Forms.Label
    Friend WithEvents lblq5 As System.Windows.Forms.Label
    Friend WithEvents lblq6 As System.Windows.Forms.Label
    Friend WithEvents lblq7 As System.Windows.Forms.Label
    Friend WithEvents lblq8 As System.Windows.Forms.Label
    Friend WithEvents lblq9 As System.Windows.Forms.Label
    Friend WithEvents lblq10 As System.Windows.Forms.Label
    Friend WithEvents pans1 As System.Windows.Forms.Panel
    Friend WithEvents rbEUR As System.Windows.Forms.RadioButton
    Friend WithEvents rbUSD As System.Windows.Forms.RadioButton
    Friend WithEvents rbRUR As System.Windows.Forms.RadioButton
    Friend WithEvents pans3 As System.Windows.Forms.Panel
    Friend WithEvents pans4 As System.Windows.Forms.Panel
    Friend WithEvents pans7 As System.Windows.Forms.Panel
    Friend WithEvents pans6 As System.Windows.Forms.Panel
    Friend WithEvents pans5 As System.Windows.Forms.Panel
    Friend WithEvents pans2 As System.Windows.Forms.Panel
    Friend WithEvents txtCreditSum As System.Windows.Forms.TextBox
    Friend WithEvents pans8 As System.Windows.Forms.Panel
    Friend WithEvents pans9 As System.Windows.Forms.Panel
    Friend WithEvents pans10 As System.Windows.Forms.Panel
    Friend WithEvents rbDifference As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnnuitent As System.Windows.Forms.RadioButton
    Friend WithEvents txtCreditPrePay As System.Windows.Forms.TextBox
    Friend WithEvents rbYesPrePay As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoPrePay As System.Windows.Forms.RadioButton
    Friend WithEvents txtCreditPercent As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditOneComVal As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditRegComVal As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditFirstPaidVal As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditVal1 As System.Windows.Forms.Label
    Friend WithEvents lblCreditVal3 As System.Windows.Forms.Label
    Friend WithEvents nudCreditYears As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCreditVal2 As System.Windows.Forms.Label
    Friend WithEvents lblPer4 As System.Windows.Forms.Label
    Friend WithEvents dtpCreditDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents nudCreditMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCreditMonth As System.Windows.Forms.Label
    Friend WithEvents lblCreditYears As System.Windows.Forms.Label
    Friend WithEvents lblPer2 As System.Windows.Forms.Label
    Friend WithEvents txtCreditOneComPer As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditVal5 As System.Windows.Forms.Label
    Friend WithEvents lblPer3 As System.Windows.Forms.Label
    Friend WithEvents txtCreditRegComPer As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditVal6 As System.Windows.Forms.Label

End Class

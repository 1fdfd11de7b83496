<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabMain = New System.Windows.Forms.TabPage()
        Me.cbDontStartPage = New System.Windows.Forms.CheckBox()
        Me.cbCheckUpdate = New System.Windows.Forms.CheckBox()
        Me.cbAutostart = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.tabConv = New System.Windows.Forms.TabPage()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.tabGeo = New System.Windows.Forms.TabPage()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.tabCalc = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tpStringCalcOpt = New System.Windows.Forms.TabPage()
        Me.cbCopyResultString = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbDontEnterFiz = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudStringCalcLimit = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudStringCalcRound = New System.Windows.Forms.NumericUpDown()
        Me.tpAdvanceCalcOpt = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.tabFinance = New System.Windows.Forms.TabPage()
        Me.cbSaveFinance = New System.Windows.Forms.CheckBox()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.tpFinValute = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbShowCountryIcons = New System.Windows.Forms.CheckBox()
        Me.cbSelectPopValute = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbSaveValute = New System.Windows.Forms.CheckBox()
        Me.nudValuteRound = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tpFinCredit = New System.Windows.Forms.TabPage()
        Me.cbActivCreditHelper = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tabConv.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGeo.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCalc.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tpStringCalcOpt.SuspendLayout()
        CType(Me.nudStringCalcLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStringCalcRound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAdvanceCalcOpt.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFinance.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.tpFinValute.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudValuteRound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFinCredit.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(216, 381)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(98, 30)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "ОК"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(424, 381)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(98, 30)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Отмена"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabMain)
        Me.TabControl1.Controls.Add(Me.tabConv)
        Me.TabControl1.Controls.Add(Me.tabGeo)
        Me.TabControl1.Controls.Add(Me.tabCalc)
        Me.TabControl1.Controls.Add(Me.tabFinance)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(9, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(517, 363)
        Me.TabControl1.TabIndex = 1
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.cbDontStartPage)
        Me.tabMain.Controls.Add(Me.cbCheckUpdate)
        Me.tabMain.Controls.Add(Me.cbAutostart)
        Me.tabMain.Controls.Add(Me.CheckBox4)
        Me.tabMain.Controls.Add(Me.CheckBox5)
        Me.tabMain.Location = New System.Drawing.Point(4, 25)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.Size = New System.Drawing.Size(509, 334)
        Me.tabMain.TabIndex = 3
        Me.tabMain.Text = "Общие"
        Me.tabMain.UseVisualStyleBackColor = True
        '
        'cbDontStartPage
        '
        Me.cbDontStartPage.AutoSize = True
        Me.cbDontStartPage.Location = New System.Drawing.Point(14, 123)
        Me.cbDontStartPage.Name = "cbDontStartPage"
        Me.cbDontStartPage.Size = New System.Drawing.Size(219, 20)
        Me.cbDontStartPage.TabIndex = 3
        Me.cbDontStartPage.Text = "Не показывать вкладку «Обзор»"
        Me.cbDontStartPage.UseVisualStyleBackColor = True
        '
        'cbCheckUpdate
        '
        Me.cbCheckUpdate.AutoSize = True
        Me.cbCheckUpdate.Location = New System.Drawing.Point(14, 97)
        Me.cbCheckUpdate.Name = "cbCheckUpdate"
        Me.cbCheckUpdate.Size = New System.Drawing.Size(238, 20)
        Me.cbCheckUpdate.TabIndex = 3
        Me.cbCheckUpdate.Text = "Проверять обновления при запуске"
        Me.cbCheckUpdate.UseVisualStyleBackColor = True
        '
        'cbAutostart
        '
        Me.cbAutostart.AutoSize = True
        Me.cbAutostart.Location = New System.Drawing.Point(14, 71)
        Me.cbAutostart.Name = "cbAutostart"
        Me.cbAutostart.Size = New System.Drawing.Size(355, 20)
        Me.cbAutostart.TabIndex = 3
        Me.cbAutostart.Text = "Автоматически запускать CalcExcess вместе с Windows"
        Me.cbAutostart.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(14, 19)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(428, 20)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "Всплывающие подсказки ко всем основным элементам интерфейса"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(14, 45)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(305, 20)
        Me.CheckBox5.TabIndex = 0
        Me.CheckBox5.Text = "Запоминать последний выбранный инструмент"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'tabConv
        '
        Me.tabConv.Controls.Add(Me.CheckBox7)
        Me.tabConv.Controls.Add(Me.Label7)
        Me.tabConv.Controls.Add(Me.Label8)
        Me.tabConv.Controls.Add(Me.NumericUpDown4)
        Me.tabConv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tabConv.Location = New System.Drawing.Point(4, 25)
        Me.tabConv.Name = "tabConv"
        Me.tabConv.Size = New System.Drawing.Size(509, 334)
        Me.tabConv.TabIndex = 2
        Me.tabConv.Text = "Конвертер"
        Me.tabConv.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(13, 20)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(373, 20)
        Me.CheckBox7.TabIndex = 11
        Me.CheckBox7.Text = "Запоминать последнее выбранное направление перевода"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(151, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Округление результата:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(221, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "знаков после запятой"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(167, 56)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.ReadOnly = True
        Me.NumericUpDown4.Size = New System.Drawing.Size(48, 23)
        Me.NumericUpDown4.TabIndex = 8
        Me.NumericUpDown4.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'tabGeo
        '
        Me.tabGeo.Controls.Add(Me.CheckBox6)
        Me.tabGeo.Controls.Add(Me.Label5)
        Me.tabGeo.Controls.Add(Me.Label6)
        Me.tabGeo.Controls.Add(Me.NumericUpDown3)
        Me.tabGeo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tabGeo.Location = New System.Drawing.Point(4, 25)
        Me.tabGeo.Name = "tabGeo"
        Me.tabGeo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeo.Size = New System.Drawing.Size(509, 334)
        Me.tabGeo.TabIndex = 1
        Me.tabGeo.Text = "Геометрия"
        Me.tabGeo.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(385, 20)
        Me.CheckBox6.TabIndex = 8
        Me.CheckBox6.Text = "Запоминать последнюю выбранную геометрическую фигуру"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Округление результата:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(220, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "знаков после запятой"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(166, 56)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.ReadOnly = True
        Me.NumericUpDown3.Size = New System.Drawing.Size(48, 23)
        Me.NumericUpDown3.TabIndex = 5
        Me.NumericUpDown3.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'tabCalc
        '
        Me.tabCalc.Controls.Add(Me.TabControl2)
        Me.tabCalc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tabCalc.Location = New System.Drawing.Point(4, 25)
        Me.tabCalc.Name = "tabCalc"
        Me.tabCalc.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCalc.Size = New System.Drawing.Size(509, 334)
        Me.tabCalc.TabIndex = 0
        Me.tabCalc.Text = "Калькулятор"
        Me.tabCalc.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpStringCalcOpt)
        Me.TabControl2.Controls.Add(Me.tpAdvanceCalcOpt)
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(496, 322)
        Me.TabControl2.TabIndex = 5
        '
        'tpStringCalcOpt
        '
        Me.tpStringCalcOpt.Controls.Add(Me.cbCopyResultString)
        Me.tpStringCalcOpt.Controls.Add(Me.Label11)
        Me.tpStringCalcOpt.Controls.Add(Me.Label12)
        Me.tpStringCalcOpt.Controls.Add(Me.cbDontEnterFiz)
        Me.tpStringCalcOpt.Controls.Add(Me.Label13)
        Me.tpStringCalcOpt.Controls.Add(Me.nudStringCalcLimit)
        Me.tpStringCalcOpt.Controls.Add(Me.Label14)
        Me.tpStringCalcOpt.Controls.Add(Me.nudStringCalcRound)
        Me.tpStringCalcOpt.Location = New System.Drawing.Point(4, 25)
        Me.tpStringCalcOpt.Name = "tpStringCalcOpt"
        Me.tpStringCalcOpt.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStringCalcOpt.Size = New System.Drawing.Size(488, 293)
        Me.tpStringCalcOpt.TabIndex = 0
        Me.tpStringCalcOpt.Text = "Простой"
        Me.tpStringCalcOpt.UseVisualStyleBackColor = True
        '
        'cbCopyResultString
        '
        Me.cbCopyResultString.AutoSize = True
        Me.cbCopyResultString.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbCopyResultString.Location = New System.Drawing.Point(18, 16)
        Me.cbCopyResultString.Name = "cbCopyResultString"
        Me.cbCopyResultString.Size = New System.Drawing.Size(342, 20)
        Me.cbCopyResultString.TabIndex = 14
        Me.cbCopyResultString.Text = "Копировать результаты вычислений в буфер обмена"
        Me.cbCopyResultString.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(151, 16)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Округление результата:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(229, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "знаков после запятой"
        '
        'cbDontEnterFiz
        '
        Me.cbDontEnterFiz.AutoSize = True
        Me.cbDontEnterFiz.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbDontEnterFiz.Location = New System.Drawing.Point(18, 42)
        Me.cbDontEnterFiz.Name = "cbDontEnterFiz"
        Me.cbDontEnterFiz.Size = New System.Drawing.Size(398, 20)
        Me.cbDontEnterFiz.TabIndex = 16
        Me.cbDontEnterFiz.Text = "Запретить ввод с физической клавиатуры, оставить экранную"
        Me.cbDontEnterFiz.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(229, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 16)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "знаков"
        '
        'nudStringCalcLimit
        '
        Me.nudStringCalcLimit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nudStringCalcLimit.Location = New System.Drawing.Point(175, 74)
        Me.nudStringCalcLimit.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudStringCalcLimit.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudStringCalcLimit.Name = "nudStringCalcLimit"
        Me.nudStringCalcLimit.ReadOnly = True
        Me.nudStringCalcLimit.Size = New System.Drawing.Size(48, 23)
        Me.nudStringCalcLimit.TabIndex = 17
        Me.nudStringCalcLimit.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(15, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(129, 16)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Ограничение ввода:"
        '
        'nudStringCalcRound
        '
        Me.nudStringCalcRound.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nudStringCalcRound.Location = New System.Drawing.Point(175, 106)
        Me.nudStringCalcRound.Maximum = New Decimal(New Integer() {13, 0, 0, 0})
        Me.nudStringCalcRound.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStringCalcRound.Name = "nudStringCalcRound"
        Me.nudStringCalcRound.ReadOnly = True
        Me.nudStringCalcRound.Size = New System.Drawing.Size(48, 23)
        Me.nudStringCalcRound.TabIndex = 18
        Me.nudStringCalcRound.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'tpAdvanceCalcOpt
        '
        Me.tpAdvanceCalcOpt.Controls.Add(Me.CheckBox1)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.Label2)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.CheckBox2)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.Label4)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.CheckBox3)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.Label3)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.NumericUpDown1)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.Label1)
        Me.tpAdvanceCalcOpt.Controls.Add(Me.NumericUpDown2)
        Me.tpAdvanceCalcOpt.Location = New System.Drawing.Point(4, 25)
        Me.tpAdvanceCalcOpt.Name = "tpAdvanceCalcOpt"
        Me.tpAdvanceCalcOpt.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAdvanceCalcOpt.Size = New System.Drawing.Size(488, 293)
        Me.tpAdvanceCalcOpt.TabIndex = 1
        Me.tpAdvanceCalcOpt.Text = "Инженерный"
        Me.tpAdvanceCalcOpt.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(16, 15)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(413, 20)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Выделять результаты вычислений и копировать в буфер обмена"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Округление результата:"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(16, 41)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(444, 20)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "Переводить радианы в градусы при тригонометрических вычислениях"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(227, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "знаков после запятой"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(16, 67)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(398, 20)
        Me.CheckBox3.TabIndex = 7
        Me.CheckBox3.Text = "Запретить ввод с физической клавиатуры, оставить экранную"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(227, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "знаков"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(173, 100)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.ReadOnly = True
        Me.NumericUpDown1.Size = New System.Drawing.Size(48, 23)
        Me.NumericUpDown1.TabIndex = 8
        Me.NumericUpDown1.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Ограничение ввода:"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(173, 132)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {13, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.ReadOnly = True
        Me.NumericUpDown2.Size = New System.Drawing.Size(48, 23)
        Me.NumericUpDown2.TabIndex = 9
        Me.NumericUpDown2.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'tabFinance
        '
        Me.tabFinance.Controls.Add(Me.cbSaveFinance)
        Me.tabFinance.Controls.Add(Me.TabControl3)
        Me.tabFinance.Location = New System.Drawing.Point(4, 25)
        Me.tabFinance.Name = "tabFinance"
        Me.tabFinance.Size = New System.Drawing.Size(509, 334)
        Me.tabFinance.TabIndex = 4
        Me.tabFinance.Text = "Финансы"
        Me.tabFinance.UseVisualStyleBackColor = True
        '
        'cbSaveFinance
        '
        Me.cbSaveFinance.AutoSize = True
        Me.cbSaveFinance.Location = New System.Drawing.Point(27, 302)
        Me.cbSaveFinance.Name = "cbSaveFinance"
        Me.cbSaveFinance.Size = New System.Drawing.Size(334, 20)
        Me.cbSaveFinance.TabIndex = 1
        Me.cbSaveFinance.Text = "Запомнить последний выбранный раздел Финансов"
        Me.cbSaveFinance.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.tpFinValute)
        Me.TabControl3.Controls.Add(Me.tpFinCredit)
        Me.TabControl3.Location = New System.Drawing.Point(3, 3)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(503, 293)
        Me.TabControl3.TabIndex = 0
        '
        'tpFinValute
        '
        Me.tpFinValute.Controls.Add(Me.GroupBox2)
        Me.tpFinValute.Controls.Add(Me.GroupBox1)
        Me.tpFinValute.Location = New System.Drawing.Point(4, 25)
        Me.tpFinValute.Name = "tpFinValute"
        Me.tpFinValute.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFinValute.Size = New System.Drawing.Size(495, 264)
        Me.tpFinValute.TabIndex = 0
        Me.tpFinValute.Text = "Валюты"
        Me.tpFinValute.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbShowCountryIcons)
        Me.GroupBox2.Controls.Add(Me.cbSelectPopValute)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 125)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(483, 168)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Внешний вид"
        '
        'cbShowCountryIcons
        '
        Me.cbShowCountryIcons.AutoSize = True
        Me.cbShowCountryIcons.Location = New System.Drawing.Point(14, 57)
        Me.cbShowCountryIcons.Name = "cbShowCountryIcons"
        Me.cbShowCountryIcons.Size = New System.Drawing.Size(369, 20)
        Me.cbShowCountryIcons.TabIndex = 0
        Me.cbShowCountryIcons.Text = "Показывать иконки стран, которым принадлежат валюты"
        Me.cbShowCountryIcons.UseVisualStyleBackColor = True
        '
        'cbSelectPopValute
        '
        Me.cbSelectPopValute.AutoSize = True
        Me.cbSelectPopValute.Location = New System.Drawing.Point(14, 31)
        Me.cbSelectPopValute.Name = "cbSelectPopValute"
        Me.cbSelectPopValute.Size = New System.Drawing.Size(209, 20)
        Me.cbSelectPopValute.TabIndex = 0
        Me.cbSelectPopValute.Text = "Выделять популярные валюты"
        Me.cbSelectPopValute.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbSaveValute)
        Me.GroupBox1.Controls.Add(Me.nudValuteRound)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(483, 113)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Поведение"
        '
        'cbSaveValute
        '
        Me.cbSaveValute.AutoSize = True
        Me.cbSaveValute.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbSaveValute.Location = New System.Drawing.Point(14, 32)
        Me.cbSaveValute.Name = "cbSaveValute"
        Me.cbSaveValute.Size = New System.Drawing.Size(287, 20)
        Me.cbSaveValute.TabIndex = 12
        Me.cbSaveValute.Text = "Запоминать последнюю выбранную валюту"
        Me.cbSaveValute.UseVisualStyleBackColor = True
        '
        'nudValuteRound
        '
        Me.nudValuteRound.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nudValuteRound.Location = New System.Drawing.Point(168, 64)
        Me.nudValuteRound.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudValuteRound.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudValuteRound.Name = "nudValuteRound"
        Me.nudValuteRound.ReadOnly = True
        Me.nudValuteRound.Size = New System.Drawing.Size(48, 23)
        Me.nudValuteRound.TabIndex = 9
        Me.nudValuteRound.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(151, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Округление результата:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(225, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "знаков после запятой"
        '
        'tpFinCredit
        '
        Me.tpFinCredit.Controls.Add(Me.cbActivCreditHelper)
        Me.tpFinCredit.Location = New System.Drawing.Point(4, 25)
        Me.tpFinCredit.Name = "tpFinCredit"
        Me.tpFinCredit.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFinCredit.Size = New System.Drawing.Size(495, 264)
        Me.tpFinCredit.TabIndex = 1
        Me.tpFinCredit.Text = "Кредиты"
        Me.tpFinCredit.UseVisualStyleBackColor = True
        '
        'cbActivCreditHelper
        '
        Me.cbActivCreditHelper.AutoSize = True
        Me.cbActivCreditHelper.Location = New System.Drawing.Point(20, 18)
        Me.cbActivCreditHelper.Name = "cbActivCreditHelper"
        Me.cbActivCreditHelper.Size = New System.Drawing.Size(378, 20)
        Me.cbActivCreditHelper.TabIndex = 0
        Me.cbActivCreditHelper.Text = "Запускать помощник по расчету кредита в случае проблем"
        Me.cbActivCreditHelper.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.Location = New System.Drawing.Point(320, 381)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Применить"
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button2.Location = New System.Drawing.Point(13, 381)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(133, 30)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "По умолчанию"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(533, 423)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalcExcess - Настройки"
        Me.TabControl1.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tabMain.PerformLayout()
        Me.tabConv.ResumeLayout(False)
        Me.tabConv.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGeo.ResumeLayout(False)
        Me.tabGeo.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCalc.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tpStringCalcOpt.ResumeLayout(False)
        Me.tpStringCalcOpt.PerformLayout()
        CType(Me.nudStringCalcLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStringCalcRound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAdvanceCalcOpt.ResumeLayout(False)
        Me.tpAdvanceCalcOpt.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFinance.ResumeLayout(False)
        Me.tabFinance.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.tpFinValute.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudValuteRound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFinCredit.ResumeLayout(False)
        Me.tpFinCredit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabCalc As System.Windows.Forms.TabPage
    Friend WithEvents tabGeo As System.Windows.Forms.TabPage
    Friend WithEvents tabConv As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents tabMain As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDontStartPage As System.Windows.Forms.CheckBox
    Friend WithEvents cbCheckUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutostart As System.Windows.Forms.CheckBox
    Friend WithEvents tabFinance As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tpStringCalcOpt As System.Windows.Forms.TabPage
    Friend WithEvents tpAdvanceCalcOpt As System.Windows.Forms.TabPage
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents tpFinValute As System.Windows.Forms.TabPage
    Friend WithEvents tpFinCredit As System.Windows.Forms.TabPage
    Friend WithEvents cbSaveValute As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudValuteRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbShowCountryIcons As System.Windows.Forms.CheckBox
    Friend WithEvents cbSelectPopValute As System.Windows.Forms.CheckBox
    Friend WithEvents cbActivCreditHelper As System.Windows.Forms.CheckBox
    Friend WithEvents cbCopyResultString As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbDontEnterFiz As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nudStringCalcLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents nudStringCalcRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbSaveFinance As System.Windows.Forms.CheckBox
End Class

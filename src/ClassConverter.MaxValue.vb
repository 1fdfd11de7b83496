' Two paired routines put the main form's result boxes into and out of an overflow error state.
' ExceptionErrorMaxValue shows a critical message box, then turns each of the twelve result boxes
' on frmM tomato with "?" as text. ResetErrorMaxValue sets those same twelve boxes back to white
' with empty text. Any box added to one routine must be added to the other, or it stays red after
' a reset.
Option Strict Off
Option Explicit On
Partial Public Class ClassConverter

    '--------------------------------------------------------------------------------------------------------------------------------
    '               Переполнение максимального значения .. 2 Сентября 2022 (1.7.5895)
    '--------------------------------------------------------------------------------------------------------------------------------
    Public Sub ExceptionErrorMaxValue()

        ' MsgBox is modal, so the boxes below turn red only after the user closes the dialog,
        ' which says in Russian that the result exceeds the supported maximum of 10^38.
        MsgBox("Ошибка: результат превышает максимально поддерживаемое значение 10^38.", MsgBoxStyle.Critical, "Ошибка")
        frmM.Result1.BackColor = Color.Tomato
        frmM.Result1.Text = "?"
        frmM.Result2.BackColor = Color.Tomato
        frmM.Result2.Text = "?"
        frmM.Result3.BackColor = Color.Tomato
        frmM.Result3.Text = "?"
        frmM.Result4.BackColor = Color.Tomato
        frmM.Result4.Text = "?"
        frmM.Result5.BackColor = Color.Tomato
        frmM.Result5.Text = "?"
        frmM.Result6.BackColor = Color.Tomato
        frmM.Result6.Text = "?"
        frmM.Result7.BackColor = Color.Tomato
        frmM.Result7.Text = "?"
        frmM.Result8.BackColor = Color.Tomato
        frmM.Result8.Text = "?"
        frmM.Result9.BackColor = Color.Tomato
        frmM.Result9.Text = "?"
        frmM.Result10.BackColor = Color.Tomato
        frmM.Result10.Text = "?"
        frmM.Result11.BackColor = Color.Tomato
        frmM.Result11.Text = "?"
        ' Result112 is the twelfth box and the last one marked; it is reset again in
        ' ResetErrorMaxValue.
        frmM.Result112.BackColor = Color.Tomato
        frmM.Result112.Text = "?"

    End Sub
    ''' <summary>
    ''' Clears the text of every box, not only the "?" marks, so any result still shown is erased as
    ''' well.
    ''' </summary>
    Public Sub ResetErrorMaxValue()

        frmM.Result1.BackColor = Color.White
        frmM.Result1.Text = ""
        frmM.Result2.BackColor = Color.White
        frmM.Result2.Text = ""
        frmM.Result3.BackColor = Color.White
        frmM.Result3.Text = ""
        frmM.Result4.BackColor = Color.White
        frmM.Result4.Text = ""
        frmM.Result5.BackColor = Color.White
        frmM.Result5.Text = ""
        frmM.Result6.BackColor = Color.White
        frmM.Result6.Text = ""
        frmM.Result7.BackColor = Color.White
        frmM.Result7.Text = ""
        frmM.Result8.BackColor = Color.White
        frmM.Result8.Text = ""
        frmM.Result9.BackColor = Color.White
        frmM.Result9.Text = ""
        frmM.Result10.BackColor = Color.White
        frmM.Result10.Text = ""
        frmM.Result11.BackColor = Color.White
        frmM.Result11.Text = ""
        frmM.Result112.BackColor = Color.White
        frmM.Result112.Text = ""

    End Sub

End Class

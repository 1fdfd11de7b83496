' Clears the conversion screen on frmM, putting zero back in the input and emptying the result
' boxes.
Imports System.Drawing.Drawing2D

Partial Public Class ClassConverter

    Public Sub EraseConv()

        ' The integer 0 is implicitly converted to the text "0".
        frmM.ValueConv.Text = 0
        frmM.Result1.Text = ""
        frmM.Result2.Text = ""
        frmM.Result3.Text = ""
        frmM.Result4.Text = ""
        frmM.Result5.Text = ""
        frmM.Result6.Text = ""
        frmM.Result7.Text = ""
        frmM.Result8.Text = ""
        frmM.Result9.Text = ""
        frmM.Result10.Text = ""
        frmM.Result11.Text = ""
        frmM.Result112.Text = ""

    End Sub

End Class

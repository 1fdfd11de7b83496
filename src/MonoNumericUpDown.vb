''' <summary>
''' A work-around for Mono 6.8's NumericUpDown: UpdateEditText sets UpDownBase.ChangingText before it
''' writes the number, and only the next TextChanged clears the flag. When the text written is the
''' one already there, none comes, so the number the user types next only clears the flag, and
''' Value, Tab and the loss of focus keep the old number. Clearing the flag when a box is entered
''' lets the typed number count the first time.
''' </summary>
Module MonoNumericUpDown
    ReadOnly ChangingText As Reflection.PropertyInfo = GetType(UpDownBase).GetProperty("ChangingText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    Sub TakeTypedNumbers(ParamArray boxes() As NumericUpDown)
        For Each box In boxes
            AddHandler box.Enter, Sub() ChangingText.SetValue(box, False)
        Next
    End Sub
End Module

''' <summary>
''' Copies the finance choices made on frmM's controls into frmM's SaveFin and SaveFinValute fields
''' when OptFinApply is called, so the two controls must already hold the user's selections. The
''' list box picks the SaveFin mode, and the combo box's currency index is stored only under mode 0.
''' </summary>
Public Class ClassOptions

    ''' <summary>
    ''' Writes straight into frmM's fields and returns nothing. A field is overwritten only when its
    ''' control's index matches a handled case; otherwise the field keeps whatever it held before
    ''' the call.
    ''' </summary>
    Public Sub OptFinApply()

        If frmM.lbFinance.SelectedIndex = 0 Then
            ' SaveFin is set before the currency is read, so mode 0 is recorded even when no
            ' currency is selected.
            frmM.SaveFin = 0
            ' Copies the currency index for 0 to 32, the rouble and the 32 currencies, so index 5
            ' stores 5; with no currency selected (-1), SaveFinValute keeps its earlier value.
            If frmM.cbValute.SelectedIndex = 0 Then frmM.SaveFinValute = 0
            If frmM.cbValute.SelectedIndex = 1 Then frmM.SaveFinValute = 1
            If frmM.cbValute.SelectedIndex = 2 Then frmM.SaveFinValute = 2
            If frmM.cbValute.SelectedIndex = 3 Then frmM.SaveFinValute = 3
            If frmM.cbValute.SelectedIndex = 4 Then frmM.SaveFinValute = 4
            If frmM.cbValute.SelectedIndex = 5 Then frmM.SaveFinValute = 5
            If frmM.cbValute.SelectedIndex = 6 Then frmM.SaveFinValute = 6
            If frmM.cbValute.SelectedIndex = 7 Then frmM.SaveFinValute = 7
            If frmM.cbValute.SelectedIndex = 8 Then frmM.SaveFinValute = 8
            If frmM.cbValute.SelectedIndex = 9 Then frmM.SaveFinValute = 9
            If frmM.cbValute.SelectedIndex = 10 Then frmM.SaveFinValute = 10
            If frmM.cbValute.SelectedIndex = 11 Then frmM.SaveFinValute = 11
            If frmM.cbValute.SelectedIndex = 12 Then frmM.SaveFinValute = 12
            If frmM.cbValute.SelectedIndex = 13 Then frmM.SaveFinValute = 13
            If frmM.cbValute.SelectedIndex = 14 Then frmM.SaveFinValute = 14
            If frmM.cbValute.SelectedIndex = 15 Then frmM.SaveFinValute = 15
            If frmM.cbValute.SelectedIndex = 16 Then frmM.SaveFinValute = 16
            If frmM.cbValute.SelectedIndex = 17 Then frmM.SaveFinValute = 17
            If frmM.cbValute.SelectedIndex = 18 Then frmM.SaveFinValute = 18
            If frmM.cbValute.SelectedIndex = 19 Then frmM.SaveFinValute = 19
            If frmM.cbValute.SelectedIndex = 20 Then frmM.SaveFinValute = 20
            If frmM.cbValute.SelectedIndex = 12 Then frmM.SaveFinValute = 12
            If frmM.cbValute.SelectedIndex = 21 Then frmM.SaveFinValute = 21
            If frmM.cbValute.SelectedIndex = 22 Then frmM.SaveFinValute = 22
            If frmM.cbValute.SelectedIndex = 23 Then frmM.SaveFinValute = 23
            If frmM.cbValute.SelectedIndex = 24 Then frmM.SaveFinValute = 24
            If frmM.cbValute.SelectedIndex = 25 Then frmM.SaveFinValute = 25
            If frmM.cbValute.SelectedIndex = 26 Then frmM.SaveFinValute = 26
            If frmM.cbValute.SelectedIndex = 27 Then frmM.SaveFinValute = 27
            If frmM.cbValute.SelectedIndex = 28 Then frmM.SaveFinValute = 28
            If frmM.cbValute.SelectedIndex = 29 Then frmM.SaveFinValute = 29
            If frmM.cbValute.SelectedIndex = 30 Then frmM.SaveFinValute = 30
            If frmM.cbValute.SelectedIndex = 31 Then frmM.SaveFinValute = 31
            ' A combo index of 33 or more matches no check, so SaveFinValute stays as it was, just
            ' as with -1.
            If frmM.cbValute.SelectedIndex = 32 Then frmM.SaveFinValute = 32
        End If

        ' Mode 1 leaves SaveFinValute untouched. For example, a stored 5 survives a switch to mode
        ' 1. Any list index other than 0 or 1, including -1 when nothing is selected, changes
        ' neither field.
        If frmM.lbFinance.SelectedIndex = 1 Then frmM.SaveFin = 1


    End Sub

End Class

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ' The geometry tab's lists and captions come from ClassGeometry, the same as frmM's, with the
    ' strings cmdResultGeo_Click compares.
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Choosing a category in ListBox2 refills cbFormalList with that category's entries from
        ' ClassGeometry.
        ClassGeometry.FillList(cbFormalList, ListBox2.SelectedItem)
    End Sub

    Private Sub cbFormalList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFormalList.SelectedIndexChanged
        ' The second list depends on both earlier choices, so the category and the first list's
        ' item are both passed.
        ClassGeometry.FillList(cbFormalList2, ListBox2.SelectedItem, cbFormalList.SelectedItem)
    End Sub

    Private Sub cbFormalList2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFormalList2.SelectedIndexChanged
        ' Row finds the entry chosen by all three selections, and its captions go to three value
        ' labels, three input boxes and five result labels.
        ClassGeometry.ShowCaptions(ClassGeometry.Row(ListBox2.SelectedItem, cbFormalList.SelectedItem, cbFormalList2.SelectedItem),
                                   {ValueName1, ValueName2, ValueName3}, {Value12, Value22, Value32},
                                   {ResultName12, ResultName22, ResultName32, ResultName42, ResultName52})
    End Sub

    Private Sub cmdEraseGeo_Click(sender As Object, e As EventArgs) Handles cmdEraseGeo.Click
        ' The same three input boxes and five result boxes that the captions above label are
        ' erased together.
        ClassGeometry.EraseAll({Value12, Value22, Value32}, {Result12, Result22, Result32, Result42, Result52})
    End Sub
End Class

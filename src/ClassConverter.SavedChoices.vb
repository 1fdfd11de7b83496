' Reads which category ListBox1 shows and which option cbConv holds, then writes both into fields
' on frmM. TimerProcessConv finds the item ListBox1 shows in Quantities. That position is both the
' value given to SaveConv and the choice of which single SaveCbConv field gets cbConv's index.
' Nothing is returned, and every result lives in frmM's fields, which this code writes but never
' reads. The order of names in Quantities must therefore match the numbers in the SaveCbConv field
' names.
Imports System.Data.OleDb
Imports System.Math

Partial Public Class ClassConverter
    ''' <summary>
    ''' Records the current category and its drop-down choice on frmM each time it runs. The
    ''' category's number in the full list, found by the name ListBox1 shows (a filter moves the
    ''' names), goes to SaveConv. The option index from cbConv goes to the one
    ''' SaveCbConvN field whose number equals the category, so every category keeps its own
    ''' remembered option. Stored values always equal the index read, never a mapped value. Only
    ''' categories 0 to 20 and options 0 to 12 are handled. Anything else, including -1 when nothing
    ''' is selected, leaves the matching field as it was. Nothing here resets a field, so a
    ''' remembered option lasts until the same category is active again with a different choice.
    ''' </summary>
    Public Sub TimerProcessConv()
        ' Array.IndexOf compares each Quantities element with the selected item by Equals and
        ' returns the first match, so if a name appears twice the earlier position wins. The
        ' item's position inside ListBox1 plays no part: an item shown first in ListBox1 but
        ' stored as Quantities(5) yields 5. With nothing selected, SelectedItem is Nothing and the
        ' result is -1 unless Quantities holds a Nothing element. If Quantities itself is Nothing,
        ' IndexOf throws ArgumentNullException before any field is written.
        Dim iConv As Integer = Array.IndexOf(Quantities, frmM.ListBox1.SelectedItem)
        ' Each category block is a separate If rather than ElseIf. The category's number is read
        ' once, above, so only one block matches. Adding a category means adding a whole block
        ' and a matching SaveCbConv field.
        If iConv = 0 Then
            ' SaveConv is written before any option test, so it changes even when cbConv reports
            ' -1 or an index above 12. In that case SaveConv becomes 0 while SaveCbConv0 keeps its
            ' previous value.
            frmM.SaveConv = 0
            ' SelectedIndex is read again by each of the thirteen tests rather than once into a
            ' variable. The tests are separate Ifs, so after one matches the rest are still
            ' evaluated, but none can match the same number.
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv0 = 0
            End If
            ' Example: category 0 with cbConv at 1 leaves SaveConv 0 and SaveCbConv0 1. The
            ' assignment copies the index as it is, so the stored number is the option's position
            ' in cbConv's list.
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv0 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv0 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv0 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv0 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv0 = 5
            End If
            ' The stored value is a position, not an item. If cbConv's items were put in a
            ' different order, a stored 6 would then point to whatever item sits seventh.
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv0 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv0 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv0 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv0 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv0 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv0 = 11
            End If
            ' 12 is the highest option any block accepts. A cbConv with a fourteenth item (index
            ' 13) leaves SaveCbConv0 untouched, even though SaveConv has already been set to 0.
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv0 = 12
            End If
        End If

        ' Category 1 writes only SaveCbConv1. Example: category 1 and cbConv at 4 give SaveConv
        ' 1 and SaveCbConv1 4, while SaveCbConv0 keeps whatever category 0 last stored.
        If iConv = 1 Then
            ' Reached only when the selected name is the second entry of Quantities, because
            ' IndexOf counts from 0. SaveConv 1 overwrites whatever category an earlier call
            ' recorded.
            frmM.SaveConv = 1
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv1 = 0
            End If

            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv1 = 1
            End If

            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv1 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv1 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv1 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv1 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv1 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv1 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv1 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv1 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv1 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv1 = 11
            End If

            ' The same upper limit holds here as in every block: indexes 0 through 12 are each
            ' tested, which makes thirteen options in all.
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv1 = 12
            End If

        End If

        ' Category 2 is the third name in Quantities. Example: ListBox1 showing that name and
        ' cbConv at 7 give SaveConv 2 and SaveCbConv2 7. The other twenty SaveCbConv fields are
        ' not touched.
        If iConv = 2 Then
            frmM.SaveConv = 2
            ' With cbConv at -1, which a ComboBox reports when no item is selected, none of these
            ' tests match. SaveCbConv2 keeps its earlier value, although SaveConv has already
            ' become 2.
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv2 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv2 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv2 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv2 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv2 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv2 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv2 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv2 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv2 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv2 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv2 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv2 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv2 = 12
            End If
        End If

        ' Category 3 follows the same pattern. The target field is fixed by the block rather than
        ' computed, so SaveCbConv3 can change only inside this block.
        If iConv = 3 Then
            frmM.SaveConv = 3
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv3 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv3 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv3 = 2
            End If
            ' Example: cbConv at 3 stores 3. Only this block's own field is assigned, so after a
            ' switch to another category and back, SaveCbConv3 still holds 3 unless this block has
            ' since run with a different index.
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv3 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv3 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv3 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv3 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv3 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv3 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv3 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv3 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv3 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv3 = 12
            End If
        End If

        ' Category 4 matches the fifth Quantities entry. If Quantities held fewer than five
        ' entries, iConv could never be 4 and this block would never run.
        If iConv = 4 Then
            frmM.SaveConv = 4
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv4 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv4 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv4 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv4 = 3
            End If
            ' cbConv at 4 writes 4 here. A second call with the same selections writes the same
            ' values again, so repeated calls leave the fields where they are.
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv4 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv4 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv4 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv4 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv4 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv4 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv4 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv4 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv4 = 12
            End If
        End If

        ' Category 5 is the sixth name. A call in which only cbConv changed since the last call
        ' still rewrites SaveConv with 5, the same value it already had.
        If iConv = 5 Then
            frmM.SaveConv = 5
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv5 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv5 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv5 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv5 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv5 = 4
            End If
            ' Example: cbConv at 5 gives SaveCbConv5 5. Here the option number and the category
            ' number happen to be equal, but they stay independent: the category picks the field
            ' and the option picks the value.
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv5 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv5 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv5 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv5 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv5 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv5 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv5 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv5 = 12
            End If
        End If

        ' After this block, SaveCbConv6 holds the newest index from 0 to 12 that cbConv showed in
        ' a call where category 6 was active.
        If iConv = 6 Then
            frmM.SaveConv = 6
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv6 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv6 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv6 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv6 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv6 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv6 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv6 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv6 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv6 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv6 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv6 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv6 = 11
            End If
            ' Index 12 stores 12. No test follows it, so an index of 13 or more ends the block
            ' with SaveCbConv6 unchanged.
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv6 = 12
            End If
        End If

        ' Category 7 pairs with SaveCbConv7. Example: category 7 and cbConv at 3 store SaveConv
        ' 7 and SaveCbConv7 3.
        If iConv = 7 Then
            ' SaveConv is set to 7 even when cbConv reports an index above 12. SaveConv can then
            ' name category 7 while SaveCbConv7 still holds an option from an earlier call.
            frmM.SaveConv = 7
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv7 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv7 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv7 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv7 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv7 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv7 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv7 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv7 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv7 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv7 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv7 = 10
            End If

            ' Example: category 7 with cbConv at 11 stores 11 in SaveCbConv7, and only there.
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv7 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv7 = 12
            End If

        End If

        ' Category 8 is the ninth Quantities name. Index 0 is assigned like any other, so a stored
        ' 0 here can be a real choice of the first option.
        If iConv = 8 Then
            frmM.SaveConv = 8
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv8 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv8 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv8 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv8 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv8 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv8 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv8 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv8 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv8 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv8 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv8 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv8 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv8 = 12
            End If
        End If

        ' Category 9 matches only the tenth name. A selected item that equals no Quantities
        ' element by Equals gives -1 and skips this block. If both are strings, that includes text
        ' that differs only in letter case, because string Equals is ordinal.
        If iConv = 9 Then
            frmM.SaveConv = 9
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv9 = 0
            End If

            ' Example: category 9 with cbConv at 1 gives SaveConv 9 and SaveCbConv9 1.
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv9 = 1
            End If

            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv9 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv9 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv9 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv9 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv9 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv9 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv9 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv9 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv9 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv9 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv9 = 12
            End If
        End If

        ' Category 10 is the first two-digit number. SaveConv and the field name both use 10, and
        ' the option tests are unchanged: index 10 stores 10, and index 13 stores nothing.
        If iConv = 10 Then
            frmM.SaveConv = 10
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv10 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv10 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv10 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv10 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv10 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv10 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv10 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv10 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv10 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv10 = 9
            End If
            ' Example: category 10 with cbConv at 10 gives SaveConv 10 and SaveCbConv10 10, the
            ' one case in this block where both numbers coincide.
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv10 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv10 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv10 = 12
            End If
        End If

        ' Category 11 is the twelfth name. Since iConv never changes during the call, reaching
        ' this test means blocks 0 through 10 did not match.
        If iConv = 11 Then
            frmM.SaveConv = 11
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv11 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv11 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv11 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv11 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv11 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv11 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv11 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv11 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv11 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv11 = 9
            End If
            ' Example: cbConv at 10 while category 11 is active stores 10 in SaveCbConv11, and
            ' SaveCbConv10 keeps whatever category 10 last stored.
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv11 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv11 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv11 = 12
            End If
        End If

        ' Category 12 is the thirteenth name. Here both iConv and SelectedIndex can be 12: the
        ' first 12 picks SaveCbConv12, and the second 12 is the value stored.
        If iConv = 12 Then
            frmM.SaveConv = 12
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv12 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv12 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv12 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv12 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv12 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv12 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv12 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv12 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv12 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv12 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv12 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv12 = 11
            End If
            ' Index 12 is the last option handled here as elsewhere. A category with more options
            ' than thirteen would need a new test in every block.
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv12 = 12
            End If
        End If

        ' From category 13 on, the category number is larger than any option index the tests
        ' accept. This causes no clash, because the category only chooses the field and the option
        ' only supplies the value.
        If iConv = 13 Then
            frmM.SaveConv = 13
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv13 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv13 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv13 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv13 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv13 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv13 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv13 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv13 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv13 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv13 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv13 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv13 = 11
            End If

            ' Example: category 13 with cbConv at 12 gives SaveConv 13 and SaveCbConv13 12.
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv13 = 12
            End If

        End If

        ' Category 14 is the fifteenth Quantities name. Example: cbConv at 2 stores 2 in
        ' SaveCbConv14 and nowhere else.
        If iConv = 14 Then
            frmM.SaveConv = 14
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv14 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv14 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv14 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv14 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv14 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv14 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv14 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv14 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv14 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv14 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv14 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv14 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv14 = 12
            End If
        End If

        ' Category 15 is the sixteenth name. SaveConv is written unconditionally inside the block,
        ' so it reflects this category even when cbConv is at -1.
        If iConv = 15 Then
            frmM.SaveConv = 15
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv15 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv15 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv15 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv15 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv15 = 4
            End If
            ' Example: cbConv at 5 with category 15 active gives SaveConv 15 and SaveCbConv15 5.
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv15 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv15 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv15 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv15 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv15 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv15 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv15 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv15 = 12
            End If
        End If

        ' Category 16 is the seventeenth name. As in each block, SaveConv is written first and the
        ' option second, both within the same call.
        If iConv = 16 Then
            frmM.SaveConv = 16
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv16 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv16 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv16 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv16 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv16 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv16 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv16 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv16 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv16 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv16 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv16 = 10
            End If
            ' Example: cbConv at 11 stores 11 in SaveCbConv16, and the final test for 12 is still
            ' evaluated but fails.
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv16 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv16 = 12
            End If
        End If

        ' Category 17 pairs with SaveCbConv17. Its stored option changes only while category 17
        ' is shown.
        If iConv = 17 Then
            frmM.SaveConv = 17
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv17 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv17 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv17 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv17 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv17 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv17 = 5
            End If
            ' Example: category 17 with cbConv at 6 stores 6 in SaveCbConv17, while SaveConv
            ' becomes 17.
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv17 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv17 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv17 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv17 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv17 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv17 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv17 = 12
            End If
        End If

        If iConv = 18 Then
            ' Category 18 is the nineteenth name. Reaching it means the eighteen earlier category
            ' tests all failed, and only the last two blocks remain to be checked.
            frmM.SaveConv = 18
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv18 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv18 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv18 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv18 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv18 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv18 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv18 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv18 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv18 = 8
            End If
            ' Example: cbConv at 9 gives SaveCbConv18 9. Index 13 or higher would leave it
            ' unchanged while SaveConv still reads 18.
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv18 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv18 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv18 = 11
            End If
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv18 = 12
            End If
        End If

        If iConv = 19 Then
            ' Category 19 is the twentieth name. Example: cbConv at 0 gives SaveConv 19 and
            ' SaveCbConv19 0.
            frmM.SaveConv = 19
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv19 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv19 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv19 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv19 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv19 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv19 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv19 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv19 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv19 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv19 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv19 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv19 = 11
            End If
            ' Index 12 is the last value stored in SaveCbConv19. Any later index falls through
            ' with no write.
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv19 = 12
            End If
        End If

        ' Category 20 is the last one handled. A name not in the list, or -1 with nothing
        ' selected, matches no block, so SaveConv keeps the last category recorded.
        If iConv = 20 Then
            ' A Quantities entry at position 21 or later yields an iConv that no block tests, so
            ' selecting it changes neither SaveConv nor any SaveCbConv field.
            frmM.SaveConv = 20
            If frmM.cbConv.SelectedIndex = 0 Then
                '0 функций
                frmM.SaveCbConv20 = 0
            End If
            If frmM.cbConv.SelectedIndex = 1 Then
                '1 функций
                frmM.SaveCbConv20 = 1
            End If
            If frmM.cbConv.SelectedIndex = 2 Then
                '2 функций
                frmM.SaveCbConv20 = 2
            End If
            If frmM.cbConv.SelectedIndex = 3 Then
                '3 функций
                frmM.SaveCbConv20 = 3
            End If
            If frmM.cbConv.SelectedIndex = 4 Then
                '4 функций
                frmM.SaveCbConv20 = 4
            End If
            If frmM.cbConv.SelectedIndex = 5 Then
                '5 функций
                frmM.SaveCbConv20 = 5
            End If
            If frmM.cbConv.SelectedIndex = 6 Then
                '6 функций
                frmM.SaveCbConv20 = 6
            End If
            If frmM.cbConv.SelectedIndex = 7 Then
                '7 функций
                frmM.SaveCbConv20 = 7
            End If
            If frmM.cbConv.SelectedIndex = 8 Then
                '8 функций
                frmM.SaveCbConv20 = 8
            End If
            If frmM.cbConv.SelectedIndex = 9 Then
                '9 функций
                frmM.SaveCbConv20 = 9
            End If
            If frmM.cbConv.SelectedIndex = 10 Then
                '10 функций
                frmM.SaveCbConv20 = 10
            End If
            If frmM.cbConv.SelectedIndex = 11 Then
                '11 функций
                frmM.SaveCbConv20 = 11
            End If
            ' Example: category 20 with cbConv at 12 gives SaveConv 20 and SaveCbConv20 12. This
            ' is the highest pair of numbers the method can record.
            If frmM.cbConv.SelectedIndex = 12 Then
                '12 функций
                frmM.SaveCbConv20 = 12
            End If
        End If


    End Sub

End Class

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polls the two controls instead of reacting to their change events, so a new selection shows
    ''' up on the next tick rather than at once. Each tick writes to at most one entry's field and
    ''' box. The other entries keep what they had, and that is how each entry keeps its own option.
    ''' </summary>
    Private Sub TimerProcessConv_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProcessConv.Tick
        ' The twelve outer checks compare the same SelectedIndex with different constants, so at
        ' most one block runs per tick. When nothing is selected, SelectedIndex is -1 and no block
        ' runs. SaveConv, the SaveCbConv fields and every text box then stay as they were. An
        ' index of 12 or more also matches no block.
        If ListBox1.SelectedIndex = 0 Then
            ' SaveConv is set before the drop-down is read, so it follows the list selection even
            ' when none of the option checks below match. With entry 0 selected and the drop-down
            ' at -1, SaveConv still becomes 0 and TextBox3 shows "0", while SaveCbConv0 and
            ' TextBox4 stay as they were.
            SaveConv = 0
            ' Assigning a Byte to Text relies on Visual Basic's implicit conversion to a string,
            ' so entry 3 shows as "3". This holds for every Text assignment in this method.
            TextBox3.Text = SaveConv

            ' The drop-down is read as it stands and is not set from this entry's stored value.
            ' Whatever option is showing when an entry gets selected is stored for that entry on
            ' the next tick, replacing its earlier value. Options 0 to 10 are stored as their own
            ' index. With no option chosen (-1), or an option above 10, the field and its box keep
            ' their previous value.
            If cbConv.SelectedIndex = 0 Then
                ' The field is written first and the box is then filled from that field, not read
                ' again from cbConv. After this pair runs, TextBox4 shows what SaveCbConv0 holds.
                ' Example: entry 0 selected with option 0 showing gives SaveCbConv0 = 0 and
                ' TextBox4 "0".
                SaveCbConv0 = 0
                TextBox4.Text = SaveCbConv0
            End If
            ' These are separate If statements rather than ElseIf, but each compares the same
            ' SelectedIndex with a different constant. For a given drop-down index, at most one of
            ' the eleven pairs in this block writes.
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv0 = 1
                TextBox4.Text = SaveCbConv0
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv0 = 2
                TextBox4.Text = SaveCbConv0
            End If
            ' Example: entry 0 selected and option 3 showing, with SaveCbConv0 previously 8. The
            ' tick replaces 8 with 3, and TextBox4 changes from "8" to "3".
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv0 = 3
                TextBox4.Text = SaveCbConv0
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv0 = 4
                TextBox4.Text = SaveCbConv0
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv0 = 5
                TextBox4.Text = SaveCbConv0
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv0 = 6
                TextBox4.Text = SaveCbConv0
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv0 = 7
                TextBox4.Text = SaveCbConv0
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv0 = 8
                TextBox4.Text = SaveCbConv0
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv0 = 9
                TextBox4.Text = SaveCbConv0
            End If
            ' Option 10 is the only value here that turns into two characters, so TextBox4 then
            ' reads "10". Every lower option gives a single digit.
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv0 = 10
                TextBox4.Text = SaveCbConv0
            End If
        End If

        ' Same pattern as entry 0, but writing to SaveCbConv1 and TextBox5. Each later block moves
        ' to the next field and the next text box in the same way.
        If ListBox1.SelectedIndex = 1 Then
            ' Selecting entry 1 after entry 0 moves SaveConv from 0 to 1 and TextBox3 from "0" to
            ' "1" on the next tick. From then on, SaveCbConv0 and TextBox4 are not touched and
            ' keep what entry 0 last stored.
            SaveConv = 1
            TextBox3.Text = SaveConv

            ' Example: entry 1 selected with option 4 showing sets SaveCbConv1 to 4 and TextBox5
            ' to "4". If option 9 is then picked while entry 1 stays selected, the next tick
            ' overwrites both with 9.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv1 = 0
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv1 = 1
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv1 = 2
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv1 = 3
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv1 = 4
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv1 = 5
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv1 = 6
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv1 = 7
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv1 = 8
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv1 = 9
                TextBox5.Text = SaveCbConv1
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv1 = 10
                TextBox5.Text = SaveCbConv1
            End If
        End If

        ' Entry 2 writes to SaveCbConv2 and TextBox6.
        If ListBox1.SelectedIndex = 2 Then
            ' While entry 2 stays selected, every tick writes 2 to SaveConv and "2" to TextBox3
            ' again, even when neither has changed since the previous tick.
            SaveConv = 2
            TextBox3.Text = SaveConv

            ' Entry n writes SaveCbConv n and TextBox n+4. So entry 2 uses TextBox6, entry 5 uses
            ' TextBox9 and entry 11 uses TextBox15. A new entry block needs its own field and box
            ' in this pattern.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv2 = 0
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv2 = 1
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv2 = 2
                TextBox6.Text = SaveCbConv2
            End If
            ' Example: entry 2 with option 3 showing gives SaveCbConv2 = 3 and TextBox6 "3".
            ' TextBox3 shows "2" from the line above, so the two boxes show the entry and its
            ' option side by side.
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv2 = 3
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv2 = 4
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv2 = 5
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv2 = 6
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv2 = 7
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv2 = 8
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv2 = 9
                TextBox6.Text = SaveCbConv2
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv2 = 10
                TextBox6.Text = SaveCbConv2
            End If
        End If

        ' Entry 3 writes to SaveCbConv3 and TextBox7.
        If ListBox1.SelectedIndex = 3 Then
            ' With entry 3 selected, SaveConv becomes 3. The list index and the stored value are
            ' the same number for every block in this method.
            SaveConv = 3
            TextBox3.Text = SaveConv

            ' Only the state at the moment of a tick is stored. If the drop-down goes from 1 to 5
            ' to 2 between two ticks while entry 3 is selected, SaveCbConv3 and TextBox7 end at 2,
            ' and neither 1 nor 5 is ever stored.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv3 = 0
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv3 = 1
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv3 = 2
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv3 = 3
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv3 = 4
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv3 = 5
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv3 = 6
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv3 = 7
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv3 = 8
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv3 = 9
                TextBox7.Text = SaveCbConv3
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv3 = 10
                TextBox7.Text = SaveCbConv3
            End If
        End If

        ' Entry 4 writes to SaveCbConv4 and TextBox8.
        If ListBox1.SelectedIndex = 4 Then
            ' If the list moves from entry 4 to entry 5 between two ticks, the next tick runs
            ' entry 5's block instead of this one. The drop-down's latest value then goes to entry
            ' 5, and SaveCbConv4 keeps its older value.
            SaveConv = 4
            TextBox3.Text = SaveConv

            ' Example: entry 4 selected with option 2 showing gives SaveCbConv4 = 2 and TextBox8
            ' "2". Entries 0 to 3 and 5 to 11 keep their fields and boxes during this tick.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv4 = 0
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv4 = 1
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv4 = 2
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv4 = 3
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv4 = 4
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv4 = 5
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv4 = 6
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv4 = 7
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv4 = 8
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv4 = 9
                TextBox8.Text = SaveCbConv4
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv4 = 10
                TextBox8.Text = SaveCbConv4
            End If
        End If

        ' Entry 5 writes to SaveCbConv5 and TextBox9.
        If ListBox1.SelectedIndex = 5 Then
            SaveConv = 5
            TextBox3.Text = SaveConv

            ' Example: entry 5 selected with option 10 showing gives SaveConv 5, TextBox3 "5",
            ' SaveCbConv5 10 and TextBox9 "10", all in the same tick.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv5 = 0
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv5 = 1
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv5 = 2
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv5 = 3
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv5 = 4
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv5 = 5
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv5 = 6
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv5 = 7
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv5 = 8
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv5 = 9
                TextBox9.Text = SaveCbConv5
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv5 = 10
                TextBox9.Text = SaveCbConv5
            End If
        End If

        ' Entry 6 writes to SaveCbConv6 and TextBox10.
        If ListBox1.SelectedIndex = 6 Then
            ' TextBox3 is shared by all twelve blocks. It always reflects the last entry a tick
            ' found selected, and it does not depend on whether an option matched below.
            SaveConv = 6
            TextBox3.Text = SaveConv

            ' If the drop-down's selection is cleared while entry 6 is selected, no pair below
            ' runs. TextBox10 can then keep showing an option number while the drop-down shows no
            ' selection.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv6 = 0
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv6 = 1
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv6 = 2
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv6 = 3
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv6 = 4
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv6 = 5
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv6 = 6
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv6 = 7
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv6 = 8
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv6 = 9
                TextBox10.Text = SaveCbConv6
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv6 = 10
                TextBox10.Text = SaveCbConv6
            End If
        End If

        ' Entry 7 writes to SaveCbConv7 and TextBox11.
        If ListBox1.SelectedIndex = 7 Then
            SaveConv = 7
            TextBox3.Text = SaveConv

            ' Example: entry 7 selected with option 6 showing gives SaveCbConv7 = 6 and TextBox11
            ' "6". The same option showing for entry 8 would write TextBox12 instead.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv7 = 0
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv7 = 1
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv7 = 2
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv7 = 3
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv7 = 4
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv7 = 5
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv7 = 6
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv7 = 7
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv7 = 8
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv7 = 9
                TextBox11.Text = SaveCbConv7
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv7 = 10
                TextBox11.Text = SaveCbConv7
            End If
        End If

        ' Entry 8 writes to SaveCbConv8 and TextBox12.
        If ListBox1.SelectedIndex = 8 Then
            ' Entry 8 sets SaveConv to 8 and TextBox3 to "8" before its own box, TextBox12, is
            ' written below.
            SaveConv = 8
            TextBox3.Text = SaveConv

            ' Option 0 is stored like any other option and is not treated as empty. Entry 8 with
            ' option 0 writes SaveCbConv8 = 0 and TextBox12 "0", replacing any earlier value.
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv8 = 0
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv8 = 1
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv8 = 2
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv8 = 3
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv8 = 4
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv8 = 5
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv8 = 6
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv8 = 7
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv8 = 8
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv8 = 9
                TextBox12.Text = SaveCbConv8
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv8 = 10
                TextBox12.Text = SaveCbConv8
            End If
        End If

        ' Entry 9 writes to SaveCbConv9 and TextBox13.
        If ListBox1.SelectedIndex = 9 Then
            SaveConv = 9
            TextBox3.Text = SaveConv

            ' Example: ListBox1 index 9 with cbConv index 1 sets SaveCbConv9 to 1 and TextBox13 to
            ' "1". Index 9 with cbConv at -1 leaves both as they were, but TextBox3 still becomes
            ' "9".
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv9 = 0
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv9 = 1
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv9 = 2
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv9 = 3
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv9 = 4
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv9 = 5
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv9 = 6
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv9 = 7
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv9 = 8
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv9 = 9
                TextBox13.Text = SaveCbConv9
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv9 = 10
                TextBox13.Text = SaveCbConv9
            End If
        End If

        ' Entry 10 writes to SaveCbConv10 and TextBox14.
        If ListBox1.SelectedIndex = 10 Then
            SaveConv = 10
            TextBox3.Text = SaveConv

            ' Entry 10 is the last block that checks the full range of options 0 to 10. For
            ' example, option 7 gives SaveCbConv10 = 7 and TextBox14 "7".
            If cbConv.SelectedIndex = 0 Then
                SaveCbConv10 = 0
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv10 = 1
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv10 = 2
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv10 = 3
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv10 = 4
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv10 = 5
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv10 = 6
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 7 Then
                SaveCbConv10 = 7
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 8 Then
                SaveCbConv10 = 8
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 9 Then
                SaveCbConv10 = 9
                TextBox14.Text = SaveCbConv10
            End If
            If cbConv.SelectedIndex = 10 Then
                SaveCbConv10 = 10
                TextBox14.Text = SaveCbConv10
            End If
        End If

        ' Entry 11 is the highest list index handled. It writes to SaveCbConv11 and TextBox15.
        If ListBox1.SelectedIndex = 11 Then
            ' SaveConv reaches its largest value here, 11, which TextBox3 shows as "11".
            SaveConv = 11
            TextBox3.Text = SaveConv

            ' For this entry only options 0 to 6 are checked. With option 7 to 10 chosen, SaveConv
            ' and TextBox3 still update to 11, but SaveCbConv11 and TextBox15 keep their previous
            ' value.
            If cbConv.SelectedIndex = 0 Then
                ' Example: entry 11 with option 3 showing gives SaveCbConv11 = 3 and TextBox15
                ' "3".
                SaveCbConv11 = 0
                TextBox15.Text = SaveCbConv11
            End If
            If cbConv.SelectedIndex = 1 Then
                SaveCbConv11 = 1
                TextBox15.Text = SaveCbConv11
            End If
            If cbConv.SelectedIndex = 2 Then
                SaveCbConv11 = 2
                TextBox15.Text = SaveCbConv11
            End If
            If cbConv.SelectedIndex = 3 Then
                SaveCbConv11 = 3
                TextBox15.Text = SaveCbConv11
            End If
            If cbConv.SelectedIndex = 4 Then
                SaveCbConv11 = 4
                TextBox15.Text = SaveCbConv11
            End If
            If cbConv.SelectedIndex = 5 Then
                SaveCbConv11 = 5
                TextBox15.Text = SaveCbConv11
            End If
            ' Option 6 is the highest value SaveCbConv11 can get from this method, so TextBox15
            ' only receives "0" to "6" here. Options 7 to 10 are accepted for entries 0 to 10 but
            ' leave this entry's field unchanged.
            If cbConv.SelectedIndex = 6 Then
                SaveCbConv11 = 6
                TextBox15.Text = SaveCbConv11
            End If
        End If

    End Sub

End Class

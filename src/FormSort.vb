''' <summary>
''' Lets the user reorder entries by moving the selected one up or down, mirroring each move live
''' across FormData's ComboBox1 and ListBox2 to ListBox7 so rows at the same index stay aligned
''' across all eight lists. Load fills ListBox1 from txtOpen and selects the row matching ComboBox1.
''' Each move first points all of FormData's lists at ListBox1's selection, since their own
''' SelectedItem and SelectedIndex drive the swap. Closing resets ActionSave, reselects the final
''' row in ComboBox1, calls PreviewData and gives FormData back its topmost state.
''' </summary>
Public Class FormSort


    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Any failing step, such as an out-of-range index, is skipped silently and the remaining
        ' lists still move.
        On Error Resume Next
        ActionSave = "sort"
        FormData.ComboBox1.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox2.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox3.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox4.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox5.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox6.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox7.SelectedIndex = ListBox1.SelectedIndex

        ' This runs before the bounds check, so it happens even when the top row is selected and
        ' nothing moves.
        ClearData()

        ' The move inserts a copy one slot higher, then deletes the original, which has shifted
        ' down one. For example, with index 2, previous is 1: the copy goes in at 1, the original
        ' moves to 3 (previous + 2) and is removed, and index 1 is selected.
        If ListBox1.SelectedIndex > 0 Then
            Dim previous As Integer = ListBox1.SelectedIndex - 1
            ListBox1.Items.Insert(previous, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(previous + 2)
            ListBox1.SelectedIndex = previous

            FormData.ComboBox1.Items.Insert(previous, FormData.ComboBox1.SelectedItem)
            FormData.ComboBox1.Items.RemoveAt(previous + 2)
            FormData.ComboBox1.SelectedIndex = previous

            FormData.ListBox2.Items.Insert(previous, FormData.ListBox2.SelectedItem)
            FormData.ListBox2.Items.RemoveAt(previous + 2)
            FormData.ListBox2.SelectedIndex = previous

            FormData.ListBox3.Items.Insert(previous, FormData.ListBox3.SelectedItem)
            FormData.ListBox3.Items.RemoveAt(previous + 2)
            FormData.ListBox3.SelectedIndex = previous

            FormData.ListBox4.Items.Insert(previous, FormData.ListBox4.SelectedItem)
            FormData.ListBox4.Items.RemoveAt(previous + 2)
            FormData.ListBox4.SelectedIndex = previous

            FormData.ListBox5.Items.Insert(previous, FormData.ListBox5.SelectedItem)
            FormData.ListBox5.Items.RemoveAt(previous + 2)
            FormData.ListBox5.SelectedIndex = previous

            FormData.ListBox6.Items.Insert(previous, FormData.ListBox6.SelectedItem)
            FormData.ListBox6.Items.RemoveAt(previous + 2)
            FormData.ListBox6.SelectedIndex = previous

            FormData.ListBox7.Items.Insert(previous, FormData.ListBox7.SelectedItem)
            FormData.ListBox7.Items.RemoveAt(previous + 2)
            FormData.ListBox7.SelectedIndex = previous

        End If

    End Sub

    Private Sub btnSaveSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSort.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shares the up handler's silent error handling and selection syncing. The bounds check stops
    ''' the last row from moving.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        On Error Resume Next
        ActionSave = "sort"
        FormData.ComboBox1.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox2.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox3.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox4.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox5.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox6.SelectedIndex = ListBox1.SelectedIndex
        FormData.ListBox7.SelectedIndex = ListBox1.SelectedIndex

        ClearData()

        If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
            ' Inserts a copy two slots lower, so it lands after the following row. The original
            ' keeps its index because the insert comes after it. For example, with index 2,
            ' nextItem is 4: after removing index 2 the copy sits at 3, which is nextItem - 1 and
            ' is then selected.
            Dim nextItem As Integer = ListBox1.SelectedIndex + 2
            ListBox1.Items.Insert(nextItem, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.SelectedIndex = nextItem - 1

            ' RemoveAt uses each list's own SelectedIndex, so this relies on the syncing at the
            ' top of the handler.
            FormData.ComboBox1.Items.Insert(nextItem, FormData.ComboBox1.SelectedItem)
            FormData.ComboBox1.Items.RemoveAt(FormData.ComboBox1.SelectedIndex)
            FormData.ComboBox1.SelectedIndex = nextItem - 1


            FormData.ListBox2.Items.Insert(nextItem, FormData.ListBox2.SelectedItem)
            FormData.ListBox2.Items.RemoveAt(FormData.ListBox2.SelectedIndex)
            FormData.ListBox2.SelectedIndex = nextItem - 1

            FormData.ListBox3.Items.Insert(nextItem, FormData.ListBox3.SelectedItem)
            FormData.ListBox3.Items.RemoveAt(FormData.ListBox3.SelectedIndex)
            FormData.ListBox3.SelectedIndex = nextItem - 1

            FormData.ListBox4.Items.Insert(nextItem, FormData.ListBox4.SelectedItem)
            FormData.ListBox4.Items.RemoveAt(FormData.ListBox4.SelectedIndex)
            FormData.ListBox4.SelectedIndex = nextItem - 1

            FormData.ListBox5.Items.Insert(nextItem, FormData.ListBox5.SelectedItem)
            FormData.ListBox5.Items.RemoveAt(FormData.ListBox5.SelectedIndex)
            FormData.ListBox5.SelectedIndex = nextItem - 1

            FormData.ListBox6.Items.Insert(nextItem, FormData.ListBox6.SelectedItem)
            FormData.ListBox6.Items.RemoveAt(FormData.ListBox6.SelectedIndex)
            FormData.ListBox6.SelectedIndex = nextItem - 1

            FormData.ListBox7.Items.Insert(nextItem, FormData.ListBox7.SelectedItem)
            FormData.ListBox7.Items.RemoveAt(FormData.ListBox7.SelectedIndex)
            FormData.ListBox7.SelectedIndex = nextItem - 1

        End If


    End Sub


    ''' <summary>
    ''' Saving just closes the form, because the reordering is already applied live. The finishing
    ''' steps all happen here.
    ''' </summary>
    Private Sub FormSort_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ClearData()
        ActionSave = ""
        ' Puts FormData's main selector on the row the user last had selected, before PreviewData
        ' runs.
        FormData.ComboBox1.SelectedIndex = ListBox1.SelectedIndex
        PreviewData()
        If OnTop = True Then
            FormData.TopMost = True
        End If

    End Sub

    Private Sub FormSort_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ListBox1.Items.Clear()

        ' Reads elements + 1 lines from txtOpen, starting at line index 3. The lines before that
        ' are skipped.
        For t As Integer = 0 To elements
            ListBox1.Items.Add(FormData.txtOpen.Lines(3 + t))
        Next

        ' Starts on the same row that FormData currently shows.
        ListBox1.SelectedIndex = FormData.ComboBox1.SelectedIndex

        ' FormData drops TopMost while this form is open so this form stays above it. The closing
        ' handler restores FormData's TopMost when OnTop is set.
        If OnTop Then
            FormData.TopMost = False
            TopMost = True
        Else
            TopMost = False
        End If


    End Sub
End Class

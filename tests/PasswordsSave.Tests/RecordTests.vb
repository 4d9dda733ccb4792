''' <summary>
''' Tests how the data window handles records: adding through FormNew, editing in place, deleting
''' behind the account password, reordering in FormSort, the twenty-record limit and the
''' always-on-top switch. Each test logs in to the demo account and acts through the window's
''' buttons, with dialogs answered by AddRecord or Answer. It then checks Shown, which joins the
''' title and six text boxes with bars. Relogin closes and reopens the data window, so a check made
''' after it proves that the change reached the saved file and was not only held on screen.
''' </summary>
Public Class RecordTests

    <Fact>
    Public Sub AddedRecordIsShownAndReadBackAfterLoggingInAgain()
        Run(Sub()
                Dim data As FormData = Login("password")
                AddRecord(data, "Поща", "ivan", "КИН-1", "tajna", "mail.example", "Куче?", "Рекс")
                ' The record just added becomes the one shown, so Shown reads it straight after
                ' the add.
                Assert.Equal("Поща|ivan|КИН-1|tajna|mail.example|Куче?|Рекс", Shown(data))
                AddRecord(data, "Банка", "petar", "КИН-2", "pari", "bank.example", "Град?", "Русе")
                Assert.Equal("Банка|petar|КИН-2|pari|bank.example|Град?|Русе", Shown(data))
                data = Relogin(data, "password")
                ' After logging in again, the first record is selected, not the last one added.
                Assert.Equal("Поща|ivan|КИН-1|tajna|mail.example|Куче?|Рекс", Shown(data))
                data.ComboBox1.SelectedIndex = 1
                Assert.Equal("Банка|petar|КИН-2|pari|bank.example|Град?|Русе", Shown(data))
                Assert.Equal("Всичко записи: 2", data.ToolStripStatusLabel1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditSavesTheShownRecordAndKeepsItShown()
        Run(Sub()
                Dim data As FormData = Login("password")
                AddRecord(data, "Поща", "ivan", "1", "tajna", "", "", "")
                AddRecord(data, "Банка", "petar", "2", "pari", "", "", "")
                data.ComboBox1.SelectedIndex = 0
                data.TextBox2.Text = "КИН-9"
                data.TextBox3.Text = "nova"
                ' With index 0 selected, btnSave writes the edited boxes back into that record as
                ' an update, not as a new record.
                data.btnSave.PerformClick()
                Assert.Equal("Поща|ivan|КИН-9|nova|||", Shown(data))
                data = Relogin(data, "password")
                data.ComboBox1.SelectedIndex = 0
                Assert.Equal("Поща|ivan|КИН-9|nova|||", Shown(data))
                data.ComboBox1.SelectedIndex = 1
                ' The second record keeps its values, so the update touched only the selected
                ' index.
                Assert.Equal("Банка|petar|2|pari|||", Shown(data))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteNeedsTheAccountPassword()
        Run(Sub()
                Dim data As FormData = Login("password")
                ' With no record, saving and deleting do nothing.
                data.btnSave.PerformClick()
                ' These steps would confirm a deletion, but with no record selected btnDelete
                ' exits before opening FormConfirmD.
                Answer(Of FormConfirmD)(Sub(confirm)
                                            confirm.TextBox1.Text = "password"
                                            confirm.Button2.PerformClick()
                                        End Sub)
                data.btnDelete.PerformClick()
                AddRecord(data, "Поща", "ivan", "1", "", "", "", "")
                AddRecord(data, "Банка", "petar", "2", "", "", "", "")
                ' First a wrong password, then the right one. Because FormData disposes
                ' FormConfirmD after each ShowDialog, the box starts empty both times.
                For Each typed As String In {"wrong", "password"}
                    Answer(Of FormConfirmD)(Sub(confirm)
                                                Assert.Equal("", confirm.TextBox1.Text)
                                                confirm.TextBox1.Text = typed
                                                confirm.Button2.PerformClick()
                                                ' If the dialog is still open after Button2, Button1
                                                ' is pressed so that the blocked delete click can
                                                ' return.
                                                If confirm.Visible Then confirm.Button1.PerformClick()
                                            End Sub)
                    data.btnDelete.PerformClick()
                Next
                Assert.Contains("Въвели сте неправилна текуща парола на акаунт!", Messages)
                data = Relogin(data, "password")
                ' Only Поща remains: the deletion removed the record shown at that time, Банка,
                ' the last one added.
                Assert.Equal({"Поща"}, data.ComboBox1.Items.Cast(Of String)())
                Assert.Equal("Поща|ivan|1||||", Shown(data))
            End Sub)
    End Sub

    <Fact>
    Public Sub SortMovesWholeRecordsAndTheOrderLasts()
        Run(Sub()
                Dim data As FormData = Login("password")
                For Each title As String In {"A", "B", "C"}
                    AddRecord(data, title, "user" & title, "kin" & title, "pass" & title, "", "", "")
                Next
                data.ComboBox1.SelectedIndex = 0
                ' In the sort window, records other than the one shown: C up, then A down.
                Answer(Of FormSort)(Sub(sort)
                               ' Starting from A, B, C: moving index 2 up gives A, C, B, and
                               ' moving index 0 down then gives C, A, B.
                               sort.ListBox1.SelectedIndex = 2
                               sort.btnUp.PerformClick()
                               sort.ListBox1.SelectedIndex = 0
                               sort.btnDown.PerformClick()
                               sort.btnSaveSort.PerformClick()
                           End Sub)
                data.btnSort.PerformClick()
                data = Relogin(data, "password")
                Assert.Equal({"C", "A", "B"}, data.ComboBox1.Items.Cast(Of String)())
                ' Each title still has its own user, KIN and password, so whole records moved, not
                ' just titles.
                For i As Integer = 0 To 2
                    data.ComboBox1.SelectedIndex = i
                    Dim title As String = data.ComboBox1.Text
                    Assert.Equal(title & "|user" & title & "|kin" & title & "|pass" & title & "|||", Shown(data))
                Next
                Dim order As New List(Of String)
                ' Opening the sort window again lists the saved order, which is read before the
                ' window is closed unchanged.
                Answer(Of FormSort)(Sub(sort)
                                        order.AddRange(sort.ListBox1.Items.Cast(Of String)())
                                        sort.Close()
                                    End Sub)
                data.btnSort.PerformClick()
                Assert.Equal({"C", "A", "B"}, order)
            End Sub)
    End Sub

    <Fact>
    Public Sub NoMoreThanTwentyRecords()
        Run(Sub()
                Dim data As FormData = Login("password")
                ' Twenty-one adds are tried. Only twenty are kept, so the last entry, at index 19,
                ' is R20, and the refused R21 does not come back after logging in again.
                For i As Integer = 1 To 21
                    AddRecord(data, "R" & i, "", "", "", "", "", "")
                Next
                Assert.Equal(20, data.ComboBox1.Items.Count)
                data = Relogin(data, "password")
                Assert.Equal(20, data.ComboBox1.Items.Count)
                Assert.Equal("R20", data.ComboBox1.Items(19))
            End Sub)
    End Sub

    <Fact>
    Public Sub AlwaysOnTopHoldsAroundTheDialogs()
        Run(Sub()
                Dim data As FormData = Login("password")
                AddRecord(data, "Поща", "", "", "", "", "", "")
                data.CheckBox1.Checked = True
                Assert.True(data.TopMost)
                Dim onTopWhileOpen As Boolean = False
                Answer(Of FormConfirmD)(Sub(confirm)
                                            ' While the confirm dialog is open, it is the topmost
                                            ' window and the data window is not.
                                            onTopWhileOpen = confirm.TopMost AndAlso Not data.TopMost
                                            confirm.Close()
                                        End Sub)
                data.btnDelete.PerformClick()
                Assert.True(onTopWhileOpen)
                ' Once the dialog closes, the data window is topmost again until the box is
                ' cleared.
                Assert.True(data.TopMost)
                data.CheckBox1.Checked = False
                Assert.False(data.TopMost)
            End Sub)
    End Sub
End Class

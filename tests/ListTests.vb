''' <summary>
''' Tests how the recorded list is edited: where Wait rows are inserted and how an edited wait time
''' in column 1 spreads to the selected Wait rows or falls back when invalid. It also covers the
''' digit-only key filters, moving selected rows up and down, and clearing the selection. EditWait
''' and the Names and SelectedIndexes helpers turn grid state into values the asserts can compare.
''' </summary>
Public Class ListTests
    ''' <summary>
    ''' Starts editing the time cell of iRow with the given rows selected, types sText, ends the edit.
    ''' </summary>
    Private Shared Sub EditWait(frm As Form, iRow As Integer, aSelected As Integer(), sText As String)
        Dim dgv As DataGridView = Grid(frm)
        ' The current cell is set first and the extra rows are selected afterwards, so the edit
        ' starts with the whole set of selected rows in place.
        dgv.CurrentCell = dgv.Rows(iRow).Cells(1)
        For Each iSelected In aSelected
            dgv.Rows(iSelected).Selected = True
        Next
        ' BeginEdit(True) selects all of the editor's text, which is then replaced; EndEdit
        ' commits the new value.
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = sText
        dgv.EndEdit()
    End Sub

    <Fact>
    Public Sub WaitGoesBelowTheSelectedRowOrAtTheEnd()
        Using frm = NewForm()
            Ctl(Of TextBox)(frm, "txtWaitDefault").Text = "250"
            ClickButton(frm, "btnA")
            ClickButton(frm, "btnS")
            Grid(frm).ClearSelection()
            ' With no selection, the Wait row goes to the end at index 2.
            ClickButton(frm, "btnWait")
            Grid(frm).ClearSelection()
            Grid(frm).Rows(0).Selected = True
            ' With row 0 selected, this Wait row goes in at index 1, giving A, Wait, S, Wait, and
            ' the inserted row becomes the selected one.
            ClickButton(frm, "btnWait")
            Assert.Equal({"A/DOWN/04", "Wait/250/", "S/DOWN/16", "Wait/250/"}, Rows(frm))
            Assert.True(Grid(frm).Rows(1).Selected)
        End Using
    End Sub

    <Fact>
    Public Sub EditedWaitTimeGoesToEverySelectedWaitRow()
        Using frm = NewForm()
            ClickButton(frm, "btnWait")
            ClickButton(frm, "btnA")
            ClickButton(frm, "btnWait")
            ' Rows 0 to 2 are selected, and the A key row at index 1 is left alone while both Wait
            ' rows take 300.
            EditWait(frm, 0, {0, 1, 2}, "300")
            Assert.Equal({"Wait/300/", "A/DOWN/04", "Wait/300/"}, Rows(frm))
        End Using
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("0")>
    <InlineData("65536")>
    Public Sub EmptyOrOutOfRangeWaitTimeGoesBack(sText As String)
        Using frm = NewForm()
            ClickButton(frm, "btnWait")
            EditWait(frm, 0, {0}, sText)
            ' An empty value, 0 and 65536 are all rejected, and the cell returns to 100, the value
            ' the row was created with.
            Assert.Equal({"Wait/100/"}, Rows(frm))
        End Using
    End Sub

    <Fact>
    Public Sub WaitTimeEditorTakesOnlyDigitsAndBackspace()
        Using frm = NewForm()
            ClickButton(frm, "btnWait")
            Grid(frm).CurrentCell = Grid(frm).Rows(0).Cells(1)
            Grid(frm).BeginEdit(True)
            Dim txe As Control = Grid(frm).EditingControl
            ' Digits and backspace pass through; letters and the minus sign are swallowed, so a
            ' negative time cannot be typed.
            Assert.False(Swallowed(txe, "7"c))
            Assert.False(Swallowed(txe, ChrW(Keys.Back)))
            Assert.True(Swallowed(txe, "a"c))
            Assert.True(Swallowed(txe, "-"c))
        End Using
    End Sub

    <Fact>
    Public Sub UpAndDownMoveSelectedRowsButNotPastTheEnds()
        Using frm = NewForm()
            For Each sName In {"btnA", "btnS", "btnD", "btnF", "btnG"}
                ClickButton(frm, sName)
            Next
            Dim dgv As DataGridView = Grid(frm)
            dgv.ClearSelection()
            ' Starting from A S D F G, S (index 1) and F (index 3) are selected.
            dgv.Rows(1).Selected = True
            dgv.Rows(3).Selected = True
            ClickButton(frm, "btnListUp")
            Assert.Equal("S A F D G", Names(frm))
            ClickButton(frm, "btnListUp")
            ' After the first move the selection is at 0 and 2. S is already at the top and stays
            ' there, while F moves up once more; the selected rows end at 0 and 1 without passing
            ' each other.
            Assert.Equal("S F A D G", Names(frm))
            Assert.Equal({0, 1}, SelectedIndexes(dgv))

            dgv.ClearSelection()
            dgv.Rows(0).Selected = True
            dgv.Rows(4).Selected = True
            ClickButton(frm, "btnListDown")
            ' S moves from 0 to 1, and G, already last, stays at 4.
            Assert.Equal("F S A D G", Names(frm))
            Assert.Equal({1, 4}, SelectedIndexes(dgv))
        End Using
    End Sub

    Private Shared Function Names(frm As Form) As String
        ' Keeps only the first slash-separated part of each row, which is its name.
        Return String.Join(" ", Rows(frm).Select(Function(s) s.Split("/"c)(0)))
    End Function

    Private Shared Function SelectedIndexes(dgv As DataGridView) As Integer()
        ' The indexes are sorted so the comparison does not depend on the order SelectedRows
        ' returns.
        Return dgv.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray
    End Function

    <Fact>
    Public Sub ClickOnEmptyListSpaceClearsTheSelection()
        Using frm = NewForm()
            ClickButton(frm, "btnA")
            Dim dgv As DataGridView = Grid(frm)
            ' OnMouseClick is protected, so it is invoked through reflection; the point near the
            ' bottom-right corner lies below the only row, on empty space.
            GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, New Object() {New MouseEventArgs(MouseButtons.Left, 1, dgv.Width - 8, dgv.Height - 8, 0)})
            Assert.Equal(0, dgv.SelectedRows.Count)
            Assert.Null(dgv.CurrentCell)
        End Using
    End Sub

    <Fact>
    Public Sub WaitDefaultTakesDigitsAndGoesBackWhenOutOfRange()
        Using frm = NewForm()
            Dim txt As TextBox = Ctl(Of TextBox)(frm, "txtWaitDefault")
            Assert.False(Swallowed(txt, "5"c))
            Assert.True(Swallowed(txt, "x"c))
            For Each sText In {"", "0", "65536"}
                txt.Focus()
                txt.Text = sText
                Ctl(Of TextBox)(frm, "txtTitle").Focus()
                ' Moving focus to txtTitle ends the edit, and each rejected value is replaced with
                ' 100.
                Assert.Equal("100", txt.Text)
            Next
            txt.Focus()
            txt.Text = "65535"
            Ctl(Of TextBox)(frm, "txtTitle").Focus()
            ' 65535 is kept, so the default accepts values up to 65535.
            Assert.Equal("65535", txt.Text)
        End Using
    End Sub
End Class

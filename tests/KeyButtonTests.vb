''' <summary>
''' Drives the main form through its key buttons and checks the recorded list, read back through the
''' Rows helper as slash-separated strings. A first click on a key button presses it and adds a DOWN
''' row, and a second click releases it and adds an UP row. The tests cover where rows land,
''' automatic Wait rows, mouse codes and the reset menu.
''' </summary>
Public Class KeyButtonTests
    <Fact>
    Public Sub KeyClickAddsDownThenUp()
        Using frm = NewForm()
            Dim btnA As Button = Ctl(Of Button)(frm, "btnA")
            ' The first click shows the button as pressed (Flat) and records DOWN; the second
            ' click restores Standard and records UP.
            ClickButton(frm, "btnA")
            Assert.Equal(FlatStyle.Flat, btnA.FlatStyle)
            ClickButton(frm, "btnA")
            Assert.Equal(FlatStyle.Standard, btnA.FlatStyle)
            Assert.Equal({"A/DOWN/04", "A/UP/04"}, Rows(frm))
            ' The newest row becomes the selected one, so after two clicks index 1, the UP row, is
            ' selected.
            Assert.True(Grid(frm).Rows(1).Selected)
        End Using
    End Sub

    <Fact>
    Public Sub AutoWaitFollowsEachKeyRow()
        Using frm = NewForm()
            ' With auto wait on, each key row is followed by a Wait row holding txtWaitDefault's
            ' value, so two clicks give four rows and index 3 ends selected.
            Ctl(Of CheckBox)(frm, "chkAutoWait").Checked = True
            Ctl(Of TextBox)(frm, "txtWaitDefault").Text = "250"
            ClickButton(frm, "btnA")
            ClickButton(frm, "btnA")
            Assert.Equal({"A/DOWN/04", "Wait/250/", "A/UP/04", "Wait/250/"}, Rows(frm))
            Assert.True(Grid(frm).Rows(3).Selected)
        End Using
    End Sub

    <Fact>
    Public Sub KeyLandsBelowSelectedRow()
        Using frm = NewForm()
            ClickButton(frm, "btnA")
            ClickButton(frm, "btnS")
            Grid(frm).ClearSelection()
            ' With row 0 selected, D is inserted at index 1 and pushes S down; D is a fresh
            ' button, so it records DOWN.
            Grid(frm).Rows(0).Selected = True
            ClickButton(frm, "btnD")
            Assert.Equal({"A/DOWN/04", "D/DOWN/07", "S/DOWN/16"}, Rows(frm))
        End Using
    End Sub

    <Fact>
    Public Sub MouseButtonJoinsItsDownAndUpCodes()
        Using frm = NewForm()
            ClickButton(frm, "btnLClick")
            ' The mouse button's two codes are joined with a colon in one row's value.
            Assert.Equal({"左クリック/DOWN/F0:F1"}, Rows(frm))
        End Using
    End Sub

    <Fact>
    Public Sub ResetReleasesHeldButtonsOfBothTabs()
        Using frm = NewForm()
            ClickButton(frm, "btnA")
            ClickButton(frm, "btnLClick")
            ' The reset item releases pressed buttons on both tabs, restoring both their style and
            ' their back color.
            Ctl(Of TabControl)(frm, "tabMain").ContextMenuStrip.Items("tsmResetKeyboard").PerformClick()
            For Each sName In {"btnA", "btnLClick"}
                Assert.Equal(FlatStyle.Standard, Ctl(Of Button)(frm, sName).FlatStyle)
                Assert.Equal(SystemColors.Control, Ctl(Of Button)(frm, sName).BackColor)
            Next
            Grid(frm).ClearSelection()
            ClickButton(frm, "btnA")
            ' btnA records DOWN again, so its pressed state was cleared; with no selection the row
            ' goes to the end, after the two earlier rows.
            Assert.Equal("A/DOWN/04", Rows(frm)(2))
        End Using
    End Sub
End Class

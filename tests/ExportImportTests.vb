''' <summary>
''' Drives frmMain through its buttons and file dialogs to check the macro file format. Export tests
''' build rows by clicking buttons and compare the written bytes, and import tests write bytes and
''' compare rows, title and check boxes. The message box count from ClickWithDialogs shows whether a
''' click was refused, and each form gets a fresh current folder.
''' </summary>
Public Class ExportImportTests
    ''' <summary>
    ''' The file goes in the current folder, which NewForm has just set to a new temp folder.
    ''' </summary>
    Private Shared Function NewPath() As String
        Return IO.Path.Combine(Environment.CurrentDirectory, IO.Path.GetRandomFileName() & ".gpr")
    End Function

    ' テスト / A DOWN / Wait 100 / 左クリック DOWN, UP / A UP / loop on, fire key on
    Private Shared Sub MakeMacro(frm As Form)
        Ctl(Of TextBox)(frm, "txtTitle").Text = "テスト"
        Ctl(Of CheckBox)(frm, "chkLoop").Checked = True
        Ctl(Of CheckBox)(frm, "chkFireKey").Checked = True
        ClickButton(frm, "btnA")
        ClickButton(frm, "btnWait")
        ClickButton(frm, "btnLClick")
        ' The second click finds the button flat, so it adds the UP row.
        ClickButton(frm, "btnLClick")
        ClickButton(frm, "btnA")
    End Sub

    <Fact>
    Public Sub ExportWritesTheMacroBytes()
        Using frm = NewForm()
            MakeMacro(frm)
            Dim sPath As String = NewPath()
            Assert.Equal(0, ClickWithDialogs(frm, "btnExport", "エクスポート", sPath))
            ' Title length 6 is three two-byte Shift-JIS characters. The length 13 is 9 command
            ' bytes plus 4 for the loop-on trailer: 41 04 and 40 04 for A, 70 00 64 for the wait,
            ' and single F0 and F1 for left click.
            Assert.Equal(New Byte() {6, &H83, &H65, &H83, &H58, &H83, &H67, 13, 0, 0, 0,
                                     &H41, &H4, &H70, 0, 100, &HF0, &HF1, &H40, &H4,
                                     &HB1, &H80, 0, 1}, IO.File.ReadAllBytes(sPath))

            ' The DOWN/UP combo of a key row picks its command.
            Grid(frm).Rows(0).Cells(1).Value = "UP"
            Ctl(Of CheckBox)(frm, "chkLoop").Checked = False
            Ctl(Of CheckBox)(frm, "chkFireKey").Checked = False
            sPath = NewPath()
            ClickWithDialogs(frm, "btnExport", "エクスポート", sPath)
            Dim aryFile As Byte() = IO.File.ReadAllBytes(sPath)
            ' With loop off the length is 9 plus 2, and offset 7 is right after the title.
            Assert.Equal(New Byte() {11, 0, 0, 0, &H40, &H4}, aryFile.Skip(7).Take(6).ToArray)
            ' Offset 20 is 1 + 6 + 4 + 9, so only the 0F 00 trailer is left.
            Assert.Equal(New Byte() {&HF, 0}, aryFile.Skip(20).ToArray)
        End Using
    End Sub

    <Theory>
    <InlineData(0, "  ")>
    <InlineData(127, "a")>
    Public Sub ExportRefusesAnEmptyOrTooLongTitle(iWide As Integer, sTail As String)
        Using frm = NewForm()
            ClickButton(frm, "btnA")
            ' 127 wide characters and one narrow: 128 characters, 255 Shift-JIS bytes
            Ctl(Of TextBox)(frm, "txtTitle").Text = New String("あ"c, iWide) & sTail
            Assert.Equal(1, ClickWithDialogs(frm, "btnExport", "エクスポート", NewPath()))
            ' Both titles are refused before the save dialog opens, so the new folder has no file.
            Assert.Empty(IO.Directory.GetFiles(Environment.CurrentDirectory, "*.gpr"))
        End Using
    End Sub

    <Fact>
    Public Sub ImportReadsBackAnExportedMacro()
        Using frm = NewForm()
            MakeMacro(frm)
            Dim aBefore As String() = Rows(frm)
            Dim sPath As String = NewPath()
            ClickWithDialogs(frm, "btnExport", "エクスポート", sPath)

            Grid(frm).Rows.Clear()
            Ctl(Of TextBox)(frm, "txtTitle").Text = ""
            Ctl(Of CheckBox)(frm, "chkLoop").Checked = False
            Ctl(Of CheckBox)(frm, "chkFireKey").Checked = False
            Assert.Equal(0, ClickWithDialogs(frm, "btnImport", "インポート", sPath))
            Assert.Equal(aBefore, Rows(frm))
            Assert.Equal("テスト", Ctl(Of TextBox)(frm, "txtTitle").Text)
            Assert.True(Ctl(Of CheckBox)(frm, "chkLoop").Checked)
            Assert.True(Ctl(Of CheckBox)(frm, "chkFireKey").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ImportReadsAFileWithLoopAndFireKeyOff()
        Using frm = NewForm()
            ClickButton(frm, "btnS")
            ' Both boxes start checked so the false asserts show import clearing them.
            Ctl(Of CheckBox)(frm, "chkLoop").Checked = True
            Ctl(Of CheckBox)(frm, "chkFireKey").Checked = True
            Dim sPath As String = NewPath()
            ' ABC / A DOWN / Wait 300 / 右クリック UP / loop off, fire key off
            IO.File.WriteAllBytes(sPath, New Byte() {3, &H41, &H42, &H43, 8, 0, 0, 0, &H41, &H4, &H70, 1, 44, &HF3, &HF, 0})
            ClickWithDialogs(frm, "btnImport", "インポート", sPath)
            ' The btnS row is gone because import clears the grid first. 01 2C is 1 * 256 + 44 =
            ' 300, and F3 is the second half of F2:F3, so it reads as UP.
            Assert.Equal({"A/DOWN/04", "Wait/300/", "右クリック/UP/F2:F3"}, Rows(frm))
            Assert.Equal("ABC", Ctl(Of TextBox)(frm, "txtTitle").Text)
            Assert.False(Ctl(Of CheckBox)(frm, "chkLoop").Checked)
            Assert.False(Ctl(Of CheckBox)(frm, "chkFireKey").Checked)
        End Using
    End Sub

    <Theory>
    <InlineData(New Byte() {3, &H41, &H42, &H43, 8, 0, 0, 0, &H41, &H4, &H70, 1, 44, &HF3, &HF})>
    <InlineData(New Byte() {3, &H41, &H42, &H43, 4, 0, 0, 0, &H41, &HFF, &HF, 0})>
    Public Sub ImportRefusesATruncatedFileOrAnUnknownCode(aryFile As Byte())
        Using frm = NewForm()
            ClickButton(frm, "btnS")
            Ctl(Of TextBox)(frm, "txtTitle").Text = "before"
            Dim sPath As String = NewPath()
            IO.File.WriteAllBytes(sPath, aryFile)
            Assert.Equal(1, ClickWithDialogs(frm, "btnImport", "インポート", sPath))
            Assert.Equal({"S/DOWN/16"}, Rows(frm))
            Assert.Equal("before", Ctl(Of TextBox)(frm, "txtTitle").Text)
        End Using
    End Sub
End Class

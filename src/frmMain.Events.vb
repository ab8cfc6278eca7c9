' Builds a keyboard macro as rows of a grid and writes it to, or reads it from, a binary file.
' Load sets up the grid and wires each key button to one click handler, using a button found by
' name on a tab or one created on the other tab. That handler toggles the button between pressed
' and released and inserts a DOWN or UP row, optionally followed by a wait row. Key rows carry
' their hex key codes in a hidden value column, while wait rows leave it empty, and export and
' cell editing tell the two kinds apart that way. sWaitTimeOldValue is shared by grid cell editing
' and the default wait box so that a rejected entry can be put back.
Option Explicit On

Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'データグリッドフォーマット
        Dim colEvent As New DataGridViewTextBoxColumn
        ' The combo column is where a key row chooses DOWN or UP; wait rows put their own text
        ' cell in this position, so the wait time is edited in the same column.
        Dim colConfig As New DataGridViewComboBoxColumn
        Dim colValue As New DataGridViewTextBoxColumn

        '列ヘッダ
        colEvent.Name = LIST_HEADER_NAME_EVENT
        colConfig.Name = LIST_HEADER_NAME_CONFIG
        colValue.Name = LIST_HEADER_NAME_VALUE

        'ソート不可
        colEvent.SortMode = DataGridViewColumnSortMode.NotSortable
        colConfig.SortMode = DataGridViewColumnSortMode.NotSortable
        colValue.SortMode = DataGridViewColumnSortMode.NotSortable

        colEvent.ReadOnly = True
        colValue.ReadOnly = True

        ' The value column holds the key codes joined by the separator and stays hidden; an empty
        ' value is what marks a row as a wait row.
        colValue.Visible = False

        '操作列
        colConfig.Items.Add(LIST_CONFIG_KEY_DOWN)
        colConfig.Items.Add(LIST_CONFIG_KEY_UP)

        '行列の作成
        dgvMacro.Columns.AddRange(New DataGridViewColumn() {colEvent, colConfig, colValue})

        '動的ボタンの生成
        Dim iButtonLeft As Integer = DYNAMIC_BUTTON_LEFT
        Dim iButtonTop As Integer = DYNAMIC_BUTTON_TOP

        ' A setting whose control already sits on some tab is only enabled and hooked; a setting
        ' with no control anywhere gets a new button on the other tab; a setting with no key code
        ' gets neither.
        For Each objKeySetting In aKeySettings
            Dim blnDisplay As Boolean = False

            For Each objTabPage As TabPage In tabMain.TabPages
                If Not IsNothing(objTabPage.Controls(objKeySetting.ObjectName)) Then
                    blnDisplay = True

                    If objKeySetting.KeyCode.Length > 0 Then
                        objTabPage.Controls(objKeySetting.ObjectName).Enabled = True
                        AddHandler objTabPage.Controls(objKeySetting.ObjectName).Click, AddressOf Buttons_Click
                    End If

                    Exit For
                End If
            Next

            If blnDisplay = False And objKeySetting.KeyCode.Length > 0 Then
                Dim objButton As New Button
                With objButton
                    .Name = objKeySetting.ObjectName
                    .Text = objKeySetting.KeyName
                    ' With AutoSize the button grows to fit its text once it is added, so the
                    ' width tested below is the fitted width, not the 1 set here.
                    .AutoSize = True
                    .Width = 1
                    .Height = 32
                    .Top = iButtonTop
                    .Left = iButtonLeft
                End With
                Me.tbpOther.Controls.Add(objButton)

                AddHandler objButton.Click, AddressOf Buttons_Click

                ' The button is wrapped after it has been added because only then is its fitted
                ' width known. For example, with a tab width of 400, a left of 380 and a fitted
                ' width of 50, 430 exceeds 400, so the button moves to the start of the next
                ' 32-pixel line.
                If iButtonLeft + objButton.Width > Me.tbpOther.Width Then
                    iButtonLeft = DYNAMIC_BUTTON_LEFT
                    iButtonTop = iButtonTop + objButton.Height
                    objButton.Left = iButtonLeft
                    objButton.Top = iButtonTop
                End If
                ' The next button starts right after this one, whether or not this one wrapped.
                iButtonLeft = iButtonLeft + objButton.Width
            End If
        Next

        'デフォルト値の設定
        txtWaitDefault.Text = CStr(LIST_CONFIG_WAIT_DEFAULT)
    End Sub

    '--------------------------------------------------
    '      マクロキーイベント
    '--------------------------------------------------
    Private Sub Buttons_Click(sender As System.Object, e As System.EventArgs)
        Dim objButton As Button = CType(sender, Button)
        ' The clicked button is matched back to its setting by its Name, which Load set to the
        ' setting's ObjectName.
        Dim objKeySetting As KeySetting = aKeySettings.Find(AddressOf New KeySearch(KeySearch.SEARCH_TYPE.OBJECT_NAME, objButton.Name).Predicate)
        Dim iInsertRow As Integer

        ' 選択行の下、選択が無ければ末尾に挿入
        If dgvMacro.SelectedRows.Count > 0 Then
            iInsertRow = dgvMacro.SelectedRows(0).Index + 1
        Else
            iInsertRow = dgvMacro.Rows.Count
        End If

        ' 押下中のキーはUP、それ以外はDOWNを追加して押下中にする
        If objButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat Then
            AddKey(iInsertRow, objKeySetting, LIST_CONFIG_KEY_UP)
            objButton.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            objButton.BackColor = SystemColors.Control
        Else
            AddKey(iInsertRow, objKeySetting, LIST_CONFIG_KEY_DOWN)
            objButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            objButton.BackColor = SystemColors.ControlDark
        End If

        'Wait自動挿入
        If chkAutoWait.Checked Then
            ' The wait row goes directly under the key row, and the selection and scroll below
            ' then land on the wait row, so the next insertion follows it.
            iInsertRow += 1
            ' The default box only keeps values from 1 to 65535, because its LostFocus handler
            ' puts back the old text otherwise, so the parse sees a valid number in the usual
            ' case.
            AddWait(iInsertRow, Integer.Parse(txtWaitDefault.Text))
        End If

        SelectOnce(iInsertRow)
        SetViewCenterRow(iInsertRow)
    End Sub

    Private Sub btnWait_Click(sender As System.Object, e As System.EventArgs) Handles btnWait.Click
        Dim iInsertRow As Integer

        If dgvMacro.SelectedRows.Count > 0 Then
            iInsertRow = dgvMacro.SelectedRows(0).Index + 1
        Else
            iInsertRow = dgvMacro.Rows.Count
        End If

        AddWait(iInsertRow, Integer.Parse(txtWaitDefault.Text))
        SelectOnce(iInsertRow)
        SetViewCenterRow(iInsertRow)
    End Sub

    Private Sub dgvMacro_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgvMacro.EditingControlShowing
        If Not TypeOf (e.Control) Is DataGridViewTextBoxEditingControl Then
            Exit Sub
        End If

        ' Only text cells reach this point, and on key rows the value column is read-only, so the
        ' cell being edited is in practice a wait time; the combo editor for DOWN and UP is
        ' skipped above.
        txeWaitTime = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
        ' The text before editing is kept so that CellEndEdit can restore it when the new value is
        ' rejected.
        sWaitTimeOldValue = txeWaitTime.Text

        ' This handler is added each time the editor is shown and removed in CellEndEdit, so only
        ' one copy is attached at a time.
        AddHandler txeWaitTime.KeyPress, AddressOf txeWaitTime_KeyPress
    End Sub
    Private Sub txeWaitTime_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only the digits and Backspace get through; every other key is swallowed, so a minus sign
        ' or a decimal point cannot be typed.
        Select Case e.KeyChar
            Case ChrW(Keys.Back)
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub dgvMacro_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvMacro.CellEndEdit
        If Not TypeOf (dgvMacro.Item(e.ColumnIndex, e.RowIndex)) Is DataGridViewTextBoxCell Then
            Exit Sub
        End If

        Dim iWaitTime As Integer
        ' The wait time must be from 1 to 65535 because export stores it as an unsigned 16-bit
        ' value; an empty, non-numeric or out-of-range entry falls back to the saved text.
        If dgvMacro.Item(e.ColumnIndex, e.RowIndex).Value = "" OrElse Not Integer.TryParse(CStr(dgvMacro.Item(e.ColumnIndex, e.RowIndex).Value), iWaitTime) OrElse iWaitTime < 1 OrElse iWaitTime > 65535 Then
            dgvMacro.Item(e.ColumnIndex, e.RowIndex).Value = sWaitTimeOldValue
        Else
            ' A valid time is copied to every selected wait row, recognised by its empty value
            ' cell, so several waits can be set at once by editing one of them.
            For Each objRow As DataGridViewRow In dgvMacro.SelectedRows
                If objRow.Cells(COLUMN_NUMBER_VALUE).Value = "" Then
                    objRow.Cells(COLUMN_NUMBER_CONFIG).Value = dgvMacro.Item(e.ColumnIndex, e.RowIndex).Value
                End If
            Next
        End If

        RemoveHandler txeWaitTime.KeyPress, AddressOf txeWaitTime_KeyPress
    End Sub

    Private Sub btnListUp_Click(sender As Object, e As System.EventArgs) Handles btnListUp.Click
        ' aRow lists the selected indexes still to move, the old table keeps the original rows so
        ' they can be removed by reference, and the new table keeps the rows to reselect
        ' afterwards.
        Dim aRow As New ArrayList
        Dim aSelectedOldTable As New Hashtable
        Dim aSelectedNewTable As New Hashtable

        '選択行の情報を取得
        For Each objRowOld As DataGridViewRow In dgvMacro.SelectedRows
            ' A clone copies the row's settings but not its cell values, so the values are copied
            ' over one by one.
            Dim objRowNew As DataGridViewRow = CType(objRowOld.Clone, DataGridViewRow)

            For iColumn As Integer = 0 To objRowOld.Cells.Count - 1
                '行の作成
                objRowNew.Cells(iColumn).Value = objRowOld.Cells(iColumn).Value
            Next

            '作成した行と選択行の行数を保持する
            aRow.Add(objRowOld.Index)
            aSelectedNewTable.Add(objRowOld.Index, objRowNew)
            aSelectedOldTable.Add(objRowOld.Index, objRowOld)
        Next

        '行数の昇順にソート
        aRow.Sort()

        '移動させない行を探す
        Dim iAdjust As Integer = 0
        ' A run of selected rows that starts at row 0 cannot move up; it is dropped from the move
        ' list but kept in the new table so that it stays selected. For example, with rows 0, 1
        ' and 3 selected, rows 0 and 1 stay put and only row 3 moves.
        Do While aRow.IndexOf(iAdjust) > -1
            '移動できない場合は削除
            aRow.Remove(iAdjust)
            '移動させない行を行リストへ追加(行数調整用)
            aSelectedNewTable(iAdjust) = dgvMacro.Rows(iAdjust)
            iAdjust += 1
        Loop

        ' Ascending order matters. Inserting at i-1 pushes the old row to i+1, and removing it
        ' pulls everything below back, so selected rows further down keep their indexes. With rows
        ' 2 and 3 selected, row 2 goes to 1 and row 3 then goes to 2, above the former row 1.
        For Each iRowIndex As Integer In aRow
            '選択行を一つあげて追加
            dgvMacro.Rows.Insert(iRowIndex - 1, CType(aSelectedNewTable(iRowIndex), DataGridViewRow))
            '一つ下がった行を保持
            aSelectedNewTable(iRowIndex) = dgvMacro.Rows(iRowIndex - 1)

            '元の行を削除
            dgvMacro.Rows.Remove(CType(aSelectedOldTable(iRowIndex), DataGridViewRow))
        Next

        dgvMacro.ClearSelection()
        ' Each SetViewCenterRow call replaces the previous scroll position, so the view ends on
        ' whichever row the Hashtable happens to list last.
        For Each objRowNew As DataGridViewRow In aSelectedNewTable.Values
            '選択行の追加
            objRowNew.Selected = True
            SetViewCenterRow(objRowNew.Index)
        Next
    End Sub

    Private Sub btnListDown_Click(sender As Object, e As System.EventArgs) Handles btnListDown.Click
        Dim aRow As New ArrayList
        Dim aSelectedOldTable As New Hashtable
        Dim aSelectedNewTable As New Hashtable

        '選択行の情報を取得
        For Each objRowOld As DataGridViewRow In dgvMacro.SelectedRows
            Dim objRowNew As DataGridViewRow = CType(objRowOld.Clone, DataGridViewRow)

            For iColumn As Integer = 0 To objRowOld.Cells.Count - 1
                '行の作成
                objRowNew.Cells(iColumn).Value = objRowOld.Cells(iColumn).Value
            Next

            '作成した行と選択行の行数を保持する
            aRow.Add(objRowOld.Index)
            aSelectedNewTable.Add(objRowOld.Index, objRowNew)
            aSelectedOldTable.Add(objRowOld.Index, objRowOld)
        Next

        '行数の降順にソート
        aRow.Sort()
        ' Descending order is the mirror of the move up: the lowest selected rows move first, so
        ' the rows above them keep their indexes while they are handled.
        aRow.Reverse()

        '移動させない行を探す
        Dim iAdjust As Integer = dgvMacro.Rows.Count - 1
        ' A run of selected rows that ends at the last row cannot move down; it is kept only so
        ' that it stays selected.
        Do While aRow.IndexOf(iAdjust) > -1
            '移動できない場合は削除
            aRow.Remove(iAdjust)
            '移動させない行を行リストへ追加(行数調整用)
            aSelectedNewTable(iAdjust) = dgvMacro.Rows(iAdjust)
            iAdjust -= 1
        Loop

        ' Inserting at i+2 puts the copy below the row that was at i+1. Removing the original at i
        ' then pulls the copy to i+1. For example, row 5 in an 8-row grid is copied to 7 and ends
        ' at 6.
        For Each iRowIndex As Integer In aRow
            '選択行を一つ下げて追加
            dgvMacro.Rows.Insert(iRowIndex + 2, CType(aSelectedNewTable(iRowIndex), DataGridViewRow))
            '一つ上がった行を保持
            aSelectedNewTable(iRowIndex) = dgvMacro.Rows(iRowIndex + 2)
            '元の行を削除
            dgvMacro.Rows.Remove(CType(aSelectedOldTable(iRowIndex), DataGridViewRow))
        Next

        dgvMacro.ClearSelection()
        For Each objRowNew As DataGridViewRow In aSelectedNewTable.Values
            '選択行の追加
            objRowNew.Selected = True
            SetViewCenterRow(objRowNew.Index)
        Next
    End Sub

    '--------------------------------------------------
    '       エクスポート
    '--------------------------------------------------
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim sTitle As String = Trim(txtTitle.Text)

        If sTitle = "" Then
            MsgBox("マクロ名を設定して下さい。")
            Exit Sub
        End If

        ' The title is written with a one-byte length prefix, so its Shift-JIS byte count must
        ' stay under 255.
        Dim aryMacroName As Byte() = Encoding.GetEncoding("Shift-JIS").GetBytes(sTitle)
        If aryMacroName.Length >= 255 Then
            MsgBox("マクロ名が長すぎます。")
            Exit Sub
        End If

        If sfdExport.ShowDialog() = DialogResult.OK Then
            ' The file is laid out as title length, title, a 4-byte size, the command bytes, and a
            ' 2- or 4-byte trailer whose last byte is the fire-key flag; the size counts
            ' everything after itself.
            Dim objmacro As New List(Of Byte)
            objmacro.Add(CByte(aryMacroName.Length))
            objmacro.AddRange(aryMacroName)

            Dim objMacroCmd As New List(Of Byte)
            For Each objRow As DataGridViewRow In dgvMacro.Rows
                Dim intMacroDataCommand As Integer
                Dim intMacroDataValue As Integer

                'キーイベント
                If objRow.Cells(COLUMN_NUMBER_VALUE).Value <> "" Then
                    ' A value with one code becomes two bytes, a DOWN or UP command followed by
                    ' the key code parsed from hex. A value with two codes joined by the separator
                    ' becomes one byte, the first code for DOWN and the second for UP, with no
                    ' command byte.
                    If objRow.Cells(COLUMN_NUMBER_VALUE).Value.ToString.IndexOf(LIST_VALUE_SEPARATOR) = -1 Then
                        intMacroDataValue = Integer.Parse(CStr(objRow.Cells(COLUMN_NUMBER_VALUE).Value), Globalization.NumberStyles.AllowHexSpecifier)

                        If objRow.Cells(COLUMN_NUMBER_CONFIG).Value = LIST_CONFIG_KEY_DOWN Then
                            intMacroDataCommand = COMMAND_KEY_DOWN
                        ElseIf objRow.Cells(COLUMN_NUMBER_CONFIG).Value = LIST_CONFIG_KEY_UP Then
                            intMacroDataCommand = COMMAND_KEY_UP
                        Else
                            MsgBox("不正な設定")
                            ' Leaving here after the dialog returns OK writes nothing, so an
                            ' unsupported row aborts the whole export.
                            Exit Sub
                        End If

                        objMacroCmd.Add(CByte(intMacroDataCommand))
                    Else
                        'ダウン、アップを一度に指定
                        If objRow.Cells(COLUMN_NUMBER_CONFIG).Value = LIST_CONFIG_KEY_DOWN Then
                            intMacroDataValue = Integer.Parse(objRow.Cells(COLUMN_NUMBER_VALUE).Value.ToString.Split(CChar(LIST_VALUE_SEPARATOR))(0), Globalization.NumberStyles.AllowHexSpecifier)
                        ElseIf objRow.Cells(COLUMN_NUMBER_CONFIG).Value = LIST_CONFIG_KEY_UP Then
                            intMacroDataValue = Integer.Parse(objRow.Cells(COLUMN_NUMBER_VALUE).Value.ToString.Split(CChar(LIST_VALUE_SEPARATOR))(1), Globalization.NumberStyles.AllowHexSpecifier)
                        Else
                            MsgBox("不正な設定")
                            Exit Sub
                        End If
                    End If
                    objMacroCmd.Add(CByte(intMacroDataValue))
                Else
                    '待ち時間
                    intMacroDataCommand = COMMAND_WAIT
                    ' A wait row keeps its time in the config cell, the one AddWait fills and
                    ' CellEndEdit checks.
                    intMacroDataValue = Integer.Parse(CStr(objRow.Cells(COLUMN_NUMBER_CONFIG).Value))

                    objMacroCmd.Add(CByte(intMacroDataCommand))

                    Dim aryWaitTime As Byte() = BitConverter.GetBytes(CUShort(intMacroDataValue))
                    ' BitConverter gives the bytes in the machine's order, least significant first
                    ' on the usual little-endian platforms; reversing them stores the wait high
                    ' byte first, for example 1000 as 03 E8, which is the order ReadMacroCommands
                    ' reads back.
                    Array.Reverse(aryWaitTime)
                    objMacroCmd.AddRange(aryWaitTime)
                End If
            Next

            ' The limit is checked on the command bytes alone, before the trailer is added.
            If objMacroCmd.Count > 65535 Then
                MsgBox("マクロが多過ぎます。")
                Exit Sub
            End If

            If chkLoop.Checked = True Then
                '無限ループ有り
                objmacro.AddRange(BitConverter.GetBytes(CUInt(objMacroCmd.Count + Marshal.SizeOf(GetType(UInteger)))))
            Else
                '無限ループ無し
                objmacro.AddRange(BitConverter.GetBytes(CUInt(objMacroCmd.Count + Marshal.SizeOf(GetType(UShort)))))
            End If

            objmacro.AddRange(objMacroCmd)

            If chkLoop.Checked Then
                objmacro.AddRange(BitConverter.GetBytes(CUInt(COMMAND_LOOP_ON)))
            Else
                objmacro.AddRange(BitConverter.GetBytes(CUShort(COMMAND_LOOP_OFF)))
            End If

            If chkFireKey.Checked Then
                ' The last trailer byte is overwritten with the fire-key flag, and import reads
                ' the flag back from that same final byte.
                objmacro(objmacro.Count - 1) = COMMAND_FIREKEY_ON
            Else
                objmacro(objmacro.Count - 1) = COMMAND_FIREKEY_OFF
            End If

            My.Computer.FileSystem.WriteAllBytes(sfdExport.FileName, objmacro.ToArray, False)
        End If
    End Sub

    '--------------------------------------------------
    '       インポート
    '--------------------------------------------------
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        If ofdImport.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Dim aryMacro As Byte() = My.Computer.FileSystem.ReadAllBytes(ofdImport.FileName)
        Dim aRows As List(Of Object()) = ReadMacroCommands(aryMacro)

        If aRows Is Nothing Then
            MsgBox("マクロファイルの形式が正しくありません。")
            Exit Sub
        End If

        ' The first byte is the title's byte count, so the title is decoded from the bytes that
        ' follow it; ReadMacroCommands has already checked that the file is long enough.
        txtTitle.Text = Encoding.GetEncoding("Shift-JIS").GetString(aryMacro, 1, aryMacro(0))
        ' In a loop-off file the byte before the flag is the loop-off command; any other byte
        ' there means the loop trailer was written.
        chkLoop.Checked = (aryMacro(aryMacro.Length - 2) <> COMMAND_LOOP_OFF)
        chkFireKey.Checked = (aryMacro(aryMacro.Length - 1) = COMMAND_FIREKEY_ON)

        ' Rows are rebuilt only after the whole file has parsed, so a bad file leaves the current
        ' macro untouched.
        dgvMacro.Rows.Clear()
        For Each objRow As Object() In aRows
            If objRow(0) Is Nothing Then
                AddWait(dgvMacro.Rows.Count, CInt(objRow(1)))
            Else
                AddKey(dgvMacro.Rows.Count, CType(objRow(0), KeySetting), CStr(objRow(1)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the command bytes into rows: {KeySetting, DOWN/UP} for a key, {Nothing, time} for a
    ''' wait. Returns Nothing when the file is not of the form export writes.
    ''' </summary>
    Private Function ReadMacroCommands(aryMacro As Byte()) As List(Of Object())
        Dim aRows As New List(Of Object())

        ' タイトル長(1) + タイトル + 長さ(4) + 終端(2以上)
        If aryMacro.Length < 7 OrElse aryMacro.Length < aryMacro(0) + 7 Then
            Return Nothing
        End If

        ' iPos is the first command byte: the length byte, the title and the 4-byte size come
        ' before it.
        Dim iPos As Integer = aryMacro(0) + 5
        ' The stored size must equal the number of bytes left exactly, as export writes it; any
        ' other value rejects the file.
        If BitConverter.ToUInt32(aryMacro, iPos - 4) <> aryMacro.Length - iPos Then
            Return Nothing
        End If

        ' The loop-off trailer is 0F flag, the loop-on trailer B1 80 00 flag.
        Dim iCommandEnd As Integer
        If aryMacro(aryMacro.Length - 2) = COMMAND_LOOP_OFF Then
            iCommandEnd = aryMacro.Length - 2
        ElseIf aryMacro.Length - 4 >= iPos AndAlso BitConverter.ToUInt16(aryMacro, aryMacro.Length - 4) = COMMAND_LOOP_ON Then
            iCommandEnd = aryMacro.Length - 4
        Else
            Return Nothing
        End If

        Do While iPos < iCommandEnd
            Dim iCommand As Integer = aryMacro(iPos)
            Dim sCode As String
            Dim objKeySetting As KeySetting

            If iCommand = COMMAND_WAIT Then
                '待ち時間(上位バイトが先)
                If iPos + 2 >= iCommandEnd Then
                    Return Nothing
                End If
                ' The time is rebuilt high byte first, for example 03 E8 as 3 × 256 + 232 = 1000.
                aRows.Add(New Object() {Nothing, aryMacro(iPos + 1) * 256 + aryMacro(iPos + 2)})
                iPos += 3
            ElseIf iCommand = COMMAND_KEY_DOWN OrElse iCommand = COMMAND_KEY_UP Then
                'キーイベント
                If iPos + 1 >= iCommandEnd Then
                    Return Nothing
                End If
                ' The code byte becomes two uppercase hex digits, for example 30 becomes "1E", to
                ' be compared with the key code strings of the settings.
                sCode = aryMacro(iPos + 1).ToString("X2")
                objKeySetting = aKeySettings.Find(AddressOf New KeySearch(KeySearch.SEARCH_TYPE.KEY_CODE, sCode).Predicate)
                If objKeySetting Is Nothing Then
                    Return Nothing
                End If
                aRows.Add(New Object() {objKeySetting, If(iCommand = COMMAND_KEY_DOWN, LIST_CONFIG_KEY_DOWN, LIST_CONFIG_KEY_UP)})
                iPos += 2
            Else
                'ダウン、アップを一度に指定したキー
                sCode = aryMacro(iPos).ToString("X2")
                objKeySetting = aKeySettings.Find(AddressOf New KeySearch(KeySearch.SEARCH_TYPE.KEY_CODE, sCode).Predicate)
                If objKeySetting Is Nothing OrElse objKeySetting.KeyCode.Length < 2 Then
                    Return Nothing
                End If
                aRows.Add(New Object() {objKeySetting, If(objKeySetting.KeyCode(0) = sCode, LIST_CONFIG_KEY_DOWN, LIST_CONFIG_KEY_UP)})
                iPos += 1
            End If
        Loop

        Return aRows
    End Function

    '--------------------------------------------------
    '       汎用関数
    '--------------------------------------------------
    Public Sub AddWait(iRow As Integer, iTime As Integer)
        '新しい行を作成します
        Dim newDataRow As New DataGridViewRow

        'セルを作成します
        Dim dgvmEventCell As New DataGridViewTextBoxCell
        ' A wait row gets only the event and config cells, so its value cell stays empty, which is
        ' how export and CellEndEdit recognise it.
        Dim dgvmConfigCell As New DataGridViewTextBoxCell

        'DataGridViewRow.Cells()コレクションにセルを追加します
        newDataRow.Cells.AddRange(New DataGridViewCell() {dgvmEventCell, dgvmConfigCell})

        dgvmEventCell.ReadOnly = True
        ' The time is editable as text, which routes edits through the digit filter and the range
        ' check in CellEndEdit.
        dgvmConfigCell.ReadOnly = False
        dgvmEventCell.Value = LIST_CONFIG_NAME_WAIT
        dgvmConfigCell.Value = iTime.ToString

        dgvMacro.Rows.Insert(iRow, newDataRow)
    End Sub

    ''' <summary>
    ''' A setting with two codes produces a value such as "a:b", which export turns into a single
    ''' byte instead of a command and a code.
    ''' </summary>
    Public Sub AddKey(iRow As Integer, objKeySetting As KeySetting, sConfig As String)
        ' 操作・設定(DOWN/UP)・値(キーコードを":"で連結)の行を挿入
        dgvMacro.Rows.Insert(iRow, objKeySetting.KeyName, sConfig, String.Join(LIST_VALUE_SEPARATOR, objKeySetting.KeyCode))
    End Sub

    Public Sub SetViewCenterRow(iRow As Integer)
        ' The row is placed half a visible page from the top. For example, with 10 rows shown, row
        ' 12 gives a top row of 12 − 5 = 7.
        Dim iDisplayTopRow As Integer = CInt(iRow - Math.Floor(dgvMacro.DisplayedRowCount(True) / 2))

        If iDisplayTopRow >= 0 Then
            dgvMacro.FirstDisplayedScrollingRowIndex = iDisplayTopRow
        Else
            ' Near the top the computed start would be negative, so the row itself becomes the
            ' first row shown.
            dgvMacro.FirstDisplayedScrollingRowIndex = iRow
        End If
    End Sub

    Private Sub dgvMacro_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles dgvMacro.RowPostPaint
        ' The number is drawn in the row header, right-aligned, 4 pixels in from the header's
        ' edge.
        Dim r As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, dgvMacro.RowHeadersWidth - 4, dgvMacro.Rows(e.RowIndex).Height)

        ' Numbers start at 1 for the user, while rows are indexed from 0.
        TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), dgvMacro.RowHeadersDefaultCellStyle.Font, r, dgvMacro.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
    End Sub

    Public Sub SelectOnce(iRow As Integer)
        dgvMacro.ClearSelection()
        dgvMacro.Rows(iRow).Selected = True
    End Sub

    Private Sub dgvMacro_MouseClick(sender As Object, e As MouseEventArgs) Handles dgvMacro.MouseClick
        ' Clicking the empty area below the rows clears the selection and the current cell, so the
        ' next key or wait row is appended at the end instead of after a selected row.
        If dgvMacro.HitTest(e.X, e.Y).Type = DataGridViewHitTestType.None Then
            dgvMacro.ClearSelection()
            dgvMacro.CurrentCell = Nothing
        End If
    End Sub

    Private Sub txtWaitDefault_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtWaitDefault.KeyPress
        Select Case e.KeyChar
            Case ChrW(Keys.Back)
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtWaitDefault_GotFocus(sender As Object, e As EventArgs) Handles txtWaitDefault.GotFocus
        ' The text is saved on focus so that LostFocus can restore it; this uses the same field as
        ' grid cell editing.
        sWaitTimeOldValue = txtWaitDefault.Text
    End Sub

    Private Sub txtWaitDefault_LostFocus(sender As Object, e As EventArgs) Handles txtWaitDefault.LostFocus
        Dim iWaitTime As Integer
        ' This applies the same 1 to 65535 range as wait cells in the grid, so the value parsed on
        ' every key click or wait insertion stays valid.
        If txtWaitDefault.Text = "" OrElse Not Integer.TryParse(txtWaitDefault.Text, iWaitTime) OrElse iWaitTime < 1 OrElse iWaitTime > 65535 Then
            txtWaitDefault.Text = sWaitTimeOldValue
        End If
    End Sub

    '--------------------------------------------------
    '       その他のイベント
    '--------------------------------------------------
    Private Sub tsmResetKeyboard_Click(sender As System.Object, e As System.EventArgs) Handles tsmResetKeyboard.Click
        ' Every pressed-looking button on every tab is returned to normal without adding UP rows,
        ' so later clicks on those keys add DOWN again.
        For Each objTabPage As TabPage In tabMain.TabPages
            For Each objKeyButton In objTabPage.Controls
                Try
                    ' The exact type is compared, so only controls that are plain Buttons are
                    ' reset.
                    If objKeyButton.GetType.Equals(GetType(Button)) Then
                        With CType(objKeyButton, Button)
                            If .FlatStyle = System.Windows.Forms.FlatStyle.Flat Then
                                .FlatStyle = System.Windows.Forms.FlatStyle.Standard
                                .BackColor = SystemColors.Control
                            End If
                        End With
                    End If
                Catch ex As Exception

                End Try
            Next
        Next
    End Sub

End Class

' Declares the main form's controls and constants: 132 buttons laid out and named as keyboard keys
' (F1 to F24, the numeric keypad) and mouse clicks, plus a DataGridView, tab pages, check boxes,
' text boxes, a context menu and import and export file dialogs. Each control field is Friend
' WithEvents, so handlers elsewhere in the partial class can attach with Handles clauses and stay
' attached when the field is given a new control. The constants hold the grid texts, column and
' array indexes, a config file name, a button position and integer command codes, so all code
' shares one definition of each. Dispose releases the designer's component container before the
' base form.
Imports System.Windows.Forms

Imports System.Xml.Schema

Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Windowsフォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each key is its own field rather than an array element, so code that works on a key must
    ''' name it; assigning a new Button to a WithEvents field moves any Handles-bound handler to the
    ''' new instance.
    ''' </summary>
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnHanZen As System.Windows.Forms.Button
    Friend WithEvents btnHyphen As System.Windows.Forms.Button
    Friend WithEvents btnAccent As System.Windows.Forms.Button
    Friend WithEvents btnYen As System.Windows.Forms.Button
    Friend WithEvents btnBackSpace As System.Windows.Forms.Button
    Friend WithEvents btnQ As System.Windows.Forms.Button
    Friend WithEvents btnTab As System.Windows.Forms.Button
    Friend WithEvents btnW As System.Windows.Forms.Button
    Friend WithEvents btnE As System.Windows.Forms.Button
    Friend WithEvents btnR As System.Windows.Forms.Button
    Friend WithEvents btnT As System.Windows.Forms.Button
    Friend WithEvents btnY As System.Windows.Forms.Button
    Friend WithEvents btnU As System.Windows.Forms.Button
    Friend WithEvents btnI As System.Windows.Forms.Button
    Friend WithEvents btnO As System.Windows.Forms.Button
    Friend WithEvents btnP As System.Windows.Forms.Button
    Friend WithEvents btnAt As System.Windows.Forms.Button
    Friend WithEvents btnLBracket As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnA As System.Windows.Forms.Button
    Friend WithEvents btnCaps As System.Windows.Forms.Button
    Friend WithEvents btnS As System.Windows.Forms.Button
    Friend WithEvents btnD As System.Windows.Forms.Button
    Friend WithEvents btnF As System.Windows.Forms.Button
    Friend WithEvents btnG As System.Windows.Forms.Button
    Friend WithEvents btnH As System.Windows.Forms.Button
    Friend WithEvents btnJ As System.Windows.Forms.Button
    Friend WithEvents btnK As System.Windows.Forms.Button
    Friend WithEvents btnL As System.Windows.Forms.Button
    Friend WithEvents btnSemiColon As System.Windows.Forms.Button
    Friend WithEvents btnColon As System.Windows.Forms.Button
    Friend WithEvents btnRBracket As System.Windows.Forms.Button
    Friend WithEvents btnZ As System.Windows.Forms.Button
    Friend WithEvents btnShift_L As System.Windows.Forms.Button
    Friend WithEvents btnX As System.Windows.Forms.Button
    Friend WithEvents btnC As System.Windows.Forms.Button
    Friend WithEvents btnV As System.Windows.Forms.Button
    Friend WithEvents btnB As System.Windows.Forms.Button
    Friend WithEvents btnN As System.Windows.Forms.Button
    Friend WithEvents btnM As System.Windows.Forms.Button
    Friend WithEvents btnComma As System.Windows.Forms.Button
    Friend WithEvents btnPeriod As System.Windows.Forms.Button
    Friend WithEvents btnSlash As System.Windows.Forms.Button
    Friend WithEvents btnBackSlash As System.Windows.Forms.Button
    Friend WithEvents btnShift_R As System.Windows.Forms.Button
    Friend WithEvents btnWin_L As System.Windows.Forms.Button
    Friend WithEvents btnCtrl_L As System.Windows.Forms.Button
    Friend WithEvents btnCtrl_R As System.Windows.Forms.Button
    Friend WithEvents btnAlt_L As System.Windows.Forms.Button
    Friend WithEvents btnMuhen As System.Windows.Forms.Button
    Friend WithEvents btnSpace As System.Windows.Forms.Button
    Friend WithEvents btnHenkan As System.Windows.Forms.Button
    Friend WithEvents btnHira As System.Windows.Forms.Button
    Friend WithEvents btnAlt_R As System.Windows.Forms.Button
    Friend WithEvents btnWin_R As System.Windows.Forms.Button
    Friend WithEvents btnApplication As System.Windows.Forms.Button
    Friend WithEvents btnF1 As System.Windows.Forms.Button
    Friend WithEvents btnEsc As System.Windows.Forms.Button
    Friend WithEvents btnF2 As System.Windows.Forms.Button
    Friend WithEvents btnF3 As System.Windows.Forms.Button
    Friend WithEvents btnF4 As System.Windows.Forms.Button
    Friend WithEvents btnF5 As System.Windows.Forms.Button
    Friend WithEvents btnF6 As System.Windows.Forms.Button
    Friend WithEvents btnF7 As System.Windows.Forms.Button
    Friend WithEvents btnF8 As System.Windows.Forms.Button
    Friend WithEvents btnF9 As System.Windows.Forms.Button
    Friend WithEvents btnF10 As System.Windows.Forms.Button
    Friend WithEvents btnF11 As System.Windows.Forms.Button
    Friend WithEvents btnF12 As System.Windows.Forms.Button
    Friend WithEvents btnPrintScreen As System.Windows.Forms.Button
    Friend WithEvents btnScrollLock As System.Windows.Forms.Button
    Friend WithEvents btnPauseBreak As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents btnPageUp As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnPageDown As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnNumLock As System.Windows.Forms.Button
    Friend WithEvents btnNum7 As System.Windows.Forms.Button
    Friend WithEvents btnNumSlash As System.Windows.Forms.Button
    Friend WithEvents btnNum8 As System.Windows.Forms.Button
    Friend WithEvents btnAsterisk As System.Windows.Forms.Button
    Friend WithEvents btnNum9 As System.Windows.Forms.Button
    Friend WithEvents btnNumMinus As System.Windows.Forms.Button
    Friend WithEvents btnNumPlus As System.Windows.Forms.Button
    Friend WithEvents btnNum4 As System.Windows.Forms.Button
    Friend WithEvents btnNum1 As System.Windows.Forms.Button
    Friend WithEvents btnNum5 As System.Windows.Forms.Button
    Friend WithEvents btnNum2 As System.Windows.Forms.Button
    Friend WithEvents btnNum6 As System.Windows.Forms.Button
    Friend WithEvents btnNum3 As System.Windows.Forms.Button
    Friend WithEvents btnNumEnter As System.Windows.Forms.Button
    Friend WithEvents btnNum0 As System.Windows.Forms.Button
    Friend WithEvents btnNumPeriod As System.Windows.Forms.Button
    Friend WithEvents dgvMacro As System.Windows.Forms.DataGridView
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tbpNormalKeys As System.Windows.Forms.TabPage
    Friend WithEvents tbpOther As System.Windows.Forms.TabPage
    Friend WithEvents btnMClick As System.Windows.Forms.Button
    Friend WithEvents btnRClick As System.Windows.Forms.Button
    Friend WithEvents btnLClick As System.Windows.Forms.Button
    Friend WithEvents btnSClick_1 As System.Windows.Forms.Button
    Friend WithEvents btnDummy As System.Windows.Forms.Button
    Friend WithEvents btnSClick_2 As System.Windows.Forms.Button
    Friend WithEvents btnF13 As System.Windows.Forms.Button
    Friend WithEvents btnF14 As System.Windows.Forms.Button
    Friend WithEvents btnF15 As System.Windows.Forms.Button
    Friend WithEvents btnF24 As System.Windows.Forms.Button
    Friend WithEvents btnF16 As System.Windows.Forms.Button
    Friend WithEvents btnF17 As System.Windows.Forms.Button
    Friend WithEvents btnF23 As System.Windows.Forms.Button
    Friend WithEvents btnF18 As System.Windows.Forms.Button
    Friend WithEvents btnF19 As System.Windows.Forms.Button
    Friend WithEvents btnF20 As System.Windows.Forms.Button
    Friend WithEvents btnF22 As System.Windows.Forms.Button
    Friend WithEvents btnF21 As System.Windows.Forms.Button
    Friend WithEvents chkFireKey As System.Windows.Forms.CheckBox
    Friend WithEvents btnListUp As System.Windows.Forms.Button
    Friend WithEvents btnListDown As System.Windows.Forms.Button
    Friend WithEvents btnWait As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Neither dialog reads or writes file content; ShowDialog only reports the result and leaves
    ''' the chosen path in FileName for other code to open.
    ''' </summary>
    Friend WithEvents ofdImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfdExport As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkAutoWait As System.Windows.Forms.CheckBox
    Friend WithEvents txtWaitDefault As System.Windows.Forms.TextBox
    Friend WithEvents lblAutoWait As System.Windows.Forms.Label
    Friend WithEvents chkLoop As System.Windows.Forms.CheckBox
    Friend WithEvents lblWaitDefault As System.Windows.Forms.Label
    Friend WithEvents cmsKeyboard As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmResetKeyboard As System.Windows.Forms.ToolStripMenuItem

    ' コンフィグファイル
    Private Const FILE_NAME_CONFIG As String = "Keys.config"

    ' テキスト定数
    Private Const LIST_HEADER_NAME_EVENT As String = "操作"
    ''' <summary>
    ''' Const values are substituted at compile time, so editing one of these texts changes every
    ''' use at once, including any stored or compared text that must match it exactly, such as the
    ''' upper-case DOWN and UP.
    ''' </summary>
    Private Const LIST_HEADER_NAME_CONFIG As String = "設定"
    Private Const LIST_HEADER_NAME_VALUE As String = "値"
    Private Const LIST_CONFIG_KEY_DOWN As String = "DOWN"
    Private Const LIST_CONFIG_KEY_UP As String = "UP"
    Private Const LIST_CONFIG_NAME_WAIT As String = "Wait"

    ' 初期化のみ可能な定数
    Private Const LIST_CONFIG_WAIT_DEFAULT As Integer = 100

    ''' <summary>
    ''' A single-character separator; if text joined with it is later cut with String.Split, a part
    ''' that itself contains a colon would come back as extra pieces.
    ''' </summary>
    Private Const LIST_VALUE_SEPARATOR As String = ":"

    ' キーリストのIndex番号
    Private Const ARRAY_KEY_NAME As Integer = 0
    ''' <summary>
    ''' Name comes before value, so an array read with these indexes needs at least two elements;
    ''' reading index 1 of a one-element array throws IndexOutOfRangeException.
    ''' </summary>
    Private Const ARRAY_KEY_VALUE As Integer = 1

    ' リストの列index番号
    Private Const COLUMN_NUMBER_CONFIG As Integer = 1
    ''' <summary>
    ''' DataGridView column indexes are zero-based, so CONFIG is the second column and VALUE the
    ''' third; column 0 has no constant here, and the grid needs at least three columns before
    ''' either index is used.
    ''' </summary>
    Private Const COLUMN_NUMBER_VALUE As Integer = 2

    ' ダイナミックボタン挿入
    Private Const DYNAMIC_BUTTON_LEFT As Integer = 192
    ''' <summary>
    ''' Pixel coordinates, relative to the parent container's client area, for a button placed at
    ''' run time, as Point(192, 56); they are fixed numbers and do not follow later layout changes.
    ''' </summary>
    Private Const DYNAMIC_BUTTON_TOP As Integer = 56

    ' 動作指定コマンド
    Private Const COMMAND_KEY_DOWN As Integer = 65
    ''' <summary>
    ''' All seven codes are distinct (65, 64, 112, 15, 32945, 0, 1), so a Select Case over them
    ''' takes exactly one branch; 32945 is above 32767, so it fits Integer but CShort of it throws
    ''' OverflowException.
    ''' </summary>
    Private Const COMMAND_KEY_UP As Integer = 64
    Private Const COMMAND_WAIT As Integer = 112
    Private Const COMMAND_LOOP_OFF As Integer = 15
    Private Const COMMAND_LOOP_ON As Integer = 32945
    ''' <summary>
    ''' In VB CInt(True) is -1, not 1, so converting a Checked value with CInt gives -1 for on and
    ''' never equals COMMAND_FIREKEY_ON; False converts to 0 and does match OFF.
    ''' </summary>
    Private Const COMMAND_FIREKEY_OFF As Integer = 0
    Private Const COMMAND_FIREKEY_ON As Integer = 1

    ' クラス内変数

    Private txeWaitTime As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' A DataGridView reuses one editing control for its text cells, so a stored
    ''' DataGridViewTextBoxEditingControl refers to whichever cell is being edited at the time; both
    ''' fields are Nothing until code assigns them.
    ''' </summary>
    Private sWaitTimeOldValue As String

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method when Just My Code is on.
    ''' Dispose(True) comes from an explicit Dispose call and Dispose(False) from finalization; the
    ''' base class chooses which.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only when disposing is True, because during finalization
        ' they may already be finalized; components stays Nothing when the designer added nothing
        ' that needs it, and the check keeps that case from raising NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container also disposes every component added to it, so those
            ' components need no separate Dispose call here.
            components.Dispose()
        End If
        ' Called in both the True and False cases so the Form still frees its window handle and
        ' child controls; skipping it would leave them unreleased.
        MyBase.Dispose(disposing)
    End Sub

End Class

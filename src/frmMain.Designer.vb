Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btnHanZen = New System.Windows.Forms.Button()
        Me.btnHyphen = New System.Windows.Forms.Button()
        Me.btnAccent = New System.Windows.Forms.Button()
        Me.btnYen = New System.Windows.Forms.Button()
        Me.btnBackSpace = New System.Windows.Forms.Button()
        Me.btnQ = New System.Windows.Forms.Button()
        Me.btnTab = New System.Windows.Forms.Button()
        Me.btnW = New System.Windows.Forms.Button()
        Me.btnE = New System.Windows.Forms.Button()
        Me.btnR = New System.Windows.Forms.Button()
        Me.btnT = New System.Windows.Forms.Button()
        Me.btnY = New System.Windows.Forms.Button()
        Me.btnU = New System.Windows.Forms.Button()
        Me.btnI = New System.Windows.Forms.Button()
        Me.btnO = New System.Windows.Forms.Button()
        Me.btnP = New System.Windows.Forms.Button()
        Me.btnAt = New System.Windows.Forms.Button()
        Me.btnLBracket = New System.Windows.Forms.Button()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btnA = New System.Windows.Forms.Button()
        Me.btnCaps = New System.Windows.Forms.Button()
        Me.btnS = New System.Windows.Forms.Button()
        Me.btnD = New System.Windows.Forms.Button()
        Me.btnF = New System.Windows.Forms.Button()
        Me.btnG = New System.Windows.Forms.Button()
        Me.btnH = New System.Windows.Forms.Button()
        Me.btnJ = New System.Windows.Forms.Button()
        Me.btnK = New System.Windows.Forms.Button()
        Me.btnL = New System.Windows.Forms.Button()
        Me.btnSemiColon = New System.Windows.Forms.Button()
        Me.btnColon = New System.Windows.Forms.Button()
        Me.btnRBracket = New System.Windows.Forms.Button()
        Me.btnZ = New System.Windows.Forms.Button()
        Me.btnShift_L = New System.Windows.Forms.Button()
        Me.btnX = New System.Windows.Forms.Button()
        Me.btnC = New System.Windows.Forms.Button()
        Me.btnV = New System.Windows.Forms.Button()
        Me.btnB = New System.Windows.Forms.Button()
        Me.btnN = New System.Windows.Forms.Button()
        Me.btnM = New System.Windows.Forms.Button()
        Me.btnComma = New System.Windows.Forms.Button()
        Me.btnPeriod = New System.Windows.Forms.Button()
        Me.btnSlash = New System.Windows.Forms.Button()
        Me.btnBackSlash = New System.Windows.Forms.Button()
        Me.btnShift_R = New System.Windows.Forms.Button()
        Me.btnWin_L = New System.Windows.Forms.Button()
        Me.btnCtrl_L = New System.Windows.Forms.Button()
        Me.btnCtrl_R = New System.Windows.Forms.Button()
        Me.btnAlt_L = New System.Windows.Forms.Button()
        Me.btnMuhen = New System.Windows.Forms.Button()
        Me.btnSpace = New System.Windows.Forms.Button()
        Me.btnHenkan = New System.Windows.Forms.Button()
        Me.btnHira = New System.Windows.Forms.Button()
        Me.btnAlt_R = New System.Windows.Forms.Button()
        Me.btnWin_R = New System.Windows.Forms.Button()
        Me.btnApplication = New System.Windows.Forms.Button()
        Me.btnF1 = New System.Windows.Forms.Button()
        Me.btnEsc = New System.Windows.Forms.Button()
        Me.btnF2 = New System.Windows.Forms.Button()
        Me.btnF3 = New System.Windows.Forms.Button()
        Me.btnF4 = New System.Windows.Forms.Button()
        Me.btnF5 = New System.Windows.Forms.Button()
        Me.btnF6 = New System.Windows.Forms.Button()
        Me.btnF7 = New System.Windows.Forms.Button()
        Me.btnF8 = New System.Windows.Forms.Button()
        Me.btnF9 = New System.Windows.Forms.Button()
        Me.btnF10 = New System.Windows.Forms.Button()
        Me.btnF11 = New System.Windows.Forms.Button()
        Me.btnF12 = New System.Windows.Forms.Button()
        Me.btnPrintScreen = New System.Windows.Forms.Button()
        Me.btnScrollLock = New System.Windows.Forms.Button()
        Me.btnPauseBreak = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.btnPageUp = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnPageDown = New System.Windows.Forms.Button()
        Me.btnLeft = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnRight = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnNumLock = New System.Windows.Forms.Button()
        Me.btnNum7 = New System.Windows.Forms.Button()
        Me.btnNumSlash = New System.Windows.Forms.Button()
        Me.btnNum8 = New System.Windows.Forms.Button()
        Me.btnAsterisk = New System.Windows.Forms.Button()
        Me.btnNum9 = New System.Windows.Forms.Button()
        Me.btnNumMinus = New System.Windows.Forms.Button()
        Me.btnNumPlus = New System.Windows.Forms.Button()
        Me.btnNum4 = New System.Windows.Forms.Button()
        Me.btnNum1 = New System.Windows.Forms.Button()
        Me.btnNum5 = New System.Windows.Forms.Button()
        Me.btnNum2 = New System.Windows.Forms.Button()
        Me.btnNum6 = New System.Windows.Forms.Button()
        Me.btnNum3 = New System.Windows.Forms.Button()
        Me.btnNumEnter = New System.Windows.Forms.Button()
        Me.btnNum0 = New System.Windows.Forms.Button()
        Me.btnNumPeriod = New System.Windows.Forms.Button()
        Me.dgvMacro = New System.Windows.Forms.DataGridView()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.cmsKeyboard = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmResetKeyboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbpNormalKeys = New System.Windows.Forms.TabPage()
        Me.tbpOther = New System.Windows.Forms.TabPage()
        Me.btnF13 = New System.Windows.Forms.Button()
        Me.btnF14 = New System.Windows.Forms.Button()
        Me.btnF15 = New System.Windows.Forms.Button()
        Me.btnF24 = New System.Windows.Forms.Button()
        Me.btnF16 = New System.Windows.Forms.Button()
        Me.btnF17 = New System.Windows.Forms.Button()
        Me.btnF23 = New System.Windows.Forms.Button()
        Me.btnF18 = New System.Windows.Forms.Button()
        Me.btnF19 = New System.Windows.Forms.Button()
        Me.btnF20 = New System.Windows.Forms.Button()
        Me.btnF22 = New System.Windows.Forms.Button()
        Me.btnF21 = New System.Windows.Forms.Button()
        Me.btnDummy = New System.Windows.Forms.Button()
        Me.btnSClick_2 = New System.Windows.Forms.Button()
        Me.btnSClick_1 = New System.Windows.Forms.Button()
        Me.btnMClick = New System.Windows.Forms.Button()
        Me.btnRClick = New System.Windows.Forms.Button()
        Me.btnLClick = New System.Windows.Forms.Button()
        Me.chkFireKey = New System.Windows.Forms.CheckBox()
        Me.btnListUp = New System.Windows.Forms.Button()
        Me.btnListDown = New System.Windows.Forms.Button()
        Me.btnWait = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ofdImport = New System.Windows.Forms.OpenFileDialog()
        Me.sfdExport = New System.Windows.Forms.SaveFileDialog()
        Me.chkAutoWait = New System.Windows.Forms.CheckBox()
        Me.txtWaitDefault = New System.Windows.Forms.TextBox()
        Me.lblAutoWait = New System.Windows.Forms.Label()
        Me.chkLoop = New System.Windows.Forms.CheckBox()
        Me.lblWaitDefault = New System.Windows.Forms.Label()
        CType(Me.dgvMacro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.cmsKeyboard.SuspendLayout()
        Me.tbpNormalKeys.SuspendLayout()
        Me.tbpOther.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn1
        '
        Me.btn1.Enabled = False
        Me.btn1.Location = New System.Drawing.Point(40, 56)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(32, 32)
        Me.btn1.TabIndex = 14
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Enabled = False
        Me.btn2.Location = New System.Drawing.Point(72, 56)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(32, 32)
        Me.btn2.TabIndex = 15
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Enabled = False
        Me.btn3.Location = New System.Drawing.Point(104, 56)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(32, 32)
        Me.btn3.TabIndex = 16
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Enabled = False
        Me.btn4.Location = New System.Drawing.Point(136, 56)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(32, 32)
        Me.btn4.TabIndex = 17
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Enabled = False
        Me.btn5.Location = New System.Drawing.Point(168, 56)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(32, 32)
        Me.btn5.TabIndex = 18
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Enabled = False
        Me.btn6.Location = New System.Drawing.Point(200, 56)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(32, 32)
        Me.btn6.TabIndex = 19
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Enabled = False
        Me.btn7.Location = New System.Drawing.Point(232, 56)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(32, 32)
        Me.btn7.TabIndex = 20
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Enabled = False
        Me.btn8.Location = New System.Drawing.Point(264, 56)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(32, 32)
        Me.btn8.TabIndex = 21
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Enabled = False
        Me.btn9.Location = New System.Drawing.Point(296, 56)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(32, 32)
        Me.btn9.TabIndex = 22
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn0
        '
        Me.btn0.Enabled = False
        Me.btn0.Location = New System.Drawing.Point(328, 56)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(32, 32)
        Me.btn0.TabIndex = 23
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btnHanZen
        '
        Me.btnHanZen.Enabled = False
        Me.btnHanZen.Location = New System.Drawing.Point(8, 56)
        Me.btnHanZen.Name = "btnHanZen"
        Me.btnHanZen.Size = New System.Drawing.Size(32, 32)
        Me.btnHanZen.TabIndex = 13
        Me.btnHanZen.Text = "半/全"
        Me.btnHanZen.UseVisualStyleBackColor = True
        '
        'btnHyphen
        '
        Me.btnHyphen.Enabled = False
        Me.btnHyphen.Location = New System.Drawing.Point(360, 56)
        Me.btnHyphen.Name = "btnHyphen"
        Me.btnHyphen.Size = New System.Drawing.Size(32, 32)
        Me.btnHyphen.TabIndex = 24
        Me.btnHyphen.Text = "-"
        Me.btnHyphen.UseVisualStyleBackColor = True
        '
        'btnAccent
        '
        Me.btnAccent.Enabled = False
        Me.btnAccent.Location = New System.Drawing.Point(392, 56)
        Me.btnAccent.Name = "btnAccent"
        Me.btnAccent.Size = New System.Drawing.Size(32, 32)
        Me.btnAccent.TabIndex = 25
        Me.btnAccent.Text = "^"
        Me.btnAccent.UseVisualStyleBackColor = True
        '
        'btnYen
        '
        Me.btnYen.Enabled = False
        Me.btnYen.Location = New System.Drawing.Point(424, 56)
        Me.btnYen.Name = "btnYen"
        Me.btnYen.Size = New System.Drawing.Size(32, 32)
        Me.btnYen.TabIndex = 26
        Me.btnYen.Text = "\"
        Me.btnYen.UseVisualStyleBackColor = True
        '
        'btnBackSpace
        '
        Me.btnBackSpace.Enabled = False
        Me.btnBackSpace.Location = New System.Drawing.Point(456, 56)
        Me.btnBackSpace.Name = "btnBackSpace"
        Me.btnBackSpace.Size = New System.Drawing.Size(32, 32)
        Me.btnBackSpace.TabIndex = 27
        Me.btnBackSpace.Text = "BS"
        Me.btnBackSpace.UseVisualStyleBackColor = True
        '
        'btnQ
        '
        Me.btnQ.Enabled = False
        Me.btnQ.Location = New System.Drawing.Point(56, 88)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Size = New System.Drawing.Size(32, 32)
        Me.btnQ.TabIndex = 29
        Me.btnQ.Text = "Q"
        Me.btnQ.UseVisualStyleBackColor = True
        '
        'btnTab
        '
        Me.btnTab.Enabled = False
        Me.btnTab.Location = New System.Drawing.Point(8, 88)
        Me.btnTab.Name = "btnTab"
        Me.btnTab.Size = New System.Drawing.Size(48, 32)
        Me.btnTab.TabIndex = 28
        Me.btnTab.Text = "Tab"
        Me.btnTab.UseVisualStyleBackColor = True
        '
        'btnW
        '
        Me.btnW.Enabled = False
        Me.btnW.Location = New System.Drawing.Point(88, 88)
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(32, 32)
        Me.btnW.TabIndex = 30
        Me.btnW.Text = "W"
        Me.btnW.UseVisualStyleBackColor = True
        '
        'btnE
        '
        Me.btnE.Enabled = False
        Me.btnE.Location = New System.Drawing.Point(120, 88)
        Me.btnE.Name = "btnE"
        Me.btnE.Size = New System.Drawing.Size(32, 32)
        Me.btnE.TabIndex = 31
        Me.btnE.Text = "E"
        Me.btnE.UseVisualStyleBackColor = True
        '
        'btnR
        '
        Me.btnR.Enabled = False
        Me.btnR.Location = New System.Drawing.Point(152, 88)
        Me.btnR.Name = "btnR"
        Me.btnR.Size = New System.Drawing.Size(32, 32)
        Me.btnR.TabIndex = 32
        Me.btnR.Text = "R"
        Me.btnR.UseVisualStyleBackColor = True
        '
        'btnT
        '
        Me.btnT.Enabled = False
        Me.btnT.Location = New System.Drawing.Point(184, 88)
        Me.btnT.Name = "btnT"
        Me.btnT.Size = New System.Drawing.Size(32, 32)
        Me.btnT.TabIndex = 33
        Me.btnT.Text = "T"
        Me.btnT.UseVisualStyleBackColor = True
        '
        'btnY
        '
        Me.btnY.Enabled = False
        Me.btnY.Location = New System.Drawing.Point(216, 88)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(32, 32)
        Me.btnY.TabIndex = 34
        Me.btnY.Text = "Y"
        Me.btnY.UseVisualStyleBackColor = True
        '
        'btnU
        '
        Me.btnU.Enabled = False
        Me.btnU.Location = New System.Drawing.Point(248, 88)
        Me.btnU.Name = "btnU"
        Me.btnU.Size = New System.Drawing.Size(32, 32)
        Me.btnU.TabIndex = 35
        Me.btnU.Text = "U"
        Me.btnU.UseVisualStyleBackColor = True
        '
        'btnI
        '
        Me.btnI.Enabled = False
        Me.btnI.Location = New System.Drawing.Point(280, 88)
        Me.btnI.Name = "btnI"
        Me.btnI.Size = New System.Drawing.Size(32, 32)
        Me.btnI.TabIndex = 36
        Me.btnI.Text = "I"
        Me.btnI.UseVisualStyleBackColor = True
        '
        'btnO
        '
        Me.btnO.Enabled = False
        Me.btnO.Location = New System.Drawing.Point(312, 88)
        Me.btnO.Name = "btnO"
        Me.btnO.Size = New System.Drawing.Size(32, 32)
        Me.btnO.TabIndex = 37
        Me.btnO.Text = "O"
        Me.btnO.UseVisualStyleBackColor = True
        '
        'btnP
        '
        Me.btnP.Enabled = False
        Me.btnP.Location = New System.Drawing.Point(344, 88)
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(32, 32)
        Me.btnP.TabIndex = 38
        Me.btnP.Text = "P"
        Me.btnP.UseVisualStyleBackColor = True
        '
        'btnAt
        '
        Me.btnAt.Enabled = False
        Me.btnAt.Location = New System.Drawing.Point(376, 88)
        Me.btnAt.Name = "btnAt"
        Me.btnAt.Size = New System.Drawing.Size(32, 32)
        Me.btnAt.TabIndex = 39
        Me.btnAt.Text = "@"
        Me.btnAt.UseVisualStyleBackColor = True
        '
        'btnLBracket
        '
        Me.btnLBracket.Enabled = False
        Me.btnLBracket.Location = New System.Drawing.Point(408, 88)
        Me.btnLBracket.Name = "btnLBracket"
        Me.btnLBracket.Size = New System.Drawing.Size(32, 32)
        Me.btnLBracket.TabIndex = 40
        Me.btnLBracket.Text = "["
        Me.btnLBracket.UseVisualStyleBackColor = True
        '
        'btnEnter
        '
        Me.btnEnter.Enabled = False
        Me.btnEnter.Location = New System.Drawing.Point(440, 88)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(48, 64)
        Me.btnEnter.TabIndex = 41
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'btnA
        '
        Me.btnA.Enabled = False
        Me.btnA.Location = New System.Drawing.Point(56, 120)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(32, 32)
        Me.btnA.TabIndex = 43
        Me.btnA.Text = "A"
        Me.btnA.UseVisualStyleBackColor = True
        '
        'btnCaps
        '
        Me.btnCaps.Enabled = False
        Me.btnCaps.Location = New System.Drawing.Point(8, 120)
        Me.btnCaps.Name = "btnCaps"
        Me.btnCaps.Size = New System.Drawing.Size(48, 32)
        Me.btnCaps.TabIndex = 42
        Me.btnCaps.Text = "Caps"
        Me.btnCaps.UseVisualStyleBackColor = True
        '
        'btnS
        '
        Me.btnS.Enabled = False
        Me.btnS.Location = New System.Drawing.Point(88, 120)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(32, 32)
        Me.btnS.TabIndex = 44
        Me.btnS.Text = "S"
        Me.btnS.UseVisualStyleBackColor = True
        '
        'btnD
        '
        Me.btnD.Enabled = False
        Me.btnD.Location = New System.Drawing.Point(120, 120)
        Me.btnD.Name = "btnD"
        Me.btnD.Size = New System.Drawing.Size(32, 32)
        Me.btnD.TabIndex = 45
        Me.btnD.Text = "D"
        Me.btnD.UseVisualStyleBackColor = True
        '
        'btnF
        '
        Me.btnF.Enabled = False
        Me.btnF.Location = New System.Drawing.Point(152, 120)
        Me.btnF.Name = "btnF"
        Me.btnF.Size = New System.Drawing.Size(32, 32)
        Me.btnF.TabIndex = 46
        Me.btnF.Text = "F"
        Me.btnF.UseVisualStyleBackColor = True
        '
        'btnG
        '
        Me.btnG.Enabled = False
        Me.btnG.Location = New System.Drawing.Point(184, 120)
        Me.btnG.Name = "btnG"
        Me.btnG.Size = New System.Drawing.Size(32, 32)
        Me.btnG.TabIndex = 47
        Me.btnG.Text = "G"
        Me.btnG.UseVisualStyleBackColor = True
        '
        'btnH
        '
        Me.btnH.Enabled = False
        Me.btnH.Location = New System.Drawing.Point(216, 120)
        Me.btnH.Name = "btnH"
        Me.btnH.Size = New System.Drawing.Size(32, 32)
        Me.btnH.TabIndex = 48
        Me.btnH.Text = "H"
        Me.btnH.UseVisualStyleBackColor = True
        '
        'btnJ
        '
        Me.btnJ.Enabled = False
        Me.btnJ.Location = New System.Drawing.Point(248, 120)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Size = New System.Drawing.Size(32, 32)
        Me.btnJ.TabIndex = 49
        Me.btnJ.Text = "J"
        Me.btnJ.UseVisualStyleBackColor = True
        '
        'btnK
        '
        Me.btnK.Enabled = False
        Me.btnK.Location = New System.Drawing.Point(280, 120)
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(32, 32)
        Me.btnK.TabIndex = 50
        Me.btnK.Text = "K"
        Me.btnK.UseVisualStyleBackColor = True
        '
        'btnL
        '
        Me.btnL.Enabled = False
        Me.btnL.Location = New System.Drawing.Point(312, 120)
        Me.btnL.Name = "btnL"
        Me.btnL.Size = New System.Drawing.Size(32, 32)
        Me.btnL.TabIndex = 51
        Me.btnL.Text = "L"
        Me.btnL.UseVisualStyleBackColor = True
        '
        'btnSemiColon
        '
        Me.btnSemiColon.Enabled = False
        Me.btnSemiColon.Location = New System.Drawing.Point(344, 120)
        Me.btnSemiColon.Name = "btnSemiColon"
        Me.btnSemiColon.Size = New System.Drawing.Size(32, 32)
        Me.btnSemiColon.TabIndex = 52
        Me.btnSemiColon.Text = ";"
        Me.btnSemiColon.UseVisualStyleBackColor = True
        '
        'btnColon
        '
        Me.btnColon.Enabled = False
        Me.btnColon.Location = New System.Drawing.Point(376, 120)
        Me.btnColon.Name = "btnColon"
        Me.btnColon.Size = New System.Drawing.Size(32, 32)
        Me.btnColon.TabIndex = 53
        Me.btnColon.Text = ":"
        Me.btnColon.UseVisualStyleBackColor = True
        '
        'btnRBracket
        '
        Me.btnRBracket.Enabled = False
        Me.btnRBracket.Location = New System.Drawing.Point(408, 120)
        Me.btnRBracket.Name = "btnRBracket"
        Me.btnRBracket.Size = New System.Drawing.Size(32, 32)
        Me.btnRBracket.TabIndex = 54
        Me.btnRBracket.Text = "]"
        Me.btnRBracket.UseVisualStyleBackColor = True
        '
        'btnZ
        '
        Me.btnZ.Enabled = False
        Me.btnZ.Location = New System.Drawing.Point(72, 152)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(32, 32)
        Me.btnZ.TabIndex = 56
        Me.btnZ.Text = "Z"
        Me.btnZ.UseVisualStyleBackColor = True
        '
        'btnShift_L
        '
        Me.btnShift_L.Enabled = False
        Me.btnShift_L.Location = New System.Drawing.Point(8, 152)
        Me.btnShift_L.Name = "btnShift_L"
        Me.btnShift_L.Size = New System.Drawing.Size(64, 32)
        Me.btnShift_L.TabIndex = 55
        Me.btnShift_L.Text = "Shift"
        Me.btnShift_L.UseVisualStyleBackColor = True
        '
        'btnX
        '
        Me.btnX.Enabled = False
        Me.btnX.Location = New System.Drawing.Point(104, 152)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(32, 32)
        Me.btnX.TabIndex = 57
        Me.btnX.Text = "X"
        Me.btnX.UseVisualStyleBackColor = True
        '
        'btnC
        '
        Me.btnC.Enabled = False
        Me.btnC.Location = New System.Drawing.Point(136, 152)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(32, 32)
        Me.btnC.TabIndex = 58
        Me.btnC.Text = "C"
        Me.btnC.UseVisualStyleBackColor = True
        '
        'btnV
        '
        Me.btnV.Enabled = False
        Me.btnV.Location = New System.Drawing.Point(168, 152)
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(32, 32)
        Me.btnV.TabIndex = 59
        Me.btnV.Text = "V"
        Me.btnV.UseVisualStyleBackColor = True
        '
        'btnB
        '
        Me.btnB.Enabled = False
        Me.btnB.Location = New System.Drawing.Point(200, 152)
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(32, 32)
        Me.btnB.TabIndex = 60
        Me.btnB.Text = "B"
        Me.btnB.UseVisualStyleBackColor = True
        '
        'btnN
        '
        Me.btnN.Enabled = False
        Me.btnN.Location = New System.Drawing.Point(232, 152)
        Me.btnN.Name = "btnN"
        Me.btnN.Size = New System.Drawing.Size(32, 32)
        Me.btnN.TabIndex = 61
        Me.btnN.Text = "N"
        Me.btnN.UseVisualStyleBackColor = True
        '
        'btnM
        '
        Me.btnM.Enabled = False
        Me.btnM.Location = New System.Drawing.Point(264, 152)
        Me.btnM.Name = "btnM"
        Me.btnM.Size = New System.Drawing.Size(32, 32)
        Me.btnM.TabIndex = 62
        Me.btnM.Text = "M"
        Me.btnM.UseVisualStyleBackColor = True
        '
        'btnComma
        '
        Me.btnComma.Enabled = False
        Me.btnComma.Location = New System.Drawing.Point(296, 152)
        Me.btnComma.Name = "btnComma"
        Me.btnComma.Size = New System.Drawing.Size(32, 32)
        Me.btnComma.TabIndex = 63
        Me.btnComma.Text = ","
        Me.btnComma.UseVisualStyleBackColor = True
        '
        'btnPeriod
        '
        Me.btnPeriod.Enabled = False
        Me.btnPeriod.Location = New System.Drawing.Point(328, 152)
        Me.btnPeriod.Name = "btnPeriod"
        Me.btnPeriod.Size = New System.Drawing.Size(32, 32)
        Me.btnPeriod.TabIndex = 64
        Me.btnPeriod.Text = "."
        Me.btnPeriod.UseVisualStyleBackColor = True
        '
        'btnSlash
        '
        Me.btnSlash.Enabled = False
        Me.btnSlash.Location = New System.Drawing.Point(360, 152)
        Me.btnSlash.Name = "btnSlash"
        Me.btnSlash.Size = New System.Drawing.Size(32, 32)
        Me.btnSlash.TabIndex = 65
        Me.btnSlash.Text = "/"
        Me.btnSlash.UseVisualStyleBackColor = True
        '
        'btnBackSlash
        '
        Me.btnBackSlash.Enabled = False
        Me.btnBackSlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackSlash.Location = New System.Drawing.Point(392, 152)
        Me.btnBackSlash.Name = "btnBackSlash"
        Me.btnBackSlash.Size = New System.Drawing.Size(32, 32)
        Me.btnBackSlash.TabIndex = 66
        Me.btnBackSlash.Text = "\"
        Me.btnBackSlash.UseVisualStyleBackColor = True
        '
        'btnShift_R
        '
        Me.btnShift_R.Enabled = False
        Me.btnShift_R.Location = New System.Drawing.Point(424, 152)
        Me.btnShift_R.Name = "btnShift_R"
        Me.btnShift_R.Size = New System.Drawing.Size(64, 32)
        Me.btnShift_R.TabIndex = 67
        Me.btnShift_R.Text = "Shift"
        Me.btnShift_R.UseVisualStyleBackColor = True
        '
        'btnWin_L
        '
        Me.btnWin_L.Enabled = False
        Me.btnWin_L.Location = New System.Drawing.Point(56, 184)
        Me.btnWin_L.Name = "btnWin_L"
        Me.btnWin_L.Size = New System.Drawing.Size(32, 32)
        Me.btnWin_L.TabIndex = 69
        Me.btnWin_L.Text = "Win"
        Me.btnWin_L.UseVisualStyleBackColor = True
        '
        'btnCtrl_L
        '
        Me.btnCtrl_L.Enabled = False
        Me.btnCtrl_L.Location = New System.Drawing.Point(8, 184)
        Me.btnCtrl_L.Name = "btnCtrl_L"
        Me.btnCtrl_L.Size = New System.Drawing.Size(48, 32)
        Me.btnCtrl_L.TabIndex = 68
        Me.btnCtrl_L.Text = "Ctrl"
        Me.btnCtrl_L.UseVisualStyleBackColor = True
        '
        'btnCtrl_R
        '
        Me.btnCtrl_R.Enabled = False
        Me.btnCtrl_R.Location = New System.Drawing.Point(424, 184)
        Me.btnCtrl_R.Name = "btnCtrl_R"
        Me.btnCtrl_R.Size = New System.Drawing.Size(64, 32)
        Me.btnCtrl_R.TabIndex = 78
        Me.btnCtrl_R.Text = "Ctrl"
        Me.btnCtrl_R.UseVisualStyleBackColor = True
        '
        'btnAlt_L
        '
        Me.btnAlt_L.Enabled = False
        Me.btnAlt_L.Location = New System.Drawing.Point(88, 184)
        Me.btnAlt_L.Name = "btnAlt_L"
        Me.btnAlt_L.Size = New System.Drawing.Size(48, 32)
        Me.btnAlt_L.TabIndex = 70
        Me.btnAlt_L.Text = "Aｌｔ"
        Me.btnAlt_L.UseVisualStyleBackColor = True
        '
        'btnMuhen
        '
        Me.btnMuhen.Enabled = False
        Me.btnMuhen.Location = New System.Drawing.Point(136, 184)
        Me.btnMuhen.Name = "btnMuhen"
        Me.btnMuhen.Size = New System.Drawing.Size(32, 32)
        Me.btnMuhen.TabIndex = 71
        Me.btnMuhen.Text = "無変"
        Me.btnMuhen.UseVisualStyleBackColor = True
        '
        'btnSpace
        '
        Me.btnSpace.Enabled = False
        Me.btnSpace.Location = New System.Drawing.Point(168, 184)
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(80, 32)
        Me.btnSpace.TabIndex = 72
        Me.btnSpace.Text = "Space"
        Me.btnSpace.UseVisualStyleBackColor = True
        '
        'btnHenkan
        '
        Me.btnHenkan.Enabled = False
        Me.btnHenkan.Location = New System.Drawing.Point(248, 184)
        Me.btnHenkan.Name = "btnHenkan"
        Me.btnHenkan.Size = New System.Drawing.Size(48, 32)
        Me.btnHenkan.TabIndex = 73
        Me.btnHenkan.Text = "変換"
        Me.btnHenkan.UseVisualStyleBackColor = True
        '
        'btnHira
        '
        Me.btnHira.Enabled = False
        Me.btnHira.Location = New System.Drawing.Point(296, 184)
        Me.btnHira.Name = "btnHira"
        Me.btnHira.Size = New System.Drawing.Size(32, 32)
        Me.btnHira.TabIndex = 74
        Me.btnHira.Text = "ひら"
        Me.btnHira.UseVisualStyleBackColor = True
        '
        'btnAlt_R
        '
        Me.btnAlt_R.Enabled = False
        Me.btnAlt_R.Location = New System.Drawing.Point(328, 184)
        Me.btnAlt_R.Name = "btnAlt_R"
        Me.btnAlt_R.Size = New System.Drawing.Size(32, 32)
        Me.btnAlt_R.TabIndex = 75
        Me.btnAlt_R.Text = "Aｌｔ"
        Me.btnAlt_R.UseVisualStyleBackColor = True
        '
        'btnWin_R
        '
        Me.btnWin_R.Enabled = False
        Me.btnWin_R.Location = New System.Drawing.Point(360, 184)
        Me.btnWin_R.Name = "btnWin_R"
        Me.btnWin_R.Size = New System.Drawing.Size(32, 32)
        Me.btnWin_R.TabIndex = 76
        Me.btnWin_R.Text = "Win"
        Me.btnWin_R.UseVisualStyleBackColor = True
        '
        'btnApplication
        '
        Me.btnApplication.Enabled = False
        Me.btnApplication.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnApplication.Location = New System.Drawing.Point(392, 184)
        Me.btnApplication.Name = "btnApplication"
        Me.btnApplication.Size = New System.Drawing.Size(32, 32)
        Me.btnApplication.TabIndex = 77
        Me.btnApplication.Text = "Menu"
        Me.btnApplication.UseVisualStyleBackColor = True
        '
        'btnF1
        '
        Me.btnF1.Enabled = False
        Me.btnF1.Location = New System.Drawing.Point(72, 8)
        Me.btnF1.Name = "btnF1"
        Me.btnF1.Size = New System.Drawing.Size(32, 32)
        Me.btnF1.TabIndex = 1
        Me.btnF1.Text = "F1"
        Me.btnF1.UseVisualStyleBackColor = True
        '
        'btnEsc
        '
        Me.btnEsc.Enabled = False
        Me.btnEsc.Location = New System.Drawing.Point(8, 8)
        Me.btnEsc.Name = "btnEsc"
        Me.btnEsc.Size = New System.Drawing.Size(32, 32)
        Me.btnEsc.TabIndex = 0
        Me.btnEsc.Text = "Esc"
        Me.btnEsc.UseVisualStyleBackColor = True
        '
        'btnF2
        '
        Me.btnF2.Enabled = False
        Me.btnF2.Location = New System.Drawing.Point(104, 8)
        Me.btnF2.Name = "btnF2"
        Me.btnF2.Size = New System.Drawing.Size(32, 32)
        Me.btnF2.TabIndex = 2
        Me.btnF2.Text = "F2"
        Me.btnF2.UseVisualStyleBackColor = True
        '
        'btnF3
        '
        Me.btnF3.Enabled = False
        Me.btnF3.Location = New System.Drawing.Point(136, 8)
        Me.btnF3.Name = "btnF3"
        Me.btnF3.Size = New System.Drawing.Size(32, 32)
        Me.btnF3.TabIndex = 3
        Me.btnF3.Text = "F3"
        Me.btnF3.UseVisualStyleBackColor = True
        '
        'btnF4
        '
        Me.btnF4.Enabled = False
        Me.btnF4.Location = New System.Drawing.Point(168, 8)
        Me.btnF4.Name = "btnF4"
        Me.btnF4.Size = New System.Drawing.Size(32, 32)
        Me.btnF4.TabIndex = 4
        Me.btnF4.Text = "F4"
        Me.btnF4.UseVisualStyleBackColor = True
        '
        'btnF5
        '
        Me.btnF5.Enabled = False
        Me.btnF5.Location = New System.Drawing.Point(216, 8)
        Me.btnF5.Name = "btnF5"
        Me.btnF5.Size = New System.Drawing.Size(32, 32)
        Me.btnF5.TabIndex = 5
        Me.btnF5.Text = "F5"
        Me.btnF5.UseVisualStyleBackColor = True
        '
        'btnF6
        '
        Me.btnF6.Enabled = False
        Me.btnF6.Location = New System.Drawing.Point(248, 8)
        Me.btnF6.Name = "btnF6"
        Me.btnF6.Size = New System.Drawing.Size(32, 32)
        Me.btnF6.TabIndex = 6
        Me.btnF6.Text = "F6"
        Me.btnF6.UseVisualStyleBackColor = True
        '
        'btnF7
        '
        Me.btnF7.Enabled = False
        Me.btnF7.Location = New System.Drawing.Point(280, 8)
        Me.btnF7.Name = "btnF7"
        Me.btnF7.Size = New System.Drawing.Size(32, 32)
        Me.btnF7.TabIndex = 7
        Me.btnF7.Text = "F7"
        Me.btnF7.UseVisualStyleBackColor = True
        '
        'btnF8
        '
        Me.btnF8.Enabled = False
        Me.btnF8.Location = New System.Drawing.Point(312, 8)
        Me.btnF8.Name = "btnF8"
        Me.btnF8.Size = New System.Drawing.Size(32, 32)
        Me.btnF8.TabIndex = 8
        Me.btnF8.Text = "F8"
        Me.btnF8.UseVisualStyleBackColor = True
        '
        'btnF9
        '
        Me.btnF9.Enabled = False
        Me.btnF9.Location = New System.Drawing.Point(360, 8)
        Me.btnF9.Name = "btnF9"
        Me.btnF9.Size = New System.Drawing.Size(32, 32)
        Me.btnF9.TabIndex = 9
        Me.btnF9.Text = "F9"
        Me.btnF9.UseVisualStyleBackColor = True
        '
        'btnF10
        '
        Me.btnF10.Enabled = False
        Me.btnF10.Location = New System.Drawing.Point(392, 8)
        Me.btnF10.Name = "btnF10"
        Me.btnF10.Size = New System.Drawing.Size(32, 32)
        Me.btnF10.TabIndex = 10
        Me.btnF10.Text = "F10"
        Me.btnF10.UseVisualStyleBackColor = True
        '
        'btnF11
        '
        Me.btnF11.Enabled = False
        Me.btnF11.Location = New System.Drawing.Point(424, 8)
        Me.btnF11.Name = "btnF11"
        Me.btnF11.Size = New System.Drawing.Size(32, 32)
        Me.btnF11.TabIndex = 11
        Me.btnF11.Text = "F11"
        Me.btnF11.UseVisualStyleBackColor = True
        '
        'btnF12
        '
        Me.btnF12.Enabled = False
        Me.btnF12.Location = New System.Drawing.Point(456, 8)
        Me.btnF12.Name = "btnF12"
        Me.btnF12.Size = New System.Drawing.Size(32, 32)
        Me.btnF12.TabIndex = 12
        Me.btnF12.Text = "F12"
        Me.btnF12.UseVisualStyleBackColor = True
        '
        'btnPrintScreen
        '
        Me.btnPrintScreen.Enabled = False
        Me.btnPrintScreen.Location = New System.Drawing.Point(504, 8)
        Me.btnPrintScreen.Name = "btnPrintScreen"
        Me.btnPrintScreen.Size = New System.Drawing.Size(32, 32)
        Me.btnPrintScreen.TabIndex = 79
        Me.btnPrintScreen.Text = "PntScr"
        Me.btnPrintScreen.UseVisualStyleBackColor = True
        '
        'btnScrollLock
        '
        Me.btnScrollLock.Enabled = False
        Me.btnScrollLock.Location = New System.Drawing.Point(536, 8)
        Me.btnScrollLock.Name = "btnScrollLock"
        Me.btnScrollLock.Size = New System.Drawing.Size(32, 32)
        Me.btnScrollLock.TabIndex = 80
        Me.btnScrollLock.Text = "ScrLck"
        Me.btnScrollLock.UseVisualStyleBackColor = True
        '
        'btnPauseBreak
        '
        Me.btnPauseBreak.Enabled = False
        Me.btnPauseBreak.Location = New System.Drawing.Point(568, 8)
        Me.btnPauseBreak.Name = "btnPauseBreak"
        Me.btnPauseBreak.Size = New System.Drawing.Size(32, 32)
        Me.btnPauseBreak.TabIndex = 81
        Me.btnPauseBreak.Text = "PasBrk"
        Me.btnPauseBreak.UseVisualStyleBackColor = True
        '
        'btnInsert
        '
        Me.btnInsert.Enabled = False
        Me.btnInsert.Location = New System.Drawing.Point(504, 56)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(32, 32)
        Me.btnInsert.TabIndex = 82
        Me.btnInsert.Text = "Ins"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.Enabled = False
        Me.btnHome.Location = New System.Drawing.Point(536, 56)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(32, 32)
        Me.btnHome.TabIndex = 83
        Me.btnHome.Text = "Home"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnPageUp
        '
        Me.btnPageUp.Enabled = False
        Me.btnPageUp.Location = New System.Drawing.Point(568, 56)
        Me.btnPageUp.Name = "btnPageUp"
        Me.btnPageUp.Size = New System.Drawing.Size(32, 32)
        Me.btnPageUp.TabIndex = 84
        Me.btnPageUp.Text = "PUp"
        Me.btnPageUp.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Location = New System.Drawing.Point(504, 88)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(32, 32)
        Me.btnDelete.TabIndex = 85
        Me.btnDelete.Text = "Del"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Enabled = False
        Me.btnEnd.Location = New System.Drawing.Point(536, 88)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(32, 32)
        Me.btnEnd.TabIndex = 86
        Me.btnEnd.Text = "End"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'btnPageDown
        '
        Me.btnPageDown.Enabled = False
        Me.btnPageDown.Location = New System.Drawing.Point(568, 88)
        Me.btnPageDown.Name = "btnPageDown"
        Me.btnPageDown.Size = New System.Drawing.Size(32, 32)
        Me.btnPageDown.TabIndex = 87
        Me.btnPageDown.Text = "PDn"
        Me.btnPageDown.UseVisualStyleBackColor = True
        '
        'btnLeft
        '
        Me.btnLeft.Enabled = False
        Me.btnLeft.Location = New System.Drawing.Point(504, 184)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(32, 32)
        Me.btnLeft.TabIndex = 89
        Me.btnLeft.Text = "←"
        Me.btnLeft.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Enabled = False
        Me.btnDown.Location = New System.Drawing.Point(536, 184)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(32, 32)
        Me.btnDown.TabIndex = 90
        Me.btnDown.Text = "↓"
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnRight
        '
        Me.btnRight.Enabled = False
        Me.btnRight.Location = New System.Drawing.Point(568, 184)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(32, 32)
        Me.btnRight.TabIndex = 91
        Me.btnRight.Text = "→"
        Me.btnRight.UseVisualStyleBackColor = True
        '
        'btnUp
        '
        Me.btnUp.Enabled = False
        Me.btnUp.Location = New System.Drawing.Point(536, 152)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(32, 32)
        Me.btnUp.TabIndex = 88
        Me.btnUp.Text = "↑"
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'btnNumLock
        '
        Me.btnNumLock.Enabled = False
        Me.btnNumLock.Location = New System.Drawing.Point(616, 56)
        Me.btnNumLock.Name = "btnNumLock"
        Me.btnNumLock.Size = New System.Drawing.Size(32, 32)
        Me.btnNumLock.TabIndex = 92
        Me.btnNumLock.Text = "NmLc"
        Me.btnNumLock.UseVisualStyleBackColor = True
        '
        'btnNum7
        '
        Me.btnNum7.Enabled = False
        Me.btnNum7.Location = New System.Drawing.Point(616, 88)
        Me.btnNum7.Name = "btnNum7"
        Me.btnNum7.Size = New System.Drawing.Size(32, 32)
        Me.btnNum7.TabIndex = 96
        Me.btnNum7.Text = "7"
        Me.btnNum7.UseVisualStyleBackColor = True
        '
        'btnNumSlash
        '
        Me.btnNumSlash.Enabled = False
        Me.btnNumSlash.Location = New System.Drawing.Point(648, 56)
        Me.btnNumSlash.Name = "btnNumSlash"
        Me.btnNumSlash.Size = New System.Drawing.Size(32, 32)
        Me.btnNumSlash.TabIndex = 93
        Me.btnNumSlash.Text = "/"
        Me.btnNumSlash.UseVisualStyleBackColor = True
        '
        'btnNum8
        '
        Me.btnNum8.Enabled = False
        Me.btnNum8.Location = New System.Drawing.Point(648, 88)
        Me.btnNum8.Name = "btnNum8"
        Me.btnNum8.Size = New System.Drawing.Size(32, 32)
        Me.btnNum8.TabIndex = 97
        Me.btnNum8.Text = "8"
        Me.btnNum8.UseVisualStyleBackColor = True
        '
        'btnAsterisk
        '
        Me.btnAsterisk.Enabled = False
        Me.btnAsterisk.Location = New System.Drawing.Point(680, 56)
        Me.btnAsterisk.Name = "btnAsterisk"
        Me.btnAsterisk.Size = New System.Drawing.Size(32, 32)
        Me.btnAsterisk.TabIndex = 94
        Me.btnAsterisk.Text = "*"
        Me.btnAsterisk.UseVisualStyleBackColor = True
        '
        'btnNum9
        '
        Me.btnNum9.Enabled = False
        Me.btnNum9.Location = New System.Drawing.Point(680, 88)
        Me.btnNum9.Name = "btnNum9"
        Me.btnNum9.Size = New System.Drawing.Size(32, 32)
        Me.btnNum9.TabIndex = 98
        Me.btnNum9.Text = "9"
        Me.btnNum9.UseVisualStyleBackColor = True
        '
        'btnNumMinus
        '
        Me.btnNumMinus.Enabled = False
        Me.btnNumMinus.Location = New System.Drawing.Point(712, 56)
        Me.btnNumMinus.Name = "btnNumMinus"
        Me.btnNumMinus.Size = New System.Drawing.Size(32, 32)
        Me.btnNumMinus.TabIndex = 95
        Me.btnNumMinus.Text = "-"
        Me.btnNumMinus.UseVisualStyleBackColor = True
        '
        'btnNumPlus
        '
        Me.btnNumPlus.Enabled = False
        Me.btnNumPlus.Location = New System.Drawing.Point(712, 88)
        Me.btnNumPlus.Name = "btnNumPlus"
        Me.btnNumPlus.Size = New System.Drawing.Size(32, 64)
        Me.btnNumPlus.TabIndex = 99
        Me.btnNumPlus.Text = "+"
        Me.btnNumPlus.UseVisualStyleBackColor = True
        '
        'btnNum4
        '
        Me.btnNum4.Enabled = False
        Me.btnNum4.Location = New System.Drawing.Point(616, 120)
        Me.btnNum4.Name = "btnNum4"
        Me.btnNum4.Size = New System.Drawing.Size(32, 32)
        Me.btnNum4.TabIndex = 100
        Me.btnNum4.Text = "4"
        Me.btnNum4.UseVisualStyleBackColor = True
        '
        'btnNum1
        '
        Me.btnNum1.Enabled = False
        Me.btnNum1.Location = New System.Drawing.Point(616, 152)
        Me.btnNum1.Name = "btnNum1"
        Me.btnNum1.Size = New System.Drawing.Size(32, 32)
        Me.btnNum1.TabIndex = 103
        Me.btnNum1.Text = "1"
        Me.btnNum1.UseVisualStyleBackColor = True
        '
        'btnNum5
        '
        Me.btnNum5.Enabled = False
        Me.btnNum5.Location = New System.Drawing.Point(648, 120)
        Me.btnNum5.Name = "btnNum5"
        Me.btnNum5.Size = New System.Drawing.Size(32, 32)
        Me.btnNum5.TabIndex = 101
        Me.btnNum5.Text = "5"
        Me.btnNum5.UseVisualStyleBackColor = True
        '
        'btnNum2
        '
        Me.btnNum2.Enabled = False
        Me.btnNum2.Location = New System.Drawing.Point(648, 152)
        Me.btnNum2.Name = "btnNum2"
        Me.btnNum2.Size = New System.Drawing.Size(32, 32)
        Me.btnNum2.TabIndex = 104
        Me.btnNum2.Text = "2"
        Me.btnNum2.UseVisualStyleBackColor = True
        '
        'btnNum6
        '
        Me.btnNum6.Enabled = False
        Me.btnNum6.Location = New System.Drawing.Point(680, 120)
        Me.btnNum6.Name = "btnNum6"
        Me.btnNum6.Size = New System.Drawing.Size(32, 32)
        Me.btnNum6.TabIndex = 102
        Me.btnNum6.Text = "6"
        Me.btnNum6.UseVisualStyleBackColor = True
        '
        'btnNum3
        '
        Me.btnNum3.Enabled = False
        Me.btnNum3.Location = New System.Drawing.Point(680, 152)
        Me.btnNum3.Name = "btnNum3"
        Me.btnNum3.Size = New System.Drawing.Size(32, 32)
        Me.btnNum3.TabIndex = 105
        Me.btnNum3.Text = "3"
        Me.btnNum3.UseVisualStyleBackColor = True
        '
        'btnNumEnter
        '
        Me.btnNumEnter.Enabled = False
        Me.btnNumEnter.Location = New System.Drawing.Point(712, 152)
        Me.btnNumEnter.Name = "btnNumEnter"
        Me.btnNumEnter.Size = New System.Drawing.Size(32, 64)
        Me.btnNumEnter.TabIndex = 106
        Me.btnNumEnter.Text = "Ent"
        Me.btnNumEnter.UseVisualStyleBackColor = True
        '
        'btnNum0
        '
        Me.btnNum0.Enabled = False
        Me.btnNum0.Location = New System.Drawing.Point(616, 184)
        Me.btnNum0.Name = "btnNum0"
        Me.btnNum0.Size = New System.Drawing.Size(64, 32)
        Me.btnNum0.TabIndex = 107
        Me.btnNum0.Text = "0"
        Me.btnNum0.UseVisualStyleBackColor = True
        '
        'btnNumPeriod
        '
        Me.btnNumPeriod.Enabled = False
        Me.btnNumPeriod.Location = New System.Drawing.Point(680, 184)
        Me.btnNumPeriod.Name = "btnNumPeriod"
        Me.btnNumPeriod.Size = New System.Drawing.Size(32, 32)
        Me.btnNumPeriod.TabIndex = 108
        Me.btnNumPeriod.Text = "."
        Me.btnNumPeriod.UseVisualStyleBackColor = True
        '
        'dgvMacro
        '
        Me.dgvMacro.AllowUserToAddRows = False
        Me.dgvMacro.AllowUserToResizeColumns = False
        Me.dgvMacro.AllowUserToResizeRows = False
        Me.dgvMacro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvMacro.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvMacro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMacro.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dgvMacro.Location = New System.Drawing.Point(0, 320)
        Me.dgvMacro.Name = "dgvMacro"
        Me.dgvMacro.RowHeadersWidth = 40
        Me.dgvMacro.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvMacro.RowTemplate.Height = 21
        Me.dgvMacro.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMacro.ShowCellErrors = False
        Me.dgvMacro.ShowRowErrors = False
        Me.dgvMacro.Size = New System.Drawing.Size(760, 134)
        Me.dgvMacro.TabIndex = 12
        '
        'tabMain
        '
        Me.tabMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabMain.ContextMenuStrip = Me.cmsKeyboard
        Me.tabMain.Controls.Add(Me.tbpNormalKeys)
        Me.tabMain.Controls.Add(Me.tbpOther)
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(760, 248)
        Me.tabMain.TabIndex = 0
        '
        'cmsKeyboard
        '
        Me.cmsKeyboard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmResetKeyboard})
        Me.cmsKeyboard.Name = "cmsKeyboard"
        Me.cmsKeyboard.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsKeyboard.ShowImageMargin = False
        Me.cmsKeyboard.Size = New System.Drawing.Size(159, 48)
        '
        'tsmResetKeyboard
        '
        Me.tsmResetKeyboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmResetKeyboard.Name = "tsmResetKeyboard"
        Me.tsmResetKeyboard.Size = New System.Drawing.Size(158, 22)
        Me.tsmResetKeyboard.Text = "キーボード状態初期化"
        '
        'tbpNormalKeys
        '
        Me.tbpNormalKeys.Controls.Add(Me.btnH)
        Me.tbpNormalKeys.Controls.Add(Me.btn1)
        Me.tbpNormalKeys.Controls.Add(Me.btnEnter)
        Me.tbpNormalKeys.Controls.Add(Me.btnHanZen)
        Me.tbpNormalKeys.Controls.Add(Me.btnBackSpace)
        Me.tbpNormalKeys.Controls.Add(Me.btnF1)
        Me.tbpNormalKeys.Controls.Add(Me.btnYen)
        Me.tbpNormalKeys.Controls.Add(Me.btnEsc)
        Me.tbpNormalKeys.Controls.Add(Me.btnNumEnter)
        Me.tbpNormalKeys.Controls.Add(Me.btnQ)
        Me.tbpNormalKeys.Controls.Add(Me.btnNumPlus)
        Me.tbpNormalKeys.Controls.Add(Me.btnTab)
        Me.tbpNormalKeys.Controls.Add(Me.btnNumMinus)
        Me.tbpNormalKeys.Controls.Add(Me.btnA)
        Me.tbpNormalKeys.Controls.Add(Me.btnRBracket)
        Me.tbpNormalKeys.Controls.Add(Me.btn2)
        Me.tbpNormalKeys.Controls.Add(Me.btnLBracket)
        Me.tbpNormalKeys.Controls.Add(Me.btnF2)
        Me.tbpNormalKeys.Controls.Add(Me.btnApplication)
        Me.tbpNormalKeys.Controls.Add(Me.btnZ)
        Me.tbpNormalKeys.Controls.Add(Me.btnNumPeriod)
        Me.tbpNormalKeys.Controls.Add(Me.btnCaps)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum3)
        Me.tbpNormalKeys.Controls.Add(Me.btnWin_L)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum9)
        Me.tbpNormalKeys.Controls.Add(Me.btnShift_L)
        Me.tbpNormalKeys.Controls.Add(Me.btnBackSlash)
        Me.tbpNormalKeys.Controls.Add(Me.btnCtrl_L)
        Me.tbpNormalKeys.Controls.Add(Me.btnColon)
        Me.tbpNormalKeys.Controls.Add(Me.btnShift_R)
        Me.tbpNormalKeys.Controls.Add(Me.btnRight)
        Me.tbpNormalKeys.Controls.Add(Me.btnCtrl_R)
        Me.tbpNormalKeys.Controls.Add(Me.btnPageDown)
        Me.tbpNormalKeys.Controls.Add(Me.btnW)
        Me.tbpNormalKeys.Controls.Add(Me.btnPageUp)
        Me.tbpNormalKeys.Controls.Add(Me.btn3)
        Me.tbpNormalKeys.Controls.Add(Me.btnPauseBreak)
        Me.tbpNormalKeys.Controls.Add(Me.btnF3)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum6)
        Me.tbpNormalKeys.Controls.Add(Me.btnS)
        Me.tbpNormalKeys.Controls.Add(Me.btnF12)
        Me.tbpNormalKeys.Controls.Add(Me.btnX)
        Me.tbpNormalKeys.Controls.Add(Me.btnAsterisk)
        Me.tbpNormalKeys.Controls.Add(Me.btnAlt_L)
        Me.tbpNormalKeys.Controls.Add(Me.btnAccent)
        Me.tbpNormalKeys.Controls.Add(Me.btnE)
        Me.tbpNormalKeys.Controls.Add(Me.btnAt)
        Me.tbpNormalKeys.Controls.Add(Me.btn4)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum2)
        Me.tbpNormalKeys.Controls.Add(Me.btnF4)
        Me.tbpNormalKeys.Controls.Add(Me.btnWin_R)
        Me.tbpNormalKeys.Controls.Add(Me.btnD)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum8)
        Me.tbpNormalKeys.Controls.Add(Me.btnC)
        Me.tbpNormalKeys.Controls.Add(Me.btnSlash)
        Me.tbpNormalKeys.Controls.Add(Me.btnMuhen)
        Me.tbpNormalKeys.Controls.Add(Me.btnSemiColon)
        Me.tbpNormalKeys.Controls.Add(Me.btnR)
        Me.tbpNormalKeys.Controls.Add(Me.btnUp)
        Me.tbpNormalKeys.Controls.Add(Me.btn5)
        Me.tbpNormalKeys.Controls.Add(Me.btnDown)
        Me.tbpNormalKeys.Controls.Add(Me.btnF5)
        Me.tbpNormalKeys.Controls.Add(Me.btnEnd)
        Me.tbpNormalKeys.Controls.Add(Me.btnF)
        Me.tbpNormalKeys.Controls.Add(Me.btnHome)
        Me.tbpNormalKeys.Controls.Add(Me.btnV)
        Me.tbpNormalKeys.Controls.Add(Me.btnScrollLock)
        Me.tbpNormalKeys.Controls.Add(Me.btnSpace)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum5)
        Me.tbpNormalKeys.Controls.Add(Me.btnT)
        Me.tbpNormalKeys.Controls.Add(Me.btnF11)
        Me.tbpNormalKeys.Controls.Add(Me.btn6)
        Me.tbpNormalKeys.Controls.Add(Me.btnNumSlash)
        Me.tbpNormalKeys.Controls.Add(Me.btnF6)
        Me.tbpNormalKeys.Controls.Add(Me.btnHyphen)
        Me.tbpNormalKeys.Controls.Add(Me.btnG)
        Me.tbpNormalKeys.Controls.Add(Me.btnP)
        Me.tbpNormalKeys.Controls.Add(Me.btnB)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum0)
        Me.tbpNormalKeys.Controls.Add(Me.btnY)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum1)
        Me.tbpNormalKeys.Controls.Add(Me.btn7)
        Me.tbpNormalKeys.Controls.Add(Me.btnAlt_R)
        Me.tbpNormalKeys.Controls.Add(Me.btnF7)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum7)
        Me.tbpNormalKeys.Controls.Add(Me.btnN)
        Me.tbpNormalKeys.Controls.Add(Me.btnPeriod)
        Me.tbpNormalKeys.Controls.Add(Me.btnU)
        Me.tbpNormalKeys.Controls.Add(Me.btnL)
        Me.tbpNormalKeys.Controls.Add(Me.btn8)
        Me.tbpNormalKeys.Controls.Add(Me.btnLeft)
        Me.tbpNormalKeys.Controls.Add(Me.btnF8)
        Me.tbpNormalKeys.Controls.Add(Me.btnDelete)
        Me.tbpNormalKeys.Controls.Add(Me.btnJ)
        Me.tbpNormalKeys.Controls.Add(Me.btnInsert)
        Me.tbpNormalKeys.Controls.Add(Me.btnM)
        Me.tbpNormalKeys.Controls.Add(Me.btnPrintScreen)
        Me.tbpNormalKeys.Controls.Add(Me.btnHenkan)
        Me.tbpNormalKeys.Controls.Add(Me.btnNum4)
        Me.tbpNormalKeys.Controls.Add(Me.btnI)
        Me.tbpNormalKeys.Controls.Add(Me.btnF10)
        Me.tbpNormalKeys.Controls.Add(Me.btn9)
        Me.tbpNormalKeys.Controls.Add(Me.btnNumLock)
        Me.tbpNormalKeys.Controls.Add(Me.btnF9)
        Me.tbpNormalKeys.Controls.Add(Me.btn0)
        Me.tbpNormalKeys.Controls.Add(Me.btnK)
        Me.tbpNormalKeys.Controls.Add(Me.btnO)
        Me.tbpNormalKeys.Controls.Add(Me.btnComma)
        Me.tbpNormalKeys.Controls.Add(Me.btnHira)
        Me.tbpNormalKeys.Location = New System.Drawing.Point(4, 21)
        Me.tbpNormalKeys.Name = "tbpNormalKeys"
        Me.tbpNormalKeys.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpNormalKeys.Size = New System.Drawing.Size(752, 223)
        Me.tbpNormalKeys.TabIndex = 0
        Me.tbpNormalKeys.Text = "一般キー"
        Me.tbpNormalKeys.UseVisualStyleBackColor = True
        '
        'tbpOther
        '
        Me.tbpOther.Controls.Add(Me.btnF13)
        Me.tbpOther.Controls.Add(Me.btnF14)
        Me.tbpOther.Controls.Add(Me.btnF15)
        Me.tbpOther.Controls.Add(Me.btnF24)
        Me.tbpOther.Controls.Add(Me.btnF16)
        Me.tbpOther.Controls.Add(Me.btnF17)
        Me.tbpOther.Controls.Add(Me.btnF23)
        Me.tbpOther.Controls.Add(Me.btnF18)
        Me.tbpOther.Controls.Add(Me.btnF19)
        Me.tbpOther.Controls.Add(Me.btnF20)
        Me.tbpOther.Controls.Add(Me.btnF22)
        Me.tbpOther.Controls.Add(Me.btnF21)
        Me.tbpOther.Controls.Add(Me.btnDummy)
        Me.tbpOther.Controls.Add(Me.btnSClick_2)
        Me.tbpOther.Controls.Add(Me.btnSClick_1)
        Me.tbpOther.Controls.Add(Me.btnMClick)
        Me.tbpOther.Controls.Add(Me.btnRClick)
        Me.tbpOther.Controls.Add(Me.btnLClick)
        Me.tbpOther.Location = New System.Drawing.Point(4, 21)
        Me.tbpOther.Name = "tbpOther"
        Me.tbpOther.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpOther.Size = New System.Drawing.Size(752, 223)
        Me.tbpOther.TabIndex = 1
        Me.tbpOther.Text = "マウス＆特殊キー"
        Me.tbpOther.UseVisualStyleBackColor = True
        '
        'btnF13
        '
        Me.btnF13.Enabled = False
        Me.btnF13.Location = New System.Drawing.Point(DYNAMIC_BUTTON_LEFT, 8)
        Me.btnF13.Name = "btnF13"
        Me.btnF13.Size = New System.Drawing.Size(32, 32)
        Me.btnF13.TabIndex = 6
        Me.btnF13.Text = "F13"
        Me.btnF13.UseVisualStyleBackColor = True
        '
        'btnF14
        '
        Me.btnF14.Enabled = False
        Me.btnF14.Location = New System.Drawing.Point(224, 8)
        Me.btnF14.Name = "btnF14"
        Me.btnF14.Size = New System.Drawing.Size(32, 32)
        Me.btnF14.TabIndex = 7
        Me.btnF14.Text = "F14"
        Me.btnF14.UseVisualStyleBackColor = True
        '
        'btnF15
        '
        Me.btnF15.Enabled = False
        Me.btnF15.Location = New System.Drawing.Point(256, 8)
        Me.btnF15.Name = "btnF15"
        Me.btnF15.Size = New System.Drawing.Size(32, 32)
        Me.btnF15.TabIndex = 8
        Me.btnF15.Text = "F15"
        Me.btnF15.UseVisualStyleBackColor = True
        '
        'btnF24
        '
        Me.btnF24.Enabled = False
        Me.btnF24.Location = New System.Drawing.Point(544, 8)
        Me.btnF24.Name = "btnF24"
        Me.btnF24.Size = New System.Drawing.Size(32, 32)
        Me.btnF24.TabIndex = 17
        Me.btnF24.Text = "F24"
        Me.btnF24.UseVisualStyleBackColor = True
        '
        'btnF16
        '
        Me.btnF16.Enabled = False
        Me.btnF16.Location = New System.Drawing.Point(288, 8)
        Me.btnF16.Name = "btnF16"
        Me.btnF16.Size = New System.Drawing.Size(32, 32)
        Me.btnF16.TabIndex = 9
        Me.btnF16.Text = "F16"
        Me.btnF16.UseVisualStyleBackColor = True
        '
        'btnF17
        '
        Me.btnF17.Enabled = False
        Me.btnF17.Location = New System.Drawing.Point(320, 8)
        Me.btnF17.Name = "btnF17"
        Me.btnF17.Size = New System.Drawing.Size(32, 32)
        Me.btnF17.TabIndex = 10
        Me.btnF17.Text = "F17"
        Me.btnF17.UseVisualStyleBackColor = True
        '
        'btnF23
        '
        Me.btnF23.Enabled = False
        Me.btnF23.Location = New System.Drawing.Point(512, 8)
        Me.btnF23.Name = "btnF23"
        Me.btnF23.Size = New System.Drawing.Size(32, 32)
        Me.btnF23.TabIndex = 16
        Me.btnF23.Text = "F23"
        Me.btnF23.UseVisualStyleBackColor = True
        '
        'btnF18
        '
        Me.btnF18.Enabled = False
        Me.btnF18.Location = New System.Drawing.Point(352, 8)
        Me.btnF18.Name = "btnF18"
        Me.btnF18.Size = New System.Drawing.Size(32, 32)
        Me.btnF18.TabIndex = 11
        Me.btnF18.Text = "F18"
        Me.btnF18.UseVisualStyleBackColor = True
        '
        'btnF19
        '
        Me.btnF19.Enabled = False
        Me.btnF19.Location = New System.Drawing.Point(384, 8)
        Me.btnF19.Name = "btnF19"
        Me.btnF19.Size = New System.Drawing.Size(32, 32)
        Me.btnF19.TabIndex = 12
        Me.btnF19.Text = "F19"
        Me.btnF19.UseVisualStyleBackColor = True
        '
        'btnF20
        '
        Me.btnF20.Enabled = False
        Me.btnF20.Location = New System.Drawing.Point(416, 8)
        Me.btnF20.Name = "btnF20"
        Me.btnF20.Size = New System.Drawing.Size(32, 32)
        Me.btnF20.TabIndex = 13
        Me.btnF20.Text = "F20"
        Me.btnF20.UseVisualStyleBackColor = True
        '
        'btnF22
        '
        Me.btnF22.Enabled = False
        Me.btnF22.Location = New System.Drawing.Point(480, 8)
        Me.btnF22.Name = "btnF22"
        Me.btnF22.Size = New System.Drawing.Size(32, 32)
        Me.btnF22.TabIndex = 15
        Me.btnF22.Text = "F22"
        Me.btnF22.UseVisualStyleBackColor = True
        '
        'btnF21
        '
        Me.btnF21.Enabled = False
        Me.btnF21.Location = New System.Drawing.Point(448, 8)
        Me.btnF21.Name = "btnF21"
        Me.btnF21.Size = New System.Drawing.Size(32, 32)
        Me.btnF21.TabIndex = 14
        Me.btnF21.Text = "F21"
        Me.btnF21.UseVisualStyleBackColor = True
        '
        'btnDummy
        '
        Me.btnDummy.Enabled = False
        Me.btnDummy.Location = New System.Drawing.Point(56, 88)
        Me.btnDummy.Name = "btnDummy"
        Me.btnDummy.Size = New System.Drawing.Size(104, 128)
        Me.btnDummy.TabIndex = 5
        Me.btnDummy.UseVisualStyleBackColor = True
        '
        'btnSClick_2
        '
        Me.btnSClick_2.Enabled = False
        Me.btnSClick_2.Location = New System.Drawing.Point(8, 152)
        Me.btnSClick_2.Name = "btnSClick_2"
        Me.btnSClick_2.Size = New System.Drawing.Size(48, 64)
        Me.btnSClick_2.TabIndex = 4
        Me.btnSClick_2.Text = "サイドクリック2"
        Me.btnSClick_2.UseVisualStyleBackColor = True
        '
        'btnSClick_1
        '
        Me.btnSClick_1.Enabled = False
        Me.btnSClick_1.Location = New System.Drawing.Point(8, 88)
        Me.btnSClick_1.Name = "btnSClick_1"
        Me.btnSClick_1.Size = New System.Drawing.Size(48, 64)
        Me.btnSClick_1.TabIndex = 3
        Me.btnSClick_1.Text = "サイドクリック1"
        Me.btnSClick_1.UseVisualStyleBackColor = True
        '
        'btnMClick
        '
        Me.btnMClick.Enabled = False
        Me.btnMClick.Location = New System.Drawing.Point(64, 8)
        Me.btnMClick.Name = "btnMClick"
        Me.btnMClick.Size = New System.Drawing.Size(40, 80)
        Me.btnMClick.TabIndex = 1
        Me.btnMClick.Text = "中クリック"
        Me.btnMClick.UseVisualStyleBackColor = True
        '
        'btnRClick
        '
        Me.btnRClick.Enabled = False
        Me.btnRClick.Location = New System.Drawing.Point(104, 8)
        Me.btnRClick.Name = "btnRClick"
        Me.btnRClick.Size = New System.Drawing.Size(56, 80)
        Me.btnRClick.TabIndex = 2
        Me.btnRClick.Text = "右クリック"
        Me.btnRClick.UseVisualStyleBackColor = True
        '
        'btnLClick
        '
        Me.btnLClick.Enabled = False
        Me.btnLClick.Location = New System.Drawing.Point(8, 8)
        Me.btnLClick.Name = "btnLClick"
        Me.btnLClick.Size = New System.Drawing.Size(56, 80)
        Me.btnLClick.TabIndex = 0
        Me.btnLClick.Text = "左クリック"
        Me.btnLClick.UseVisualStyleBackColor = True
        '
        'chkFireKey
        '
        Me.chkFireKey.AutoSize = True
        Me.chkFireKey.Location = New System.Drawing.Point(569, 261)
        Me.chkFireKey.Name = "chkFireKey"
        Me.chkFireKey.Size = New System.Drawing.Size(105, 16)
        Me.chkFireKey.TabIndex = 6
        Me.chkFireKey.Text = "ファイアキーモード"
        Me.chkFireKey.UseVisualStyleBackColor = True
        '
        'btnListUp
        '
        Me.btnListUp.Location = New System.Drawing.Point(8, 256)
        Me.btnListUp.Name = "btnListUp"
        Me.btnListUp.Size = New System.Drawing.Size(75, 23)
        Me.btnListUp.TabIndex = 1
        Me.btnListUp.Text = "▲"
        Me.btnListUp.UseVisualStyleBackColor = True
        '
        'btnListDown
        '
        Me.btnListDown.Location = New System.Drawing.Point(8, 288)
        Me.btnListDown.Name = "btnListDown"
        Me.btnListDown.Size = New System.Drawing.Size(75, 23)
        Me.btnListDown.TabIndex = 2
        Me.btnListDown.Text = "▼"
        Me.btnListDown.UseVisualStyleBackColor = True
        '
        'btnWait
        '
        Me.btnWait.Location = New System.Drawing.Point(89, 288)
        Me.btnWait.Name = "btnWait"
        Me.btnWait.Size = New System.Drawing.Size(75, 23)
        Me.btnWait.TabIndex = 5
        Me.btnWait.Text = LIST_CONFIG_NAME_WAIT
        Me.btnWait.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(680, 288)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 11
        Me.btnExport.Text = "エクスポート"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(680, 256)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 10
        Me.btnImport.Text = "インポート"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(135, 258)
        Me.txtTitle.MaxLength = 254
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(369, 19)
        Me.txtTitle.TabIndex = 4
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(89, 261)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(40, 12)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "タイトル"
        '
        'ofdImport
        '
        Me.ofdImport.DefaultExt = "gpr"
        Me.ofdImport.Filter = "DPマクロファイル|*.gpr|すべてのファイル|*.*"
        Me.ofdImport.Title = "インポート"
        '
        'sfdExport
        '
        Me.sfdExport.DefaultExt = "gpr"
        Me.sfdExport.Filter = "DPマクロファイル|*.gpr|すべてのファイル|*.*"
        Me.sfdExport.Title = "エクスポート"
        '
        'chkAutoWait
        '
        Me.chkAutoWait.AutoSize = True
        Me.chkAutoWait.Location = New System.Drawing.Point(209, 292)
        Me.chkAutoWait.Name = "chkAutoWait"
        Me.chkAutoWait.Size = New System.Drawing.Size(94, 16)
        Me.chkAutoWait.TabIndex = 7
        Me.chkAutoWait.Text = "Wait自動挿入"
        Me.chkAutoWait.UseVisualStyleBackColor = True
        '
        'txtWaitDefault
        '
        Me.txtWaitDefault.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWaitDefault.Location = New System.Drawing.Point(378, 290)
        Me.txtWaitDefault.MaxLength = 5
        Me.txtWaitDefault.Name = "txtWaitDefault"
        Me.txtWaitDefault.Size = New System.Drawing.Size(39, 19)
        Me.txtWaitDefault.TabIndex = 8
        Me.txtWaitDefault.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAutoWait
        '
        Me.lblAutoWait.AutoSize = True
        Me.lblAutoWait.Location = New System.Drawing.Point(418, 293)
        Me.lblAutoWait.Name = "lblAutoWait"
        Me.lblAutoWait.Size = New System.Drawing.Size(20, 12)
        Me.lblAutoWait.TabIndex = 9
        Me.lblAutoWait.Text = "ms"
        '
        'chkLoop
        '
        Me.chkLoop.AutoSize = True
        Me.chkLoop.Location = New System.Drawing.Point(510, 261)
        Me.chkLoop.Name = "chkLoop"
        Me.chkLoop.Size = New System.Drawing.Size(53, 16)
        Me.chkLoop.TabIndex = 13
        Me.chkLoop.Text = "ループ"
        Me.chkLoop.UseVisualStyleBackColor = True
        '
        'lblWaitDefault
        '
        Me.lblWaitDefault.AutoSize = True
        Me.lblWaitDefault.Location = New System.Drawing.Point(309, 293)
        Me.lblWaitDefault.Name = "lblWaitDefault"
        Me.lblWaitDefault.Size = New System.Drawing.Size(63, 12)
        Me.lblWaitDefault.TabIndex = 14
        Me.lblWaitDefault.Text = "Wait初期値"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 454)
        Me.Controls.Add(Me.lblWaitDefault)
        Me.Controls.Add(Me.chkLoop)
        Me.Controls.Add(Me.lblAutoWait)
        Me.Controls.Add(Me.txtWaitDefault)
        Me.Controls.Add(Me.chkAutoWait)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnWait)
        Me.Controls.Add(Me.btnListDown)
        Me.Controls.Add(Me.btnListUp)
        Me.Controls.Add(Me.chkFireKey)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.dgvMacro)
        Me.MinimumSize = New System.Drawing.Size(768, 481)
        Me.Name = "frmMain"
        Me.Text = "DRATEREX Macro Editor"
        CType(Me.dgvMacro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.cmsKeyboard.ResumeLayout(False)
        Me.tbpNormalKeys.ResumeLayout(False)
        Me.tbpOther.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

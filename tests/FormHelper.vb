' Test helpers: frmMain shown in a new temp folder, its controls, and answers to its dialogs.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module FormHelper
    ''' <summary>
    ''' Creates and shows frmMain in a new temp folder; a given Keys.config is written there first.
    ''' </summary>
    Public Function NewForm(Optional sKeysConfig As String = Nothing) As frmMain
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(sDir)
        Environment.CurrentDirectory = sDir
        If sKeysConfig IsNot Nothing Then
            IO.File.WriteAllText("Keys.config", sKeysConfig)
        End If
        Dim frm As New frmMain
        frm.Show()
        Return frm
    End Function

    Public Function Ctl(Of T As Control)(frm As Form, sName As String) As T
        Return CType(frm.Controls.Find(sName, True)(0), T)
    End Function

    Public Function Grid(frm As Form) As DataGridView
        Return Ctl(Of DataGridView)(frm, "dgvMacro")
    End Function

    ''' <summary>
    ''' Each row's cells joined with "/", e.g. "A/DOWN/04" or "Wait/100/".
    ''' </summary>
    Public Function Rows(frm As Form) As String()
        Dim aRows As New List(Of String)
        For Each objRow As DataGridViewRow In Grid(frm).Rows
            aRows.Add(String.Join("/", objRow.Cells(0).Value, objRow.Cells(1).Value, objRow.Cells(2).Value))
        Next
        Return aRows.ToArray
    End Function

    ''' <summary>
    ''' Selects the tab page of the button, then clicks it.
    ''' </summary>
    Public Sub ClickButton(frm As Form, sName As String)
        Dim btn As Button = Ctl(Of Button)(frm, sName)
        If TypeOf btn.Parent Is TabPage Then
            Ctl(Of TabControl)(frm, "tabMain").SelectedTab = CType(btn.Parent, TabPage)
        End If
        btn.PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks a button and answers what it opens: the file dialog titled sTitle gets sPath, and
    ''' each message box its OK. Returns the number of message boxes.
    ''' </summary>
    Public Function ClickWithDialogs(frm As Form, sName As String, Optional sTitle As String = Nothing, Optional sPath As String = Nothing) As Integer
        Dim iMessages As Integer = 0
        Dim aDone As New List(Of Form)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick,
            Sub()
                For Each frmOpen As Form In Application.OpenForms
                    If aDone.Contains(frmOpen) Then Continue For
                    If frmOpen.GetType().Name = "MessageBoxForm" Then
                        aDone.Add(frmOpen)
                        iMessages += 1
                        FindButton(frmOpen, "OK").PerformClick()
                        Exit For
                    ElseIf frmOpen.Text = sTitle Then
                        aDone.Add(frmOpen)
                        Dim aCombo As New List(Of Control)
                        AllControls(frmOpen, aCombo)
                        aCombo = aCombo.FindAll(Function(c) c.GetType() Is GetType(ComboBox))
                        aCombo.Sort(Function(a, b) a.Top.CompareTo(b.Top))
                        aCombo(0).Text = sPath
                        FindButton(frmOpen, If(sTitle = "エクスポート", "Save", "Open")).PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        tmr.Start()
        ClickButton(frm, sName)
        tmr.Stop()
        tmr.Dispose()
        Return iMessages
    End Function

    Private Sub AllControls(objParent As Control, aFound As List(Of Control))
        For Each objChild As Control In objParent.Controls
            aFound.Add(objChild)
            AllControls(objChild, aFound)
        Next
    End Sub

    Private Function FindButton(frm As Form, sText As String) As Button
        Dim aFound As New List(Of Control)
        AllControls(frm, aFound)
        Return CType(aFound.Find(Function(c) TypeOf c Is Button AndAlso c.Text = sText), Button)
    End Function

    ''' <summary>
    ''' Raises a control's KeyPress as typing would; returns whether the key was swallowed.
    ''' </summary>
    Public Function Swallowed(objControl As Control, chKey As Char) As Boolean
        Dim e As New KeyPressEventArgs(chKey)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(objControl, New Object() {e})
        Return e.Handled
    End Function
End Module

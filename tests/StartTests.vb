Imports System.Xml.Serialization

Public Class StartTests
    <Fact>
    Public Sub FirstStartWritesBuiltInKeysAndEnablesKeyButtons()
        Using frm = NewForm()
            Dim aKeys As List(Of KeySetting)
            ' By the time the form has been constructed, Keys.config exists, and it is read back
            ' with the same XmlSerializer shape.
            Using fs As New IO.FileStream("Keys.config", IO.FileMode.Open)
                aKeys = CType(New XmlSerializer(GetType(List(Of KeySetting))).Deserialize(fs), List(Of KeySetting))
            End Using
            ' The built-in set has 126 keys, and left click carries two codes.
            Assert.Equal(126, aKeys.Count)
            Assert.Equal({"F0", "F1"}, aKeys.Find(Function(k) k.ObjectName = "btnLClick").KeyCode)

            For Each sTab In {"tbpNormalKeys", "tbpOther"}
                For Each btn As Control In Ctl(Of TabPage)(frm, sTab).Controls
                    ' Every control on both tabs is enabled except btnDummy.
                    Assert.True(btn.Enabled = (btn.Name <> "btnDummy"), btn.Name)
                Next
            Next
            Assert.Equal({"操作", "設定", "値"}, Grid(frm).Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub KeysWithoutButtonGetOneOnTheSecondTabAndKeysWithoutCodeNone()
        ' btnA has a designer button but no code, btnMute has a code but no designer button, and
        ' btnNone has neither.
        Dim sConfig As String = "<ArrayOfKeySetting>" &
            "<KeySetting><ObjectName>btnA</ObjectName><KeyName>A</KeyName><KeyCode /></KeySetting>" &
            "<KeySetting><ObjectName>btnMute</ObjectName><KeyName>Mute</KeyName><KeyCode><string>7F</string></KeyCode></KeySetting>" &
            "<KeySetting><ObjectName>btnNone</ObjectName><KeyName>None</KeyName><KeyCode /></KeySetting>" &
            "</ArrayOfKeySetting>"
        Using frm = NewForm(sConfig)
            ' An empty KeyCode leaves the existing button disabled.
            Assert.False(Ctl(Of Button)(frm, "btnA").Enabled)
            ' No button is created for a key that has neither a designer button nor a code.
            Assert.Empty(frm.Controls.Find("btnNone", True))
            Dim btnMute As Button = Ctl(Of Button)(frm, "btnMute")
            ' The button created for btnMute is placed on tbpOther and takes the key name as its
            ' text.
            Assert.Same(Ctl(Of TabPage)(frm, "tbpOther"), btnMute.Parent)
            Assert.Equal("Mute", btnMute.Text)
            ClickButton(frm, "btnMute")
            ' The created button records rows just like a designer button does.
            Assert.Equal({"Mute/DOWN/7F"}, Rows(frm))
        End Using
    End Sub
End Class

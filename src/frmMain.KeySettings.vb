Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the key definitions loaded from the settings file. The empty list here lasts only
    ''' until New assigns the deserialized one.
    ''' </summary>
    Dim aKeySettings As New List(Of KeySetting)

    ''' <summary>
    ''' InitializeComponent must come first, because the designer creates the controls there. The
    ''' settings are loaded after it.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If IO.File.Exists(FILE_NAME_CONFIG) = False Then
            ' This only runs when the settings file is missing, so an existing file, including the
            ' user's edits, is never overwritten. Deleting the file restores the built-in key list
            ' on the next start.
            My.Computer.FileSystem.WriteAllText(FILE_NAME_CONFIG, My.Resources.Keys, False, System.Text.Encoding.UTF8) 'Write default keys DB
        End If

        ' The root type must match what was written, a list of KeySetting, or deserialization
        ' fails.
        Dim serializer As New XmlSerializer(GetType(List(Of KeySetting)))
        Using fs As New FileStream(FILE_NAME_CONFIG, FileMode.Open, FileAccess.Read)
            ' Prohibit makes the reader throw an XmlException if the settings file contains a DTD,
            ' rather than processing it. Any read or parse error escapes New, so the form is never
            ' created.
            Using reader As XmlReader = XmlReader.Create(fs, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit})
                ' Replaces the list as a whole, so key order and contents come only from the file.
                ' Nothing is merged with the built-in defaults.
                aKeySettings = CType(serializer.Deserialize(reader), List(Of KeySetting))
            End Using
        End Using
    End Sub

End Class

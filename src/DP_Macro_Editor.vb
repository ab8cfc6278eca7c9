''' <summary>
''' Holds one search criterion (which field to test, the value to match and a comparison mode), and
''' Predicate checks a KeySetting against it, so it fits List(Of KeySetting).Find-style lookups.
''' </summary>
Public Class KeySearch
    Public Enum SEARCH_TYPE
        OBJECT_NAME = 0
        KEY_NAME = 1
        KEY_CODE = 2
    End Enum
    Private ReadOnly Type As SEARCH_TYPE
    Private ReadOnly Value As Object
    Private ReadOnly [Option] As System.StringComparison
    Public Sub New(ByVal itype As SEARCH_TYPE, ByVal oValue As Object)
        Me.Type = itype
        Me.Value = oValue
        ' Without an explicit option, matching is case-sensitive under the current culture.
        Me.Option = StringComparison.CurrentCulture
    End Sub
    Public Sub New(ByVal itype As SEARCH_TYPE, ByVal oValue As Object, ByVal iOption As System.StringComparison)
        Me.Type = itype
        Me.Value = oValue
        Me.Option = iOption
    End Sub
    Public Function Predicate(ByVal oItem As KeySetting) As Boolean
        ' A Type outside the three cases reaches no Return, so the function yields False.
        Select Case Type
            Case SEARCH_TYPE.OBJECT_NAME : Return String.Equals(oItem.ObjectName, CStr(Value), Me.Option)
            Case SEARCH_TYPE.KEY_NAME : Return String.Equals(oItem.KeyName, CStr(Value), Me.Option)
            Case SEARCH_TYPE.KEY_CODE
                Dim sKeyCode As String
                ' Stops at the first match. For example, KeyCode {"A", "Ctrl+A"} with Value
                ' "Ctrl+A" returns True on the second element.
                For Each sKeyCode In oItem.KeyCode
                    If String.Equals(sKeyCode, CStr(Value), [Option]) Then Return True
                Next
                Return False
        End Select
    End Function
End Class
Public Class KeySetting
    Public ObjectName As String
    Public KeyName As String
    ''' <summary>
    ''' A setting may carry several codes.
    ''' </summary>
    Public KeyCode() As String
    Public Sub New()

    End Sub

    Public Sub New(ByVal sObjectName As String, ByVal sKeyName As String, ByVal sKeyCode() As String)
        ObjectName = sObjectName
        KeyName = sKeyName
        KeyCode = sKeyCode
    End Sub
End Class

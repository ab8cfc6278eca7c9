''' <summary>
''' Checks KeySearch.Predicate as used by List.Find: it matches a key setting by object name, by key
''' name, or by any one of its key codes. Matching is case-sensitive unless a StringComparison is
''' passed.
''' </summary>
Public Class KeySearchTests
    <Fact>
    Public Sub FindsByObjectNameKeyNameOrAnyKeyCode()
        Dim aKeys As New List(Of KeySetting) From {
            New KeySetting("btnA", "A", {"04"}),
            New KeySetting("btnLClick", "左クリック", {"F0", "F1"})}
        Dim Find = Function(objSearch As KeySearch) aKeys.Find(AddressOf objSearch.Predicate)

        Assert.Same(aKeys(0), Find(New KeySearch(KeySearch.SEARCH_TYPE.OBJECT_NAME, "btnA")))
        Assert.Same(aKeys(1), Find(New KeySearch(KeySearch.SEARCH_TYPE.KEY_NAME, "左クリック")))
        ' F1 is the second code of the left click key, so a match on any code counts, not just on
        ' the first.
        Assert.Same(aKeys(1), Find(New KeySearch(KeySearch.SEARCH_TYPE.KEY_CODE, "F1")))
        ' Case-sensitive by default; a given comparison is used instead.
        Assert.Null(Find(New KeySearch(KeySearch.SEARCH_TYPE.OBJECT_NAME, "BTNA")))
        Assert.Null(Find(New KeySearch(KeySearch.SEARCH_TYPE.KEY_CODE, "f1")))
        Assert.Same(aKeys(1), Find(New KeySearch(KeySearch.SEARCH_TYPE.KEY_CODE, "f1", StringComparison.OrdinalIgnoreCase)))
        ' The given comparison also applies to key names, so "a" finds "A".
        Assert.Same(aKeys(0), Find(New KeySearch(KeySearch.SEARCH_TYPE.KEY_NAME, "a", StringComparison.OrdinalIgnoreCase)))
    End Sub
End Class

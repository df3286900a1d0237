Public Class RulesTests
    <Fact>
    Public Sub SecureDecryptRestoresWhatSecureEncryptHidUnlessTheKeyDiffers()
        Dim Hidden As String = "", Shown As String = ""
        Assert.True(SecureEncrypt(g_def_SecureKey, "비밀 secret", Hidden))
        Assert.NotEqual("비밀 secret", Hidden)
        Assert.True(SecureDecrypt(g_def_SecureKey, Hidden, Shown))
        Assert.Equal("비밀 secret", Shown)
        Shown = ""
        Assert.False(SecureDecrypt("OTHERKEY", Hidden, Shown) AndAlso Shown = "비밀 secret")
        Assert.False(SecureEncrypt(g_def_SecureKey, "", Hidden))
    End Sub

    <Theory>
    <InlineData(0, "3")>
    <InlineData(3, "-1")>
    <InlineData(4, "10")>
    Public Sub GetUserProfileTurnsOutOfRangeChoicesIntoZero(ByVal Slot As Integer, ByVal Value As String)
        Dim Values As String() = ValidProfile()
        Values(Slot) = Value
        StoreProfile(Values)
        Dim Profile As UserProfileStructure
        Assert.True(GetUserProfile(Profile))
        Assert.Equal(0, {Profile.PetitionType, 0, 0, Profile.Sex, Profile.Ages}(Slot))
        Assert.False(IsConfigured())
    End Sub

    <Fact>
    Public Sub GetUserProfileReplacesANonDateBirthDateWithNow()
        Dim Values As String() = ValidProfile()
        Values(5) = "not a date"
        StoreProfile(Values)
        Dim Profile As UserProfileStructure
        Assert.True(GetUserProfile(Profile))
        Assert.Equal(Now.Date, CDate(Profile.BirthDate).Date)
    End Sub

    <Theory>
    <InlineData(-1, "", True)>
    <InlineData(0, "2", False)>
    <InlineData(2, " ", False)>
    <InlineData(9, " ", False)>
    <InlineData(11, " ", False)>
    <InlineData(6, "1", False)>
    <InlineData(7, "1", False)>
    <InlineData(8, "1", False)>
    Public Sub IsConfiguredNeedsTheRequiredFieldsAndWhatEachNoticeChoiceNeeds(ByVal Slot As Integer, ByVal Value As String, ByVal Expected As Boolean)
        ' Slot 0 = 2 is an organisation without a name; 6, 7, 8 are mail, SMS and letter notice
        ' without the mail address, mobile number and address they need.
        Dim Values As String() = ValidProfile()
        If Slot >= 0 Then Values(Slot) = Value
        StoreProfile(Values)
        Assert.Equal(Expected, IsConfigured())
    End Sub

    <Fact>
    Public Sub IsConfiguredFailsWhenAStoredValueWasChanged()
        StoreProfile(ValidProfile())
        Dim Once As String = ""
        SecureEncrypt(g_def_SecureKey, "김철수", Once)
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey).SetValue("Option03", Once)
        Assert.False(IsConfigured())
    End Sub

    <Fact>
    Public Sub RefineValuesKeepsTheNonEmptyTrimmedItemsWithQuotesDoubled()
        Dim Items As String() = Nothing
        Assert.True(RefineValues(" a , ,b'c,", Items))
        Assert.Equal({"a", "b''c"}, Items)
        Assert.False(RefineValues(" , ", Items))
        Assert.False(RefineValues("  ", Items))
        Assert.Equal("2026-03-02", RefineValues(#3/1/2026#, True, False))
        Assert.Equal("2026-03-01-00.00.00.000000", RefineValues(#3/1/2026#, False, True))
    End Sub

    <Fact>
    Public Sub UrlEncodeEucKrKeepsLettersAndDigitsAndEncodesTheRestAsEucKrBytes()
        Assert.Equal("a+b%2D", UrlEncode_EUCKR("a b-"))
        Assert.Equal("%C7%D1%0A9", UrlEncode_EUCKR("한" & vbLf & "9"))
    End Sub

    <Fact>
    Public Sub Db2SpecialCharactersDoublesSingleQuotesOnly()
        Assert.Equal("it''s ""ok""", Db2SpecialCharacters("it's ""ok"""))
    End Sub
End Class

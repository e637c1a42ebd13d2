Imports FentaRo

''' <summary>
''' CStrings' text helpers on plain input. Find Text's Match Whole Word counts with CountWholeWord,
''' and the print preview splits lines with TitleSplitter; the rest have no caller in the windows.
''' </summary>
Public Class CStringsTests

    <Fact>
    Public Sub CaseAndLetterChecksLookAtEveryCharacter()
        Assert.True(CStrings.IsMixedCases("Ab"))
        Assert.False(CStrings.IsMixedCases("ab"))
        Assert.False(CStrings.IsLetters("a1"))
        Assert.True(CStrings.IsLetters("ab"))
        Assert.Equal(29, CStrings.PasswordStrength("Abcdefgh"))
    End Sub

    <Fact>
    Public Sub TitleRaisesEveryWordWhateverTheSpacing()
        Assert.Equal("Word", CStrings.Title("word"))
        ' Runs of spaces and a trailing space are kept as they are; only the first letter of each
        ' word is raised.
        Assert.Equal("A  Big Day ", CStrings.Title("a  big day "))
        Assert.False(CStrings.IsTitle("word"))
        Assert.True(CStrings.IsTitle("A  Day"))
        ' The double space between the words yields no empty initial.
        Assert.Equal("J.S.", CStrings.Initials("john  smith", True, False))
    End Sub

    <Fact>
    Public Sub IsEmailAddressReadsTheEndingAfterTheAtSign()
        Assert.True(CStrings.IsEmailAddress("ana@mail.info"))
        Assert.True(CStrings.IsEmailAddress("ana@mail.com"))
        ' No dot follows the @ in an.b@cd, so it fails even though a dot comes before it.
        Assert.False(CStrings.IsEmailAddress("an.b@cd"))
    End Sub

    <Fact>
    Public Sub CountsAndPositionsReachEveryCharacter()
        Assert.Equal(1, CStrings.CountTotal("aab", "ab"))
        Assert.Equal(ChrW(0), CStrings.CharMid("abc", 1, 2))
        Assert.Equal("c", CStrings.CharMid("abc", 1, 1))
        Assert.Equal("a, b, c", CStrings.InsertSeparator("abc", ", "))
        ' A separator goes after each full group of two characters and none after the last,
        ' shorter group.
        Assert.Equal("ab, c", CStrings.InsertSeparatorEvery("abc", ", ", 2))
    End Sub

    <Fact>
    Public Sub SplitJoinsQuotedWordsOnce()
        Assert.Equal({"say", "hello", "now"}, CStrings.Split("say ""hello"" now"))
        Assert.Equal({"say", "hello world", "now"}, CStrings.Split("say ""hello world"" now"))
        ' An unclosed quote still joins the words after it into one item.
        Assert.Equal({"say", "hello world"}, CStrings.Split("say ""hello world"))
    End Sub
End Class

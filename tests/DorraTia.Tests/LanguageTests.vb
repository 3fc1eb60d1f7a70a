Imports Xunit
Imports DorraTia

Public Class LanguageTests
    <Fact>
    Public Sub StandardTextFoldsLettersAndDigits()
        ' Persian yeh and keh become the Arabic ones, % the Arabic percent sign, digits Persian.
        Assert.Equal(ChrW(1610) & ChrW(1603) & ChrW(1642) & ChrW(1777) & ChrW(1778), Language.StandardText(ChrW(1740) & ChrW(1705) & "%12"))
        ' A digit followed within two places by "-" stays Latin until a run has started.
        Assert.Equal("12-" & ChrW(1781), Language.StandardText("12-5"))
        Assert.Equal(ChrW(1777) & ChrW(1778) & ChrW(1779) & "-" & ChrW(1780), Language.StandardText("123-4"))
        ' For a filter, wildcards and quotes are escaped and digits may stay Latin.
        Assert.Equal("a[*]b['']c1", Language.StandardText("a*b'c1", True, False))
    End Sub

    <Fact>
    Public Sub ReverseAndRemoveSpace()
        Assert.Equal(ChrW(1740) & ChrW(1705) & "12-", Language.ReverseStandardText(ChrW(1610) & ChrW(1603) & ChrW(1777) & ChrW(1778) & ChrW(173)))
        Assert.Equal(ChrW(1575) & "ب" & ChrW(1740), Language.RemoveSpace(ChrW(1570) & " ب" & ChrW(9) & ChrW(1614) & ChrW(1574)))
    End Sub

    <Fact>
    Public Sub MakeFilterStringJoinsWords()
        Assert.Equal("Name like 'ali%' AND Name like '%o''neil%'", Language.MakeFilterString("Name", "ali o'neil", True, ""))
        Assert.Equal("Name = 'alireza'", Language.MakeFilterString("Name", "ali reza", True, "", True))
    End Sub
End Class

' Checks Num2Alphabet's Persian spelling of whole numbers, where zero and negatives give an empty
' string, and of a decimal whose fraction is rounded away.
Imports Xunit

Public Class ToolsTests
    <Theory>
    <InlineData(5, "پنج")>
    <InlineData(115, "يكصد و پانزده")>
    <InlineData(40, "چهل")>
    <InlineData(1000, "يك هزار")>
    <InlineData(1234005, "يك ميليون و دويست و سي و چهار هزار و پنج")>
    <InlineData(0, "")>
    <InlineData(-3, "")>
    Public Sub Num2AlphabetSpellsWholeNumbers(n As Long, words As String)
        ' Each case spells one number and compares it with the expected words.
        Assert.Equal(words, DorraTia.Tools.Num2Alphabet(n))
    End Sub

    <Fact>
    Public Sub Num2AlphabetMarksRoundedFractions()
        ' Banker's rounding: 2.5 is spelled as two, with "..." for the lost fraction.
        Assert.Equal("دو...", DorraTia.Tools.Num2Alphabet(2.5D))
    End Sub
End Class

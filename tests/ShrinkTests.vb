' Tests of text shrinking. First through the page, where the button shrinks the sample text and
' toggles back. Then directly on CShrinkText, with one option at a time and with all options
' together.
Imports C1.Win.C1Command
Imports C1.Win.C1Input
Imports ElnetoShared

Public Class ShrinkTests
    Inherits HostTest

    <Fact>
    Public Sub ApplyToSampleTextShrinksItAndResetBringsItBack()
        Dim host As HostForm = Open()
        Dim sample As C1TextBox = Find(Of C1TextBox)(host, "txtSampleText")
        Dim button As C1Button = Find(Of C1Button)(host, "cmdApplyToSampleText")
        Dim original As String = sample.Text
        Find(Of C1DockingTab)(host, "vsIndexTab1").SelectedIndex = 2
        Find(Of CheckBox)(host, "chkTakeOutVowels").CheckState = CheckState.Checked
        Find(Of CheckBox)(host, "chkTakeOutOriginalMessage").CheckState = CheckState.Checked

        ' The first click is expected to shrink the sample in place and rename the button Reset.
        ' The second click restores the exact original text.
        button.PerformClick()
        Assert.StartsWith("Hll Sm,   thnks fr yr mssg abt th   mtng tmrrw." & vbTab & vbCrLf & "Pls cll m", sample.Text)
        Assert.DoesNotContain("Original", sample.Text)
        Assert.Equal("Reset", button.Text)
        button.PerformClick()
        Assert.Equal(original, sample.Text)
        Assert.Equal("Apply To Sample Text", button.Text)
    End Sub

    <Fact>
    Public Sub EachOptionShrinksOnlyAsItsBoxSays()
        ' With no option set, the text is expected back unchanged, double space included.
        Assert.Equal("Hi  there", New CShrinkText().Execute("Hi  there"))
        Assert.Equal("Hi there, you", New CShrinkText With {.TakeOutBasicWhiteSpace = True}.Execute(" Hi  there," & vbCrLf & vbTab & "you "))
        ' Taking out white space is expected to capitalise each word so the words stay readable
        ' when joined.
        Assert.Equal("HelloBigWorld", New CShrinkText With {.TakeOutWhiteSpace = True}.Execute("hello big " & vbCrLf & " world"))
        Assert.Equal("I s an appl", New CShrinkText With {.TakeOutVowels = True}.Execute("I see an apple"))
        Assert.Equal("thx, cu 2moro btw", New CShrinkText With {.BasicIMTranslationsWanted = True}.Execute("Thanks, see you tomorrow by the  way"))

        Dim clip As New CShrinkText With {.TakeOutOriginalMessage = True, .OriginalMessageMarker = "--- Original ---"}
        ' The marker is expected to match regardless of case and to cut from the marker line
        ' onward, keeping the line break before it. Text without the marker comes back whole.
        Assert.Equal("Hi" & vbCrLf, clip.Execute("Hi" & vbCrLf & "--- original ---" & vbCrLf & "old"))
        Assert.Equal("Hi, no quote", clip.Execute("Hi, no quote"))

        Dim all As New CShrinkText With {.TakeOutBasicWhiteSpace = True, .TakeOutWhiteSpace = True, .TakeOutVowels = True,
                                         .BasicIMTranslationsWanted = True, .TakeOutOriginalMessage = True, .OriginalMessageMarker = "--- Original ---"}
        ' With every option on, the quoted part goes, the words are joined with capitals and the
        ' vowels dropped, so "Please call me" becomes PlsCllM.
        Assert.Equal("PlsCllM", all.Execute("Please  call me" & vbCrLf & "--- Original ---" & vbCrLf & "old"))
    End Sub
End Class

''' <summary>
''' Tests frmQuote's label, timer and menu items, with Quotes.txt copied beside the test host by
''' ShowForm. The label's text is checked against the file's lines put in proper case with StrConv.
''' </summary>
Public Class QuoteBarTests

    <Fact>
    Public Sub ShowsALineOfQuotesInProperCaseAndAClickChangesIt()
        Using Bar = ShowForm(Of frmQuote)()
            Dim Quotes = File.ReadAllLines(DataPath("Quotes.txt")).Select(Function(q) StrConv(q, VbStrConv.ProperCase))
            Dim Label As Label = Part(Bar, "lblQuote")
            Dim First As String = Label.Text
            Assert.Contains(First, Quotes)
            ' The loop stops at the first click that changes the text, allowing up to 100 tries
            ' before the check.
            For Tries = 1 To 100
                ClickOn(Label)
                If Label.Text <> First Then Exit For
            Next
            Assert.NotEqual(First, Label.Text)
            Assert.Contains(Label.Text, Quotes)
        End Using
    End Sub

    <Fact>
    Public Sub FreezeStopsTheTimerAndASecondClickRestartsIt()
        Using Bar = ShowForm(Of frmQuote)()
            Dim Timer As Timer = Part(Bar, "tmrChange")
            Dim Freeze As ToolStripMenuItem = Part(Bar, "cmsFreze")
            ' tmrChange must already be running right after the form is shown.
            Assert.True(Timer.Enabled)
            Freeze.PerformClick()
            Assert.False(Timer.Enabled)
            Assert.Equal("Unfreeze", Freeze.Text)
            Freeze.PerformClick()
            Assert.True(Timer.Enabled)
            Assert.Equal("Freeze", Freeze.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ToggleToTopFlipsTopMostAndCopyPutsTheQuoteOnTheClipboard()
        Using Bar = ShowForm(Of frmQuote)()
            Dim WasOnTop As Boolean = Bar.TopMost
            CType(Part(Bar, "OnTop"), ToolStripMenuItem).PerformClick()
            Assert.Equal(Not WasOnTop, Bar.TopMost)
            CType(Part(Bar, "cmsCopy"), ToolStripMenuItem).PerformClick()
            Assert.Equal(CType(Part(Bar, "lblQuote"), Label).Text, Clipboard.GetText())
        End Using
        ' Quotes.txt now holds only a line break; showing the bar and pressing Copy on that file
        ' must throw nothing for the test to pass.
        File.WriteAllText(DataPath("Quotes.txt"), vbCrLf)
        Using Bar As New frmQuote
            Bar.Show()
            CType(Part(Bar, "cmsCopy"), ToolStripMenuItem).PerformClick()
        End Using
    End Sub
End Class

''' <summary>
''' Checks frmRemindersList's dates and the text and day count shown for each selected date, then
''' that it opens empty and raises nothing when db.text is missing.
''' </summary>
Public Class RemindersListTests

    <Fact>
    Public Sub ListsEveryDateInLongFormAndTellsHowFarEachIs()
        Using List = ShowForm(Of frmRemindersList)(Today.AddDays(3).ToShortDateString(), "Soon", Today.ToShortDateString(), "Now", Today.AddDays(-2).ToShortDateString(), "Gone")
            Dim Dates As ComboBox = Part(List, "cboList")
            ' Dates appear in the file's order, not sorted, each in long date form.
            Assert.Equal({3, 0, -2}.Select(Function(d) FormatDateTime(Today.AddDays(d), DateFormat.LongDate)), Dates.Items.Cast(Of String)())
            Dim Shown As New List(Of String)
            For Index = 0 To 2
                Dates.SelectedIndex = Index
                Shown.Add(CType(Part(List, "txtText"), TextBox).Text & ": " & CType(Part(List, "lblDays"), TextBox).Text)
            Next
            Assert.Equal({"Soon: 3 Days to go.", "Now: It's on today !", "Gone: 2 Days Past."}, Shown)
        End Using
        File.Delete(DataPath("db.text"))
        Dim Thrown As Exception = Nothing
        ' Exceptions thrown in the form's event handlers reach Application.ThreadException while a
        ' handler is attached, so Thrown records any raised while loading; the handler is removed
        ' afterwards so later tests are unaffected.
        Dim Catcher As Threading.ThreadExceptionEventHandler = Sub(Sender, Args) Thrown = Args.Exception
        AddHandler Application.ThreadException, Catcher
        Using List As New frmRemindersList
            List.Show()
            Assert.Empty(CType(Part(List, "cboList"), ComboBox).Items)
        End Using
        RemoveHandler Application.ThreadException, Catcher
        Assert.Null(Thrown)
    End Sub
End Class

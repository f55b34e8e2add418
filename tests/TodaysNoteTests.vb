''' <summary>
''' Tests frmReminder, which shows today's note from db.text, and its Delete and Snooze buttons.
''' OpenNote lays a later pair before today's, so the pair acted on is not at the file's start.
''' Snooze opens a modal dialog with one text box, answered through WhenDialogOpens, which is set up
''' before each press because the press returns only once the dialog is closed.
''' </summary>
Public Class TodaysNoteTests

    Private ReadOnly Later As String = Today.AddDays(3).ToShortDateString()

    Private Function OpenNote() As frmReminder
        Return ShowForm(Of frmReminder)(Later, "Later note", Today.ToShortDateString(), "Today's note")
    End Function

    <Fact>
    Public Sub ShowsTodaysNoteAndDeleteRemovesItsPair()
        Using Note = OpenNote()
            Assert.Equal("Today's note", CType(Part(Note, "txtText"), TextBox).Text)
            CType(Part(Note, "btnDelete"), Button).PerformClick()
            Assert.False(Note.Visible)
            Assert.Equal({Later, "Later note"}, File.ReadAllLines(DataPath("db.text")))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheNoteShownWhenTodayHasTwoOrTheFileStartsWithABlankLine()
        ' Two layouts: today's date on two pairs, where the first is shown and removed; and a file
        ' starting with a blank line, which is dropped along with the deleted pair.
        For Each Lines In {({Today.ToShortDateString(), "First", Today.ToShortDateString(), "Second"}), ({"", Today.ToShortDateString(), "First"})}
            Using Note = ShowForm(Of frmReminder)(Lines)
                Assert.Equal("First", CType(Part(Note, "txtText"), TextBox).Text)
                CType(Part(Note, "btnDelete"), Button).PerformClick()
                Assert.False(Note.Visible)
                ' Expected lines are the laid ones without blanks, less the first pair: today's
                ' date and Second in the first case, nothing in the second.
                Assert.Equal(Lines.Where(Function(l) l <> "").Skip(2), File.ReadAllLines(DataPath("db.text")))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SnoozeHidesForTheMinutesTypedWithinFiveAndThreeHundredSixtyAndTheTimerBringsItBack()
        Using Note = OpenNote()
            Dim Timer As Timer = Part(Note, "tmrTimer")
            For Each Typed In {"1", "1000"}
                WhenDialogOpens(Sub(Dialog)
                                    Dialog.Controls.OfType(Of TextBox)().Single().Text = Typed
                                    Dialog.AcceptButton.PerformClick()
                                End Sub)
                CType(Part(Note, "btnSnooze"), Button).PerformClick()
                Assert.False(Note.Visible)
                ' Typed minutes are held within 5 to 360: 1 gives 5 × 60 × 1000 = 300000 ms, 1000
                ' gives 360 × 60 × 1000 = 21600000 ms.
                Assert.Equal(If(Typed = "1", 5, 360) * 60 * 1000, Timer.Interval)
                ' Raises the timer's Tick at once rather than waiting out the interval.
                GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Timer, {EventArgs.Empty})
                Assert.True(Note.Visible)
                Assert.False(Timer.Enabled)
            Next
            ' Cancelling the dialog leaves the note showing and the timer off.
            WhenDialogOpens(Sub(Dialog) Dialog.CancelButton.PerformClick())
            CType(Part(Note, "btnSnooze"), Button).PerformClick()
            Assert.True(Note.Visible)
            Assert.False(Timer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoNoteForTodayItClosesSilentlyFirstAndWithNoNotesFoundAfter()
        LayData(Later, "Later note")
        Dim Caption As String = Nothing
        ' One watcher serves both attempts and fires only on a dialog, so Caption stays Nothing
        ' only if the first attempt closes without one.
        WhenDialogOpens(Sub(Dialog)
                            Caption = Dialog.Text
                            Dialog.Close()
                        End Sub)
        For Each Attempt In {"first", "second"}
            Dim Note As New frmReminder
            Note.Show()
            Assert.True(Note.IsDisposed)
            Assert.Equal(If(Attempt = "first", Nothing, "No notes found !"), Caption)
        Next
    End Sub
End Class

''' <summary>
''' Exercises frmNewReminder on a db.text in which each note is a pair of lines, a short date and
''' then its text. OpenEditor lays today's pair before a later one, so the editor opens on today's
''' note. Each test presses the editor's buttons and reads db.text back to see where the pair ended
''' up.
''' </summary>
Public Class NewReminderTests

    ''' <summary>
    ''' Kept as short-date text so it can be laid into db.text and compared line for line with what
    ''' the editor writes back.
    ''' </summary>
    Private ReadOnly Later As String = Today.AddDays(3).ToShortDateString()

    Private Function OpenEditor() As frmNewReminder
        Return ShowForm(Of frmNewReminder)(Today.ToShortDateString(), "Today's note", Later, "Later note")
    End Function

    <Fact>
    Public Sub OpenedOnADateWithANoteShowsItWithEditAndDeleteEnabled()
        Using Editor = OpenEditor()
            Assert.Equal("Today's note", CType(Part(Editor, "txtText"), TextBox).Text)
            Assert.True(CType(Part(Editor, "btnUpdate"), Button).Enabled)
            Assert.True(CType(Part(Editor, "btnDelete"), Button).Enabled)
            Assert.False(CType(Part(Editor, "btnSave"), Button).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EditReplacesTheEntryAndDeleteRemovesIt()
        Using Editor = OpenEditor()
            CType(Part(Editor, "txtText"), TextBox).Text = "Changed note"
            CType(Part(Editor, "btnUpdate"), Button).PerformClick()
            ' Update takes the edited pair out of its place and appends it, so today's pair now
            ' follows the later one.
            Assert.Equal({Later, "Later note", Today.ToShortDateString(), "Changed note"}, File.ReadAllLines(DataPath("db.text")))
            CType(Part(Editor, "btnDelete"), Button).PerformClick()
            Assert.Equal({Later, "Later note"}, File.ReadAllLines(DataPath("db.text")))
        End Using
    End Sub

    <Fact>
    Public Sub EditOfTheOnlyNoteLeavesNoBlankFirstLineSoTodaysNoteCanDeleteIt()
        ' With today's pair the only one, the rewritten file must hold just those two lines with
        ' no blank line first; frmReminder's delete below then empties db.text.
        Using Editor = ShowForm(Of frmNewReminder)(Today.ToShortDateString(), "Feed the cat")
            CType(Part(Editor, "txtText"), TextBox).Text = "Feed the dog"
            CType(Part(Editor, "btnUpdate"), Button).PerformClick()
            Assert.Equal({Today.ToShortDateString(), "Feed the dog"}, File.ReadAllLines(DataPath("db.text")))
        End Using
        Using Note As New frmReminder
            Note.Show()
            CType(Part(Note, "btnDelete"), Button).PerformClick()
            Assert.False(Note.Visible)
            Assert.Equal("", File.ReadAllText(DataPath("db.text")))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheDatePickedOnTheCalendarWithItsTextOnOneLine()
        Using Editor = OpenEditor()
            Dim Text As TextBox = Part(Editor, "txtText"), Save As Button = Part(Editor, "btnSave")
            CType(Part(Editor, "MyCalendar"), MonthCalendar).SetDate(Today.AddDays(5))
            ' Setting the calendar's date moves the date picker to match.
            Assert.Equal(Today.AddDays(5), CType(Part(Editor, "dtpDate"), DateTimePicker).Value)
            Text.Text = "ab"
            ' With two characters typed, Save stays disabled.
            Assert.False(Save.Enabled)
            Text.Text = "Line one" & vbCrLf & "line two"
            Save.PerformClick()
            ' The line break in the text becomes a space, and Skip(4) passes over the four laid
            ' lines because the new pair is appended after them.
            Assert.Equal({Today.AddDays(5).ToShortDateString(), "Line one line two"}, File.ReadAllLines(DataPath("db.text")).Skip(4))
            Assert.False(Save.Enabled)
            Assert.True(CType(Part(Editor, "btnDelete"), Button).Enabled)
        End Using
        ' With db.text gone, a fresh editor saves its note under today's date, since no date is
        ' picked, as the file's only pair.
        File.Delete(DataPath("db.text"))
        Using Editor As New frmNewReminder
            Editor.Show()
            CType(Part(Editor, "txtText"), TextBox).Text = "First note"
            CType(Part(Editor, "btnSave"), Button).PerformClick()
            Assert.Equal({Today.ToShortDateString(), "First note"}, File.ReadAllLines(DataPath("db.text")))
        End Using
    End Sub
End Class

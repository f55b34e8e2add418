' Shows today's note from db.text, a CRLF-separated file in the startup folder where each date
' line is followed by its note. Load shows the line after the first line that reads as today's
' date. With no match it closes, and it warns only once the counter in
' frmTempSettings.FirstAppearence is above 0. Delete rewrites the file without that date and note,
' then hides the form. Snooze hides the form, and tmrTimer shows it again once.
Imports System.IO

Public Class frmReminder
    Dim TargetPath As String
    Dim Content As String
    Dim index As Integer
    Dim TempParts() As String
    Private Sub frmReminder_Load() Handles MyBase.Load
        Try
            TargetPath = IO.Path.Combine(Application.StartupPath, "db.text")
            Content = My.Computer.FileSystem.ReadAllText(TargetPath)
            ' If the file can't be read, the single fallback line fails the two-line check below,
            ' so no search runs.
            TempParts = Split(Content, vbCrLf)
        Catch
            TempParts = New String() {"No notes found."}
        End Try
        Try
            If TempParts.Length > 1 Then
                For index = 0 To TempParts.Length - 1
                    Try
                        ' Note lines make CDate throw and are skipped by the inner Catch; a date
                        ' carrying a time of day never equals Today. If the date is the last line,
                        ' the index + 1 read throws and the search goes on.
                        If CDate(TempParts(index)) = Today Then
                            Me.TopMost = True
                            txtText.Text = TempParts(index + 1)
                            btnDelete.Enabled = True
                            btnSnooze.Enabled = True
                            Me.TopMost = False
                            Exit Sub
                        End If
                    Catch
                    End Try
                Next
            End If
            ' At 0 the form closes silently; each later run, with the counter above 0, warns
            ' first.
            If Integer.Parse(frmTempSettings.FirstAppearence.Text) > 0 Then MessageBox.Show("No notes found for today." & ControlChars.NewLine & "Application will exit", "No notes found !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            frmTempSettings.FirstAppearence.Text = Integer.Parse(frmTempSettings.FirstAppearence.Text) + 1
            Me.Close()
            Exit Sub
        Catch
        End Try
    End Sub

    Private Sub btnDelete_Click() Handles btnDelete.Click
        Content = My.Computer.FileSystem.ReadAllText(TargetPath)
        TempParts = Split(Content, vbCrLf)
        Content = ""
        Dim FoundIndex As Integer = -1

        Try
            ' Every line is tried as a date, as Load does, and the first match is kept, so the note
            ' shown is the one deleted. Lines [d1, n1, today, n2] give FoundIndex = 2.
            For index = 0 To TempParts.Length - 1
                Try
                    If CDate(TempParts(index)) = Today Then
                        FoundIndex = index
                        Exit For
                    End If
                Catch
                End Try
            Next
            If Not FoundIndex = -1 Then
                For index = 0 To TempParts.Length - 1
                    ' Lines [d1, n1, today, n2] keep only "d1" and "n1"; if today's date is the
                    ' last line, only that line is dropped.
                    If Not (index = FoundIndex) And Not (index = FoundIndex + 1) Then
                        If Content = "" Then
                            Content = TempParts(index)
                        Else
                            Content = Content & vbCrLf & TempParts(index)
                        End If
                    End If
                Next
                My.Computer.FileSystem.DeleteFile(TargetPath)
                ' The file was just deleted, so AppendText creates it anew holding only the kept
                ' lines.
                Dim tw As StreamWriter = File.AppendText(TargetPath)
                tw.Write(Content)
                tw.Close()
                txtText.Text = ""
                btnDelete.Enabled = False
                btnSnooze.Enabled = False
                Me.Hide()
            End If
        Catch
        End Try
    End Sub

    Private Sub btnSnooze_Click() Handles btnSnooze.Click
        Dim Temp As Integer
        ' Cancel gives "", which, like any answer that is not a whole number, leaves the note shown.
        If Not Integer.TryParse(InputBox("How long do you want to hide this note ?" & ControlChars.NewLine & "Minimum delay 5 minutes. Maximum 360 minutes.", "Hide Note", "5"), Temp) Then Exit Sub

        If Temp < 5 Then Temp = 5
        If Temp > 360 Then Temp = 360

        ' Minutes become milliseconds: 5 gives 300000, and the 360 cap gives 21600000.
        tmrTimer.Interval = Temp * 60 * 1000
        tmrTimer.Enabled = True
        Me.Hide()
    End Sub

    Private Sub tmrTimer_Tick() Handles tmrTimer.Tick
        Me.Opacity = 1
        ' Turning the timer off makes each snooze fire once.
        tmrTimer.Enabled = False
        Me.ShowInTaskbar = True
        btnSnooze.Enabled = True
        Me.Show()
    End Sub
End Class
